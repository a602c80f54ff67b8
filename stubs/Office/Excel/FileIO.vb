' Stand-in for Excel's file handling: .xls and .xlsx read and written through NPOI.
Imports System.Globalization
Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.HSSF.Util
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.XSSF.UserModel
Imports NPOI.XSSF.UserModel.Extensions

Namespace Microsoft.Office.Interop.Excel
    Friend Module FileIO
        ' Excel's constants beside NPOI's, in the same order
        Private ReadOnly HAligns As Integer() = {1, -4131, -4108, -4152, 5, -4130, 7, -4117}
        Private ReadOnly HAlignsNpoi As HorizontalAlignment() = {HorizontalAlignment.General, HorizontalAlignment.Left, HorizontalAlignment.Center, HorizontalAlignment.Right,
            HorizontalAlignment.Fill, HorizontalAlignment.Justify, HorizontalAlignment.CenterSelection, HorizontalAlignment.Distributed}
        Private ReadOnly VAligns As Integer() = {-4160, -4108, -4107, -4130, -4117}
        Private ReadOnly VAlignsNpoi As VerticalAlignment() = {VerticalAlignment.Top, VerticalAlignment.Center, VerticalAlignment.Bottom, VerticalAlignment.Justify, VerticalAlignment.Distributed}
        Private ReadOnly Underlines As Integer() = {-4142, 2, -4119, 4, 5}
        Private ReadOnly UnderlinesNpoi As FontUnderlineType() = {FontUnderlineType.None, FontUnderlineType.Single, FontUnderlineType.Double, FontUnderlineType.SingleAccounting, FontUnderlineType.DoubleAccounting}
        ' border styles as (LineStyle, Weight)
        Private ReadOnly BorderLooks As New Dictionary(Of BorderStyle, Integer()) From {
            {BorderStyle.Thin, {1, 2}}, {BorderStyle.Medium, {1, -4138}}, {BorderStyle.Thick, {1, 4}}, {BorderStyle.Hair, {1, 1}},
            {BorderStyle.Dashed, {-4115, 2}}, {BorderStyle.MediumDashed, {-4115, -4138}}, {BorderStyle.Dotted, {-4118, 2}}, {BorderStyle.Double, {-4119, 4}},
            {BorderStyle.DashDot, {4, 2}}, {BorderStyle.MediumDashDot, {4, -4138}}, {BorderStyle.DashDotDot, {5, 2}}, {BorderStyle.MediumDashDotDot, {5, -4138}},
            {BorderStyle.SlantedDashDot, {13, -4138}}}
        Private ReadOnly Edges As Integer() = {7, 8, 9, 10}
        Private ReadOnly Sides As BorderSide() = {BorderSide.LEFT, BorderSide.TOP, BorderSide.BOTTOM, BorderSide.RIGHT}

        Private Function IsText(fmt As XlFileFormat) As Boolean
            Return fmt = XlFileFormat.xlCSV OrElse fmt = XlFileFormat.xlUnicodeText OrElse fmt = XlFileFormat.xlTextWindows OrElse fmt = XlFileFormat.xlCurrentPlatformText
        End Function

        Private Function Bgr(rgb As Byte()) As Integer
            If rgb Is Nothing OrElse rgb.Length < 3 Then Return -1
            Dim o = rgb.Length - 3
            Return rgb(o) + rgb(o + 1) * 256 + rgb(o + 2) * 65536
        End Function

        Private Function Rgb(bgr As Integer) As Byte()
            Return {CByte(bgr And &HFF), CByte((bgr >> 8) And &HFF), CByte((bgr >> 16) And &HFF)}
        End Function

        Private Function ColorOf(c As IColor, auto As Integer) As Integer
            Dim x = TryCast(c, XSSFColor)
            If x IsNot Nothing Then
                If x.IsAuto Then Return auto
                Dim v = Bgr(If(x.HasTint, x.RGBWithTint, x.RGB))
                Return If(v < 0, auto, v)
            End If
            Dim h = TryCast(c, HSSFColor)
            If h Is Nothing OrElse h.Indexed = HSSFColor.Automatic.Index Then Return auto
            Return Bgr(h.GetTriplet())
        End Function

        Private Function PictureTypeOf(b As Byte()) As PictureType
            If b.Length > 4 AndAlso b(0) = &H89 AndAlso b(1) = &H50 AndAlso b(2) = &H4E AndAlso b(3) = &H47 Then Return PictureType.PNG
            If b.Length > 3 AndAlso b(0) = &HFF AndAlso b(1) = &HD8 Then Return PictureType.JPEG
            If b.Length > 4 AndAlso b(0) = &H47 AndAlso b(1) = &H49 AndAlso b(2) = &H46 Then Return PictureType.GIF
            If b.Length > 2 AndAlso b(0) = &H42 AndAlso b(1) = &H4D Then Return PictureType.BMP
            Return PictureType.None
        End Function

        Private Function StripSheets(refs As String) As String
            Return String.Join(",", refs.Split(","c).Select(Function(p)
                                                               Dim sn As String = Nothing
                                                               Return SplitSheet(p.Trim(), sn)
                                                           End Function))
        End Function

        ' ---- reading ----

        Public Function Load(app As Application, path As String) As Workbook
            Dim full = System.IO.Path.GetFullPath(path)
            Dim fileName = System.IO.Path.GetFileName(full)
            Dim fmt = FormatOfExtension(System.IO.Path.GetExtension(full), XlFileFormat.xlOpenXMLWorkbook)
            Dim wb As New Workbook(app, fileName)
            wb.Rename(fileName, System.IO.Path.GetDirectoryName(full))
            wb.SetFormat(fmt)
            If IsText(fmt) Then
                Dim ws As New Worksheet(wb, Left(System.IO.Path.GetFileNameWithoutExtension(full), 31))
                wb.SheetList.Add(ws)
                wb.ActiveSheetValue = ws
                ' File.ReadAllText decodes the text as UTF-8 unless a byte-order mark says
                ' otherwise. Excel opens a CSV file that has no byte-order mark in the system ANSI
                ' code page, so non-ASCII characters in such files can come out differently here
                ' than in Excel.
                Dim rows = ParseDelimited(File.ReadAllText(full), If(fmt = XlFileFormat.xlCSV, ","c, ControlChars.Tab))
                For Each formulas In {False, True}
                    For r = 0 To rows.Count - 1
                        For c = 0 To rows(r).Count - 1
                            If rows(r)(c) <> "" AndAlso rows(r)(c).StartsWith("=") = formulas Then ws.WriteValue(r + 1, c + 1, rows(r)(c))
                        Next
                    Next
                Next
            Else
                Using fs As New FileStream(full, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Dim r As New Reader With {.Wb = wb, .Book = WorkbookFactory.Create(fs)}
                    r.Run()
                End Using
            End If
            For Each s In wb.SheetList
                s.Compact()
            Next
            wb.Saved = True
            Return wb
        End Function

        Private Function ParseDelimited(text As String, sep As Char) As List(Of List(Of String))
            Dim rows As New List(Of List(Of String)), row As New List(Of String), sb As New Text.StringBuilder
            Dim quoted = False, i = 0
            Do While i < text.Length
                Dim ch = text(i)
                If quoted Then
                    If ch <> """"c Then
                        sb.Append(ch)
                    ElseIf i + 1 < text.Length AndAlso text(i + 1) = """"c Then
                        sb.Append(ch) : i += 1
                    Else
                        quoted = False
                    End If
                ElseIf ch = """"c AndAlso sb.Length = 0 Then
                    quoted = True
                ElseIf ch = sep Then
                    row.Add(sb.ToString()) : sb.Clear()
                ElseIf ch = vbCr OrElse ch = vbLf Then
                    If ch = vbCr AndAlso i + 1 < text.Length AndAlso text(i + 1) = vbLf Then i += 1
                    row.Add(sb.ToString()) : sb.Clear()
                    rows.Add(row) : row = New List(Of String)
                Else
                    sb.Append(ch)
                End If
                i += 1
            Loop
            If sb.Length > 0 OrElse row.Count > 0 Then row.Add(sb.ToString()) : rows.Add(row)
            Return rows
        End Function

        Private Class Reader
            Public Wb As Workbook
            Public Book As IWorkbook
            Private Palette As HSSFPalette
            Private ReadOnly Templates As New Dictionary(Of Short, CellData)
            Private ReadOnly Fonts As New Dictionary(Of Short, FontData)

            Public Sub Run()
                If TypeOf Book Is HSSFWorkbook Then Palette = DirectCast(Book, HSSFWorkbook).GetCustomPalette()
                For i = 0 To Book.NumberOfSheets - 1
                    Dim ws As New Worksheet(Wb, Book.GetSheetName(i))
                    If Book.IsSheetHidden(i) OrElse Book.IsSheetVeryHidden(i) Then ws.Visible = If(Book.IsSheetVeryHidden(i), XlSheetVisibility.xlSheetVeryHidden, XlSheetVisibility.xlSheetHidden)
                    Wb.SheetList.Add(ws)
                Next
                If Wb.SheetList.Count = 0 Then Wb.SheetList.Add(New Worksheet(Wb, "Sheet1"))
                Wb.ActiveSheetValue = Wb.SheetList(Math.Max(0, Math.Min(Book.ActiveSheetIndex, Wb.SheetList.Count - 1)))
                For i = 0 To Book.NumberOfSheets - 1
                    ReadSheet(Book.GetSheetAt(i), Wb.SheetList(i), i)
                Next
                For Each n In Book.GetAllNames()
                    Try
                        If n.IsFunctionName OrElse n.NameName.StartsWith("_xlnm.") OrElse {"Print_Area", "Print_Titles", "_FilterDatabase"}.Contains(n.NameName) Then Continue For
                        Dim scope = If(n.SheetIndex >= 0 AndAlso n.SheetIndex < Wb.SheetList.Count, Wb.SheetList(n.SheetIndex).Name & "!", "")
                        Wb.Names.Add(scope & n.NameName, "=" & n.RefersToFormula)
                    Catch
                    End Try
                Next
                ReadProperties()
            End Sub

            Private Sub ReadProperties()
                Dim props = DirectCast(Wb.CustomDocumentProperties, Core.DocumentProperties)
                Dim add = Sub(name As String, v As Object)
                              If name Is Nothing OrElse props.List.Any(Function(p) p.Name = name) Then Return
                              Dim t = If(TypeOf v Is Boolean, 2, If(TypeOf v Is Date, 3, If(TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short, 1, If(IsNumeric(v) AndAlso Not TypeOf v Is String, 5, 4))))
                              props.Add(name, False, t, If(t = 1, CInt(v), If(t = 5, CDbl(v), v)))
                          End Sub
                Try
                    If TypeOf Book Is XSSFWorkbook Then
                        Dim p = DirectCast(Book, XSSFWorkbook).GetProperties()
                        Wb.Title = If(p.CoreProperties.Title, "") : Wb.Author = If(p.CoreProperties.Creator, "") : Wb.Subject = If(p.CoreProperties.Subject, "")
                        Dim list = p.CustomProperties.GetUnderlyingProperties().GetPropertyList()
                        Dim byNpoi = list.Any(Function(cp) cp.name = "Generator" AndAlso Equals(cp.Item, "NPOI"))
                        For Each cp In list
                            If Not (byNpoi AndAlso cp.name.StartsWith("Generator")) Then add(cp.name, cp.Item)
                        Next
                    Else
                        Dim h = DirectCast(Book, HSSFWorkbook)
                        If h.SummaryInformation IsNot Nothing Then Wb.Title = If(h.SummaryInformation.Title, "") : Wb.Author = If(h.SummaryInformation.Author, "") : Wb.Subject = If(h.SummaryInformation.Subject, "")
                        Dim cps = If(h.DocumentSummaryInformation Is Nothing, Nothing, h.DocumentSummaryInformation.CustomProperties)
                        If cps IsNot Nothing Then
                            For Each name In cps.NameSet()
                                add(CStr(name), cps(CStr(name)))
                            Next
                        End If
                    End If
                Catch
                End Try
            End Sub

            Private Function ColorOfIndex(i As Short, auto As Integer) As Integer
                If Palette Is Nothing Then Return auto
                Return ColorOf(Palette.GetColor(i), auto)
            End Function

            Private Function FontOf(f As IFont) As FontData
                Dim d As New FontData With {.Name = f.FontName, .Size = f.FontHeightInPoints, .Bold = f.IsBold, .Italic = f.IsItalic, .Strikethrough = f.IsStrikeout,
                    .Superscript = f.TypeOffset = FontSuperScript.Super, .Subscript = f.TypeOffset = FontSuperScript.Sub}
                Dim u = Array.IndexOf(UnderlinesNpoi, f.Underline)
                d.Underline = If(u < 0, 2, Underlines(u))
                If TypeOf f Is XSSFFont Then d.Color = ColorOf(DirectCast(f, XSSFFont).GetXSSFColor(), 0) Else d.Color = ColorOfIndex(f.Color, 0)
                Return d
            End Function

            Private Function FontAt(i As Short) As FontData
                If Not Fonts.ContainsKey(i) Then Fonts(i) = FontOf(Book.GetFontAt(i))
                Return Fonts(i)
            End Function

            Private Function EdgeColor(st As ICellStyle, k As Integer) As Integer
                If TypeOf st Is XSSFCellStyle Then
                    Dim x = DirectCast(st, XSSFCellStyle)
                    Return ColorOf(If(k < 4, x.GetBorderColor(Sides(k)), x.DiagonalBorderXSSFColor), 0)
                End If
                Return ColorOfIndex({st.LeftBorderColor, st.TopBorderColor, st.BottomBorderColor, st.RightBorderColor, st.BorderDiagonalColor}(k), 0)
            End Function

            Private Shared Sub AddBorder(d As CellData, edge As Integer, style As BorderStyle, color As Integer)
                Dim look As Integer() = Nothing
                If BorderLooks.TryGetValue(style, look) Then d.Borders(edge) = New BorderData With {.LineStyle = look(0), .Weight = look(1), .Color = color}
            End Sub

            Private Function Template(st As ICellStyle) As CellData
                Dim d As CellData = Nothing
                If Templates.TryGetValue(st.Index, d) Then Return d
                d = New CellData With {.Font = FontAt(st.FontIndex).Clone()}
                Dim nf = st.GetDataFormatString()
                d.NumberFormat = If(String.IsNullOrEmpty(nf) OrElse String.Equals(nf, "General", StringComparison.OrdinalIgnoreCase), "General", nf)
                If st.FillPattern <> FillPattern.NoFill Then
                    d.InteriorColor = ColorOf(st.FillForegroundColorColor, -1)
                    If d.InteriorColor >= 0 Then d.Pattern = XlPattern.xlPatternSolid
                End If
                Dim h = Array.IndexOf(HAlignsNpoi, st.Alignment), v = Array.IndexOf(VAlignsNpoi, st.VerticalAlignment)
                If h >= 0 Then d.HAlign = HAligns(h)
                If v >= 0 Then d.VAlign = VAligns(v)
                d.WrapText = st.WrapText : d.ShrinkToFit = st.ShrinkToFit : d.IndentLevel = st.Indention
                d.Locked = st.IsLocked : d.FormulaHidden = st.IsHidden
                Dim rot As Integer = st.Rotation
                d.Orientation = If(rot = 255, -4166, If(rot > 90 AndAlso rot <= 180, 90 - rot, rot))
                Dim lines = {st.BorderLeft, st.BorderTop, st.BorderBottom, st.BorderRight}
                For k = 0 To 3
                    AddBorder(d, Edges(k), lines(k), EdgeColor(st, k))
                Next
                If st.BorderDiagonal <> BorderDiagonal.None Then
                    Dim dc = EdgeColor(st, 4)
                    If st.BorderDiagonal <> BorderDiagonal.Forward Then AddBorder(d, 5, st.BorderDiagonalLineStyle, dc)
                    If st.BorderDiagonal <> BorderDiagonal.Backward Then AddBorder(d, 6, st.BorderDiagonalLineStyle, dc)
                End If
                Templates(st.Index) = d
                Return d
            End Function

            Private Function ReadCell(cell As ICell) As CellData
                Dim d = Template(cell.CellStyle).Clone()
                Dim t = cell.CellType
                If t = CellType.Formula Then
                    Try
                        d.Formula = "=" & cell.CellFormula
                    Catch
                    End Try
                    t = cell.CachedFormulaResultType
                End If
                Select Case t
                    Case CellType.Numeric : d.Value = cell.NumericCellValue
                    Case CellType.Boolean : d.Value = cell.BooleanCellValue
                    Case CellType.Error
                        Dim code = cell.ErrorCellValue
                        If FormulaError.IsValidCode(code) Then d.Value = ErrorTexts.Where(Function(kv) kv.Value = FormulaError.ForInt(code).String).Select(Function(kv) CObj(kv.Key)).FirstOrDefault()
                    Case CellType.String
                        Dim rt = cell.RichStringCellValue
                        If rt IsNot Nothing AndAlso rt.String <> "" Then
                            d.Value = rt.String
                            If d.Formula Is Nothing AndAlso rt.NumFormattingRuns > 0 Then d.Runs = RunsOf(rt, d.Font)
                        End If
                End Select
                Return d
            End Function

            Private Function RunsOf(rt As IRichTextString, baseFont As FontData) As List(Of CharRun)
                Dim runs As New List(Of CharRun), n = rt.NumFormattingRuns, len = rt.String.Length
                For i = 0 To n - 1
                    Dim s = rt.GetIndexOfFormattingRun(i), e = If(i + 1 < n, rt.GetIndexOfFormattingRun(i + 1), len)
                    Dim f As FontData
                    If TypeOf rt Is XSSFRichTextString Then
                        Dim xf = DirectCast(rt, XSSFRichTextString).GetFontOfFormattingRun(i)
                        If xf IsNot Nothing Then DirectCast(xf, XSSFFont).SetThemesTable(DirectCast(Book, XSSFWorkbook).GetTheme())
                        f = If(xf Is Nothing, baseFont.Clone(), FontOf(xf))
                    Else
                        f = FontAt(DirectCast(rt, HSSFRichTextString).GetFontOfFormattingRun(i)).Clone()
                    End If
                    If e > s Then runs.Add(New CharRun With {.Start = s + 1, .Length = e - s, .Font = f})
                Next
                Return If(runs.Count = 0, Nothing, runs)
            End Function

            Private Sub ReadSheet(sh As ISheet, ws As Worksheet, index As Integer)
                If sh.DefaultRowHeightInPoints > 0 Then ws.StandardHeight = sh.DefaultRowHeightInPoints
                ' columns: XSSF lists its defined ones, HSSF has 256
                Dim cols As IEnumerable(Of Integer) = Enumerable.Range(0, 256)
                If TypeOf sh Is XSSFSheet Then
                    Dim ct = DirectCast(sh, XSSFSheet).GetCTWorksheet()
                    cols = If(ct.cols, New List(Of NPOI.OpenXmlFormats.Spreadsheet.CT_Cols)).SelectMany(Function(cc) cc.col).SelectMany(Function(cc) Enumerable.Range(CInt(cc.min) - 1, CInt(Math.Min(cc.max, MaxCols)) - CInt(cc.min) + 1)).Distinct().ToList()
                End If
                For Each c In cols
                    Dim w = sh.GetColumnWidth(c) / 256
                    If Math.Abs(w - sh.DefaultColumnWidth) > 0.001 AndAlso w > 0 Then ws.ColWidths(c + 1) = w
                    If sh.IsColumnHidden(c) Then ws.HiddenCols.Add(c + 1)
                Next
                Dim e = sh.GetRowEnumerator()
                Do While e.MoveNext()
                    Dim row = DirectCast(e.Current, IRow)
                    Dim r = row.RowNum + 1
                    If row.ZeroHeight Then ws.HiddenRows.Add(r)
                    If row.HeightInPoints > 0 AndAlso Math.Abs(row.HeightInPoints - sh.DefaultRowHeightInPoints) > 0.01 Then ws.RowHeights(r) = row.HeightInPoints
                    For Each cell In row.Cells
                        ws.Data(Key(r, cell.ColumnIndex + 1)) = ReadCell(cell)
                    Next
                Loop
                For Each m In sh.MergedRegions
                    ws.Merges.Add(New Rect(m.FirstRow + 1, m.FirstColumn + 1, m.LastRow + 1, m.LastColumn + 1))
                Next
                Try
                    For Each kv In sh.GetCellComments()
                        Dim r = kv.Key.Row + 1, c = kv.Key.Column + 1
                        Dim cm = kv.Value
                        ws.GetCell(r, c, True).Comment = New Comment(New Range(ws, New Rect(r, c, r, c)), If(cm.String Is Nothing, "", cm.String.String)) With {.Author = If(cm.Author, ""), .Visible = cm.Visible}
                    Next
                Catch
                End Try
                For Each h In sh.GetHyperlinkList()
                    Dim xh = TryCast(h, XSSFHyperlink), doc = h.Type = HyperlinkType.Document
                    Dim mark = If(If(xh Is Nothing, h.TextMark, xh.Location), "")
                    Dim link As New Hyperlink With {.Sheet = ws, .Anchor = New Rect(h.FirstRow + 1, h.FirstColumn + 1, h.FirstRow + 1, h.FirstColumn + 1), .ScreenTip = If(xh?.Tooltip, ""),
                        .Address = If(doc, "", If(h.Address, "")), .SubAddress = If(doc, If(h.Address, mark), mark)}
                    If mark <> "" AndAlso link.Address.EndsWith("#" & mark) Then link.Address = link.Address.Substring(0, link.Address.Length - mark.Length - 1)
                    Dim cd = ws.GetCell(link.Anchor.R1, link.Anchor.C1, False)
                    link.TextToDisplay = If(cd Is Nothing, "", FormatValue(cd.Value, cd.NumberFormat))
                    ws.HyperlinkList.Add(link)
                Next
                ReadPictures(sh, ws)
                ReadPageSetup(sh, ws, index)
                For Each b In sh.RowBreaks
                    ws.HPageBreaks.Add(New Range(ws, New Rect(b + 1, 1, b + 1, 1)))
                Next
                For Each b In sh.ColumnBreaks
                    ws.VPageBreaks.Add(New Range(ws, New Rect(1, b + 1, 1, b + 1)))
                Next
                ' Only the protected flag is read, not the stored password hash. A protected sheet
                ' therefore loads with an empty password, and Save writes it protected with no
                ' password (see WriteSheet). Excel keeps the original sheet password through open
                ' and save.
                If sh.Protect Then ws.ProtectPassword = ""
                Dim tab = If(TypeOf sh Is XSSFSheet, ColorOf(DirectCast(sh, XSSFSheet).TabColor, -1), -1)
                If tab >= 0 Then ws.Tab.Color = tab
            End Sub

            ''' <summary>Offset of an anchor inside its cell, in points.</summary>
            Private Function Offset(ws As Worksheet, cellIndex As Integer, units As Integer, isCol As Boolean) As Double
                If TypeOf Book Is XSSFWorkbook Then Return units / 12700.0
                If isCol Then Return units / 1024.0 * (ws.ColLeft(cellIndex + 1) - ws.ColLeft(cellIndex))
                Return units / 256.0 * ws.RowHeightOf(cellIndex)
            End Function

            Private Sub ReadPictures(sh As ISheet, ws As Worksheet)
                Dim shapes As IEnumerable = If(TypeOf sh Is XSSFSheet, DirectCast(sh, XSSFSheet).GetDrawingPatriarch()?.GetShapes(), TryCast(sh.DrawingPatriarch, HSSFPatriarch)?.Children)
                If shapes Is Nothing Then Return
                ' Only pictures are taken from the drawing. Charts, text boxes and other drawing
                ' shapes in the file are not loaded, so they are absent after Load followed by
                ' Save. Excel keeps them.
                For Each p In shapes.OfType(Of IPicture)()
                    Try
                        Dim a = p.ClientAnchor
                        Dim x1 = ws.ColLeft(a.Col1 + 1) + Offset(ws, a.Col1 + 1, a.Dx1, True), y1 = ws.RowTop(a.Row1 + 1) + Offset(ws, a.Row1 + 1, a.Dy1, False)
                        Dim x2 = ws.ColLeft(a.Col2 + 1) + Offset(ws, a.Col2 + 1, a.Dx2, True), y2 = ws.RowTop(a.Row2 + 1) + Offset(ws, a.Row2 + 1, a.Dy2, False)
                        If x2 <= x1 OrElse y2 <= y1 Then
                            Dim sz = p.GetImageDimension()
                            x2 = x1 + sz.Width * 0.75 : y2 = y1 + sz.Height * 0.75
                        End If
                        Dim s = ws.Shapes.AddPictureBytes(p.PictureData.Data, x1, y1, x2 - x1, y2 - y1)
                        If Not String.IsNullOrEmpty(DirectCast(p, IShape).ShapeName) Then s.Name = DirectCast(p, IShape).ShapeName
                        If a.AnchorType = AnchorType.MoveDontResize Then s.Placement = XlPlacement.xlMove
                        If a.AnchorType = AnchorType.DontMoveAndResize Then s.Placement = XlPlacement.xlFreeFloating
                    Catch
                    End Try
                Next
            End Sub

            Private Sub ReadPageSetup(sh As ISheet, ws As Worksheet, index As Integer)
                Dim ps = ws.PageSetup, pr = sh.PrintSetup
                ps.Orientation = If(pr.Landscape, XlPageOrientation.xlLandscape, XlPageOrientation.xlPortrait)
                If pr.PaperSize > 0 Then ps.PaperSize = CType(CInt(pr.PaperSize), XlPaperSize)
                ps.LeftMargin = sh.GetMargin(MarginType.LeftMargin) * 72 : ps.RightMargin = sh.GetMargin(MarginType.RightMargin) * 72
                ps.TopMargin = sh.GetMargin(MarginType.TopMargin) * 72 : ps.BottomMargin = sh.GetMargin(MarginType.BottomMargin) * 72
                ps.HeaderMargin = sh.GetMargin(MarginType.HeaderMargin) * 72 : ps.FooterMargin = sh.GetMargin(MarginType.FooterMargin) * 72
                ps.CenterHorizontally = sh.HorizontallyCenter : ps.CenterVertically = sh.VerticallyCenter
                ps.LeftHeader = If(sh.Header.Left, "") : ps.CenterHeader = If(sh.Header.Center, "") : ps.RightHeader = If(sh.Header.Right, "")
                ps.LeftFooter = If(sh.Footer.Left, "") : ps.CenterFooter = If(sh.Footer.Center, "") : ps.RightFooter = If(sh.Footer.Right, "")
                Dim area = Book.GetPrintArea(index)
                If Not String.IsNullOrEmpty(area) Then ps.PrintArea = StripSheets(area)
                Dim rr = sh.RepeatingRows, rc = sh.RepeatingColumns
                If rr IsNot Nothing Then ps.PrintTitleRows = "$" & (rr.FirstRow + 1) & ":$" & (rr.LastRow + 1)
                If rc IsNot Nothing Then ps.PrintTitleColumns = "$" & ColumnLetter(rc.FirstColumn + 1) & ":$" & ColumnLetter(rc.LastColumn + 1)
                If sh.FitToPage Then
                    ps.Zoom = False
                    ps.FitToPagesWide = If(pr.FitWidth = 0, CObj(False), CInt(pr.FitWidth))
                    ps.FitToPagesTall = If(pr.FitHeight = 0, CObj(False), CInt(pr.FitHeight))
                ElseIf pr.Scale >= 10 AndAlso pr.Scale <= 400 Then
                    ps.Zoom = CInt(pr.Scale)
                End If
                ps.PrintGridlines = sh.IsPrintGridlines : ps.PrintHeadings = sh.IsPrintRowAndColumnHeadings
                ps.BlackAndWhite = pr.NoColor : ps.Draft = pr.Draft
                ps.Order = If(pr.LeftToRight, XlOrder.xlOverThenDown, XlOrder.xlDownThenOver)
                If pr.UsePage Then ps.FirstPageNumber = CInt(pr.PageStart)
            End Sub
        End Class

        ' ---- writing ----

        Public Sub Save(wb As Workbook, path As String, fmt As XlFileFormat)
            Dim full = System.IO.Path.GetFullPath(path)
            Dim tmp = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(full), "~$" & System.Guid.NewGuid().ToString("N").Substring(0, 8) & System.IO.Path.GetFileName(full))
            Try
                If IsText(fmt) Then
                    ' Text formats are written as UTF-8 with no byte-order mark and with CRLF line
                    ' ends. Excel writes xlCSV in the system ANSI code page and xlUnicodeText as
                    ' UTF-16 with a byte-order mark, so any non-ASCII text saved here differs from
                    ' Excel's bytes.
                    File.WriteAllText(tmp, DelimitedText(wb.ActiveSheetValue, If(fmt = XlFileFormat.xlCSV, ","c, ControlChars.Tab)), New Text.UTF8Encoding(False))
                Else
                    ' A macro-enabled format only gets the XLSM package type. Neither Reader nor
                    ' Writer carries a VBA project, so an .xlsm loaded and saved here comes out
                    ' without its macros, whereas Excel keeps them.
                    Dim book As IWorkbook = If(fmt = XlFileFormat.xlOpenXMLWorkbookMacroEnabled, New XSSFWorkbook(XSSFWorkbookType.XLSM), New XSSFWorkbook())
                    If fmt = XlFileFormat.xlExcel8 OrElse fmt = XlFileFormat.xlWorkbookNormal Then book = New HSSFWorkbook()
                    Dim w As New Writer(wb, book)
                    w.Run()
                    Using fs As New FileStream(tmp, FileMode.CreateNew, FileAccess.Write)
                        w.Book.Write(fs, False)
                    End Using
                End If
                If File.Exists(full) Then File.Replace(tmp, full, Nothing) Else File.Move(tmp, full)
            Catch
                If File.Exists(tmp) Then File.Delete(tmp)
                Throw
            End Try
        End Sub

        Private Function DelimitedText(ws As Worksheet, sep As Char) As String
            Dim sb As New Text.StringBuilder
            If ws Is Nothing OrElse ws.Data.Count = 0 Then Return ""
            Dim used = ws.UsedRect()
            For r = 1 To used.R2
                Dim fields As New List(Of String)
                For c = 1 To used.C2
                    Dim d = ws.GetCell(r, c, False)
                    Dim t = If(d Is Nothing, "", FormatValue(d.Value, d.NumberFormat))
                    If t.IndexOfAny({sep, """"c, vbCr(0), vbLf(0)}) >= 0 Then t = """" & t.Replace("""", """""") & """"
                    fields.Add(t)
                Next
                sb.Append(String.Join(sep, fields)).Append(vbCrLf)
            Next
            Return sb.ToString()
        End Function

        Private Class Writer
            Public ReadOnly Book As IWorkbook
            Private ReadOnly Src As Workbook
            Private ReadOnly IsH As Boolean
            Private ReadOnly Helper As ICreationHelper
            Private ReadOnly Formats As IDataFormat
            Private ReadOnly Styles As New Dictionary(Of String, ICellStyle)
            Private ReadOnly Fonts As New Dictionary(Of String, IFont)
            Private ReadOnly Palette As HSSFPalette
            Private ReadOnly Taken As New HashSet(Of Short)
            Private NextSlot As Short = 63
            Private ReadOnly DefaultKey As String = StyleKey(New CellData)

            Public Sub New(src As Workbook, book As IWorkbook)
                Me.Src = src : Me.Book = book
                IsH = TypeOf book Is HSSFWorkbook
                Helper = book.GetCreationHelper()
                Formats = book.CreateDataFormat()
                If IsH Then Palette = DirectCast(book, HSSFWorkbook).GetCustomPalette()
                ' the model's default font becomes the file's
                Dim f0 = book.GetFontAt(0), fd As New FontData
                f0.FontName = fd.Name : f0.FontHeightInPoints = fd.Size
            End Sub

            Public Sub Run()
                For Each ws In Src.SheetList
                    Book.CreateSheet(ws.Name)
                Next
                If Src.SheetList.Count = 0 Then Book.CreateSheet("Sheet1")
                Dim active = Math.Max(0, Src.SheetList.IndexOf(Src.ActiveSheetValue))
                If active < Src.SheetList.Count AndAlso Not IsVisible(Src.SheetList(active)) Then active = Math.Max(0, Src.SheetList.FindIndex(AddressOf IsVisible))
                Book.SetActiveSheet(active)
                For i = 0 To Book.NumberOfSheets - 1
                    Book.GetSheetAt(i).IsSelected = i = active
                Next
                For i = 0 To Src.SheetList.Count - 1
                    WriteSheet(Src.SheetList(i), Book.GetSheetAt(i), i)
                    Dim v = CInt(Src.SheetList(i).Visible)
                    If i <> active AndAlso v <> XlSheetVisibility.xlSheetVisible Then Book.SetSheetHidden(i, If(v = XlSheetVisibility.xlSheetVeryHidden, SheetState.VeryHidden, SheetState.Hidden))
                Next
                For Each n In Src.Names.List
                    Dim nm = Book.CreateName()
                    Try
                        If n.Scope IsNot Nothing Then nm.SheetIndex = Src.SheetList.IndexOf(n.Scope)
                        nm.NameName = n.Name
                        nm.RefersToFormula = CStr(n.RefersTo).TrimStart("="c)
                    Catch
                        Book.RemoveName(nm)
                    End Try
                Next
                WriteProperties()
            End Sub

            Private Shared Function IsVisible(ws As Worksheet) As Boolean
                Return CInt(ws.Visible) = XlSheetVisibility.xlSheetVisible
            End Function

            Private Sub WriteProperties()
                Dim props = DirectCast(Src.CustomDocumentProperties, Core.DocumentProperties).List
                If IsH Then
                    Dim h = DirectCast(Book, HSSFWorkbook)
                    h.CreateInformationProperties()
                    h.SummaryInformation.Title = Src.Title : h.SummaryInformation.Author = Src.Author : h.SummaryInformation.Subject = Src.Subject
                    If props.Count = 0 Then Return
                    Dim cps = If(h.DocumentSummaryInformation.CustomProperties, New NPOI.HPSF.CustomProperties)
                    For Each p In props
                        cps.Put(p.Name, PropValue(p.Value, True))
                    Next
                    h.DocumentSummaryInformation.CustomProperties = cps
                Else
                    Dim x = DirectCast(Book, XSSFWorkbook).GetProperties()
                    x.CoreProperties.Title = Src.Title : x.CoreProperties.Creator = Src.Author : x.CoreProperties.Subject = Src.Subject
                    For Each p In props
                        x.CustomProperties.AddProperty(p.Name, PropValue(p.Value, False))
                    Next
                End If
            End Sub

            Private Shared Function PropValue(v As Object, dates As Boolean) As Object
                If TypeOf v Is Boolean Then Return v
                If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return CInt(v)
                If TypeOf v Is Date Then Return If(dates, v, CDate(v).ToString("s", CultureInfo.InvariantCulture))
                If IsNumeric(v) AndAlso Not TypeOf v Is String Then Return CDbl(v)
                Return If(v Is Nothing, "", CStr(v))
            End Function

            ''' <summary>A palette index showing the BGR colour: an exact match, else a free slot repainted, else the nearest.</summary>
            Private Function PaletteIndex(bgr As Integer) As Short
                Dim c = Rgb(bgr)
                Dim found = Palette.FindColor(c(0), c(1), c(2))
                If found IsNot Nothing Then Taken.Add(found.Indexed) : Return found.Indexed
                Do While NextSlot >= 10 AndAlso Taken.Contains(NextSlot)
                    NextSlot -= 1S
                Loop
                If NextSlot < 10 Then Return Palette.FindSimilarColor(c(0), c(1), c(2)).Indexed
                Palette.SetColorAtIndex(NextSlot, c(0), c(1), c(2))
                Taken.Add(NextSlot)
                Return NextSlot
            End Function

            Private Shared Function FontKey(f As FontData) As String
                Return String.Join("|", f.Name, f.Size, f.Bold, f.Italic, f.Underline, f.Color, f.Strikethrough, f.Superscript, f.Subscript)
            End Function

            Private Function FontFor(f As FontData) As IFont
                Dim k = FontKey(f)
                Dim font As IFont = Nothing
                If Fonts.TryGetValue(k, font) Then Return font
                font = Book.CreateFont()
                font.FontName = f.Name : font.FontHeightInPoints = f.Size
                font.IsBold = f.Bold : font.IsItalic = f.Italic : font.IsStrikeout = f.Strikethrough
                Dim u = Array.IndexOf(Underlines, f.Underline)
                font.Underline = If(u < 0, FontUnderlineType.None, UnderlinesNpoi(u))
                font.TypeOffset = If(f.Superscript, FontSuperScript.Super, If(f.Subscript, FontSuperScript.Sub, FontSuperScript.None))
                If f.Color <> 0 Then
                    If IsH Then font.Color = PaletteIndex(f.Color) Else DirectCast(font, XSSFFont).SetColor(New XSSFColor(Rgb(f.Color)))
                End If
                Fonts(k) = font
                Return font
            End Function

            Private Shared Function StyleKey(d As CellData) As String
                Dim b = String.Join(";", {5, 6, 7, 8, 9, 10}.Where(Function(e) d.Borders.ContainsKey(e)).Select(Function(e) e & ":" & d.Borders(e).LineStyle & "," & d.Borders(e).Weight & "," & d.Borders(e).Color))
                Return String.Join(ChrW(1), d.NumberFormat, FontKey(d.Font), If(d.Pattern = XlPattern.xlPatternNone, -1, d.InteriorColor), d.HAlign, d.VAlign, d.WrapText,
                    d.IndentLevel, d.Orientation, d.ShrinkToFit, d.Locked, d.FormulaHidden, b)
            End Function

            ''' <summary>The NPOI style that looks like LineStyle and Weight: an exact match, else the same line in another weight.</summary>
            Private Shared Function BorderStyleOf(b As BorderData) As BorderStyle
                If b.LineStyle = XlLineStyle.xlLineStyleNone Then Return BorderStyle.None
                Dim w = If(b.Weight = XlBorderWeight.xlThick AndAlso b.LineStyle <> XlLineStyle.xlContinuous, XlBorderWeight.xlMedium, b.Weight)
                Dim hit = BorderLooks.Where(Function(kv) kv.Value(0) = b.LineStyle).OrderBy(Function(kv) If(kv.Value(1) = w, 0, 1)).Select(Function(kv) kv.Key).ToList()
                Return If(hit.Count = 0, BorderStyle.Thin, hit(0))
            End Function

            Private Function StyleFor(d As CellData) As ICellStyle
                Dim k = StyleKey(d)
                If k = DefaultKey Then Return Nothing
                Dim st As ICellStyle = Nothing
                If Styles.TryGetValue(k, st) Then Return st
                st = Book.CreateCellStyle()
                st.DataFormat = Formats.GetFormat(If(d.NumberFormat, "General"))
                st.SetFont(FontFor(d.Font))
                If d.InteriorColor >= 0 AndAlso d.Pattern <> XlPattern.xlPatternNone Then
                    st.FillPattern = FillPattern.SolidForeground
                    If IsH Then st.FillForegroundColor = PaletteIndex(d.InteriorColor) Else DirectCast(st, XSSFCellStyle).SetFillForegroundColor(New XSSFColor(Rgb(d.InteriorColor)))
                End If
                Dim h = Array.IndexOf(HAligns, d.HAlign), v = Array.IndexOf(VAligns, d.VAlign)
                If h >= 0 Then st.Alignment = HAlignsNpoi(h)
                If v >= 0 Then st.VerticalAlignment = VAlignsNpoi(v)
                st.WrapText = d.WrapText : st.ShrinkToFit = d.ShrinkToFit : st.Indention = CShort(Math.Max(0, Math.Min(15, d.IndentLevel)))
                st.IsLocked = d.Locked : st.IsHidden = d.FormulaHidden
                If d.Orientation = -4166 Then st.Rotation = 255 Else If Math.Abs(d.Orientation) <= 90 Then st.Rotation = CShort(d.Orientation)
                Dim b As BorderData = Nothing
                For k2 = 0 To 3
                    If Not d.Borders.TryGetValue(Edges(k2), b) Then Continue For
                    CallByName(st, {"BorderLeft", "BorderTop", "BorderBottom", "BorderRight"}(k2), CallType.Let, BorderStyleOf(b))
                    If IsH Then CallByName(st, {"LeftBorderColor", "TopBorderColor", "BottomBorderColor", "RightBorderColor"}(k2), CallType.Let, PaletteIndex(b.Color)) Else DirectCast(st, XSSFCellStyle).SetBorderColor(Sides(k2), New XSSFColor(Rgb(b.Color)))
                Next
                Dim down = d.Borders.ContainsKey(5), up = d.Borders.ContainsKey(6)
                If down OrElse up Then
                    b = d.Borders(If(down, 5, 6))
                    st.BorderDiagonal = If(down AndAlso up, BorderDiagonal.Both, If(down, BorderDiagonal.Backward, BorderDiagonal.Forward))
                    st.BorderDiagonalLineStyle = BorderStyleOf(b)
                    If IsH Then st.BorderDiagonalColor = PaletteIndex(b.Color) Else DirectCast(st, XSSFCellStyle).SetDiagonalBorderColor(New XSSFColor(Rgb(b.Color)))
                End If
                Styles(k) = st
                Return st
            End Function

            Private Sub WriteCell(cell As ICell, d As CellData)
                Dim st = StyleFor(d)
                If st IsNot Nothing Then cell.CellStyle = st
                Dim isFormula = False
                If d.Formula IsNot Nothing AndAlso d.Formula.Length > 1 Then
                    Try
                        cell.SetCellFormula(d.Formula.Substring(1))
                        isFormula = True
                    Catch
                    End Try
                End If
                Dim v = d.Value
                If v Is Nothing Then
                ElseIf IsErrorCode(v) Then
                    cell.SetCellErrorValue(FormulaError.ForString(ErrorTexts(CInt(v))).Code)
                ElseIf TypeOf v Is Double Then
                    Dim x = CDbl(v)
                    If Double.IsNaN(x) OrElse Double.IsInfinity(x) Then cell.SetCellErrorValue(FormulaError.NUM.Code) Else cell.SetCellValue(x)
                ElseIf TypeOf v Is Boolean Then
                    cell.SetCellValue(CBool(v))
                ElseIf d.Runs IsNot Nothing AndAlso Not isFormula Then
                    Dim text = CStr(v)
                    Dim rt = Helper.CreateRichTextString(text)
                    For Each cr In d.Runs
                        Dim s = Math.Max(0, cr.Start - 1), e = Math.Min(text.Length, cr.Start - 1 + cr.Length)
                        If e > s Then rt.ApplyFont(s, e, FontFor(cr.Font))
                    Next
                    cell.SetCellValue(rt)
                Else
                    cell.SetCellValue(Convert.ToString(v, CultureInfo.InvariantCulture))
                End If
            End Sub

            Private Function Fits(r As Integer, c As Integer) As Boolean
                Return r >= 1 AndAlso c >= 1 AndAlso r <= If(IsH, 65536, MaxRows) AndAlso c <= If(IsH, 256, MaxCols)
            End Function

            Private Shared Function RowOf(sh As ISheet, r As Integer) As IRow
                Return If(sh.GetRow(r - 1), sh.CreateRow(r - 1))
            End Function

            Private Shared Function CellOf(sh As ISheet, r As Integer, c As Integer) As ICell
                Dim row = RowOf(sh, r)
                Return If(row.GetCell(c - 1), row.CreateCell(c - 1))
            End Function

            ''' <summary>An anchor offset of pts points inside column or row i, in the file's units.</summary>
            Private Function Units(ws As Worksheet, i As Integer, pts As Double, isCol As Boolean) As Integer
                If Not IsH Then Return CInt(Math.Max(0, pts) * 12700)
                Dim size = If(isCol, ws.ColLeft(i + 1) - ws.ColLeft(i), ws.RowHeightOf(i))
                If size <= 0 Then Return 0
                Return CInt(Math.Max(0, Math.Min(If(isCol, 1023, 255), pts / size * If(isCol, 1024, 256))))
            End Function

            Private Sub WriteSheet(ws As Worksheet, sh As ISheet, index As Integer)
                sh.DefaultRowHeightInPoints = CSng(ws.StandardHeight)
                sh.ForceFormulaRecalculation = True
                Dim row As IRow = Nothing
                For Each kv In ws.Data.OrderBy(Function(x) x.Key)
                    Dim r = KeyRow(kv.Key), c = KeyCol(kv.Key)
                    If Not Fits(r, c) Then Continue For
                    If row Is Nothing OrElse row.RowNum <> r - 1 Then row = sh.CreateRow(r - 1)
                    WriteCell(row.CreateCell(c - 1), kv.Value)
                Next
                For Each kv In ws.ColWidths
                    If Fits(1, kv.Key) Then sh.SetColumnWidth(kv.Key - 1, Math.Max(0, Math.Min(255, kv.Value)) * 256)
                Next
                For Each c In ws.HiddenCols
                    If Fits(1, c) Then sh.SetColumnHidden(c - 1, True)
                Next
                For Each kv In ws.RowHeights
                    If Fits(kv.Key, 1) Then RowOf(sh, kv.Key).HeightInPoints = CSng(Math.Max(0, Math.Min(409, kv.Value)))
                Next
                For Each r In ws.HiddenRows
                    If Fits(r, 1) Then RowOf(sh, r).ZeroHeight = True
                Next
                For Each m In ws.Merges
                    If Not Fits(m.R2, m.C2) Then Continue For
                    Try
                        sh.AddMergedRegion(New CellRangeAddress(m.R1 - 1, m.R2 - 1, m.C1 - 1, m.C2 - 1))
                    Catch
                    End Try
                Next
                Dim drawing As IDrawing = Nothing
                For Each kv In ws.Data.Where(Function(x) x.Value.Comment IsNot Nothing).OrderBy(Function(x) x.Key)
                    Dim r = KeyRow(kv.Key), c = KeyCol(kv.Key)
                    If Not Fits(r, c) Then Continue For
                    If drawing Is Nothing Then drawing = sh.CreateDrawingPatriarch()
                    Dim a = Helper.CreateClientAnchor()
                    a.Col1 = c : a.Row1 = r - 1 : a.Col2 = c + 2 : a.Row2 = r + 3
                    Dim cm = drawing.CreateCellComment(a)
                    cm.String = Helper.CreateRichTextString(kv.Value.Comment.Text())
                    cm.Author = kv.Value.Comment.Author : cm.Visible = kv.Value.Comment.Visible
                    CellOf(sh, r, c).CellComment = cm
                Next
                For Each h In ws.HyperlinkList
                    If Not Fits(h.Anchor.R1, h.Anchor.C1) Then Continue For
                    Try
                        Dim a = h.Address
                        Dim link = Helper.CreateHyperlink(If(a = "", HyperlinkType.Document, If(a.StartsWith("mailto:", StringComparison.OrdinalIgnoreCase), HyperlinkType.Email,
                            If(a.Contains("://") OrElse a.StartsWith("www.", StringComparison.OrdinalIgnoreCase), HyperlinkType.Url, HyperlinkType.File))))
                        link.Address = If(a = "", h.SubAddress, a)
                        Dim xl = TryCast(link, XSSFHyperlink)
                        If xl IsNot Nothing AndAlso a <> "" AndAlso h.SubAddress <> "" Then xl.Location = h.SubAddress
                        If xl IsNot Nothing AndAlso h.ScreenTip <> "" Then xl.Tooltip = h.ScreenTip
                        CellOf(sh, h.Anchor.R1, h.Anchor.C1).Hyperlink = link
                    Catch
                    End Try
                Next
                For Each s In ws.ShapeList.Where(Function(x) x.ImageBytes IsNot Nothing)
                    Dim bytes = s.ImageBytes, pt = PictureTypeOf(bytes)
                    If pt = PictureType.None OrElse (IsH AndAlso pt <> PictureType.PNG AndAlso pt <> PictureType.JPEG) Then
                        Try
                            Using ms As New MemoryStream(bytes), img = Image.FromStream(ms), outMs As New MemoryStream
                                img.Save(outMs, System.Drawing.Imaging.ImageFormat.Png)
                                bytes = outMs.ToArray() : pt = PictureType.PNG
                            End Using
                        Catch
                            Continue For
                        End Try
                    End If
                    If drawing Is Nothing Then drawing = sh.CreateDrawingPatriarch()
                    Dim c1 = ws.ColumnAtPoint(s.Left), r1 = ws.RowAtPoint(s.Top), c2 = ws.ColumnAtPoint(s.Left + s.Width), r2 = ws.RowAtPoint(s.Top + s.Height)
                    Dim a = Helper.CreateClientAnchor()
                    a.Col1 = c1 - 1 : a.Row1 = r1 - 1 : a.Col2 = c2 - 1 : a.Row2 = r2 - 1
                    a.Dx1 = Units(ws, c1, s.Left - ws.ColLeft(c1), True) : a.Dy1 = Units(ws, r1, s.Top - ws.RowTop(r1), False)
                    a.Dx2 = Units(ws, c2, s.Left + s.Width - ws.ColLeft(c2), True) : a.Dy2 = Units(ws, r2, s.Top + s.Height - ws.RowTop(r2), False)
                    a.AnchorType = If(s.Placement = XlPlacement.xlMove, AnchorType.MoveDontResize, If(s.Placement = XlPlacement.xlFreeFloating, AnchorType.DontMoveAndResize, AnchorType.MoveAndResize))
                    Dim pic = drawing.CreatePicture(a, Book.AddPicture(bytes, pt))
                    If TypeOf pic Is XSSFPicture Then DirectCast(pic, XSSFPicture).GetCTPicture().nvPicPr.cNvPr.name = s.Name
                Next
                WritePageSetup(ws, sh, index)
                For Each b In ws.HPageBreaks.List
                    If b.Position > 1 Then sh.SetRowBreak(b.Position - 1)
                Next
                For Each b In ws.VPageBreaks.List
                    If b.Position > 1 Then sh.SetColumnBreak(b.Position - 1)
                Next
                If ws.ProtectPassword IsNot Nothing Then sh.ProtectSheet(ws.ProtectPassword)
                If ws.ProtectPassword = "" AndAlso ws.ProtectPassword IsNot Nothing AndAlso Not IsH Then DirectCast(sh, XSSFSheet).GetCTWorksheet().sheetProtection.password = Nothing
                If Not IsH AndAlso Not TypeOf ws.Tab.Color Is Boolean AndAlso IsNumeric(ws.Tab.Color) AndAlso CInt(ws.Tab.Color) >= 0 Then DirectCast(sh, XSSFSheet).TabColor = New XSSFColor(Rgb(CInt(ws.Tab.Color)))
            End Sub

            Private Sub WritePageSetup(ws As Worksheet, sh As ISheet, index As Integer)
                Dim ps = ws.PageSetup, pr = sh.PrintSetup
                pr.Landscape = ps.Orientation = XlPageOrientation.xlLandscape
                pr.PaperSize = CShort(ps.PaperSize)
                sh.SetMargin(MarginType.LeftMargin, ps.LeftMargin / 72) : sh.SetMargin(MarginType.RightMargin, ps.RightMargin / 72)
                sh.SetMargin(MarginType.TopMargin, ps.TopMargin / 72) : sh.SetMargin(MarginType.BottomMargin, ps.BottomMargin / 72)
                sh.SetMargin(MarginType.HeaderMargin, ps.HeaderMargin / 72) : sh.SetMargin(MarginType.FooterMargin, ps.FooterMargin / 72)
                sh.HorizontallyCenter = ps.CenterHorizontally : sh.VerticallyCenter = ps.CenterVertically
                If ps.LeftHeader <> "" Then sh.Header.Left = ps.LeftHeader
                If ps.CenterHeader <> "" Then sh.Header.Center = ps.CenterHeader
                If ps.RightHeader <> "" Then sh.Header.Right = ps.RightHeader
                If ps.LeftFooter <> "" Then sh.Footer.Left = ps.LeftFooter
                If ps.CenterFooter <> "" Then sh.Footer.Center = ps.CenterFooter
                If ps.RightFooter <> "" Then sh.Footer.Right = ps.RightFooter
                Try
                    Dim a As Rect
                    If ps.PrintTitleColumns <> "" AndAlso TryParseArea(StripSheets(ps.PrintTitleColumns), a) Then sh.RepeatingColumns = New CellRangeAddress(-1, -1, a.C1 - 1, a.C2 - 1)
                    If ps.PrintTitleRows <> "" AndAlso TryParseArea(StripSheets(ps.PrintTitleRows), a) Then sh.RepeatingRows = New CellRangeAddress(a.R1 - 1, a.R2 - 1, -1, -1)
                    If ps.PrintArea <> "" Then Book.SetPrintArea(index, StripSheets(ps.PrintArea))
                Catch
                End Try
                sh.FitToPage = TypeOf ps.Zoom Is Boolean
                If sh.FitToPage Then
                    pr.FitWidth = If(TypeOf ps.FitToPagesWide Is Boolean, 0S, CShort(ps.FitToPagesWide))
                    pr.FitHeight = If(TypeOf ps.FitToPagesTall Is Boolean, 0S, CShort(ps.FitToPagesTall))
                Else
                    pr.Scale = CShort(Math.Max(10, Math.Min(400, CInt(ps.Zoom))))
                End If
                sh.IsPrintGridlines = ps.PrintGridlines : sh.IsPrintRowAndColumnHeadings = ps.PrintHeadings
                pr.NoColor = ps.BlackAndWhite : pr.Draft = ps.Draft
                pr.LeftToRight = ps.Order = XlOrder.xlOverThenDown
                If IsNumeric(ps.FirstPageNumber) AndAlso CInt(ps.FirstPageNumber) <> -4105 Then pr.UsePage = True : pr.PageStart = CShort(ps.FirstPageNumber)
            End Sub
        End Class

        Public Function FormatOfExtension(ext As String, fallback As XlFileFormat) As XlFileFormat
            Select Case ext.ToLowerInvariant()
                Case ".xls" : Return XlFileFormat.xlExcel8
                Case ".xlsx" : Return XlFileFormat.xlOpenXMLWorkbook
                Case ".xlsm" : Return XlFileFormat.xlOpenXMLWorkbookMacroEnabled
                Case ".csv" : Return XlFileFormat.xlCSV
                Case ".txt" : Return XlFileFormat.xlUnicodeText
                Case Else : Return fallback
            End Select
        End Function
        Public Function ExtensionOfFormat(fmt As XlFileFormat) As String
            Select Case fmt
                Case XlFileFormat.xlExcel8, XlFileFormat.xlWorkbookNormal : Return ".xls"
                Case XlFileFormat.xlOpenXMLWorkbookMacroEnabled : Return ".xlsm"
                Case XlFileFormat.xlCSV : Return ".csv"
                Case XlFileFormat.xlUnicodeText, XlFileFormat.xlTextWindows, XlFileFormat.xlCurrentPlatformText : Return ".txt"
                Case Else : Return ".xlsx"
            End Select
        End Function
    End Module
End Namespace
