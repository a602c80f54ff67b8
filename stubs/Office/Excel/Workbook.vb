' Stand-in for Excel's Workbooks, Workbook, Window and Names; files are opened and saved through NPOI (FileIO.vb).
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' Keeps the open workbooks of one Application in a list and loads and saves them through
    ''' FileIO. Adding, opening, activating and closing a book update the application's active
    ''' workbook and raise its workbook events. Sheet-level Names share the workbook's list and
    ''' filter it by scope.
    ''' </summary>
    Public Class Workbooks
        Implements IEnumerable
        Friend ReadOnly App As Application
        Friend ReadOnly List As New List(Of Workbook)
        Private Counter As Integer

        Friend Sub New(app As Application)
            Me.App = app
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Workbook
            Get
                If TypeOf Index Is String Then
                    Dim name = CStr(Index)
                    Dim wb = List.FirstOrDefault(Function(w) String.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(Path.GetFileNameWithoutExtension(w.Name), name, StringComparison.OrdinalIgnoreCase))
                    If wb Is Nothing Then Throw New COMException("Subscript out of range: no workbook is named " & name & ".")
                    Return wb
                End If
                Dim i = CInt(Index)
                If i < 1 OrElse i > List.Count Then Throw New COMException("Subscript out of range.")
                Return List(i - 1)
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return App
            End Get
        End Property

        Friend Function NextBookName() As String
            Counter += 1
            Return "工作簿" & Counter
        End Function

        ''' <summary>A new workbook with no sheet yet (Copy and Move fill it).</summary>
        Friend Function AddEmpty() As Workbook
            Dim wb As New Workbook(App, NextBookName())
            List.Add(wb)
            App.ActiveWorkbookValue = wb
            Return wb
        End Function

        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Dim wb As Workbook
            If Not IsMissing(Template) AndAlso TypeOf Template Is String AndAlso File.Exists(CStr(Template)) Then
                wb = FileIO.Load(App, CStr(Template))
                wb.Rename(Path.GetFileNameWithoutExtension(CStr(Template)) & "1", "")
            Else
                wb = New Workbook(App, NextBookName())
                Dim n = If(IsMissing(Template), App.SheetsInNewWorkbook, 1)
                For i = 1 To n
                    wb.SheetList.Add(New Worksheet(wb, "Sheet" & i))
                Next
            End If
            List.Add(wb)
            wb.ActiveSheetValue = wb.SheetList(0)
            App.ActiveWorkbookValue = wb
            App.RaiseNewWorkbook(wb)
            Return wb
        End Function

        ''' <summary>
        ''' Of the options only ReadOnly is read; Password, UpdateLinks, Format, Delimiter and the
        ''' rest are ignored, whereas Excel applies them, for example to open a file protected by
        ''' Password.
        ''' </summary>
        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing, Optional Format As Object = Nothing, Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing, Optional IgnoreReadOnlyRecommended As Object = Nothing, Optional Origin As Object = Nothing, Optional Delimiter As Object = Nothing, Optional Editable As Object = Nothing, Optional Notify As Object = Nothing, Optional Converter As Object = Nothing, Optional AddToMru As Object = Nothing, Optional Local As Object = Nothing, Optional CorruptLoad As Object = Nothing) As Workbook
            Dim full = Path.GetFullPath(Filename)
            Dim existing = List.FirstOrDefault(Function(w) String.Equals(w.FullName, full, StringComparison.OrdinalIgnoreCase))
            If existing IsNot Nothing Then
                existing.Activate()
                Return existing
            End If
            If Not File.Exists(full) Then Throw New COMException("'" & Filename & "' could not be found.")
            Dim wb = FileIO.Load(App, full)
            wb.IsReadOnly = Not IsMissing([ReadOnly]) AndAlso CBool([ReadOnly])
            List.Add(wb)
            App.ActiveWorkbookValue = wb
            App.RaiseWorkbookOpen(wb)
            Return wb
        End Function

        ''' <summary>
        ''' Opens the file as Open does and ignores every parsing argument, such as StartRow,
        ''' DataType and the delimiter flags, which Excel uses to split the text into columns.
        ''' </summary>
        Public Function OpenText(Filename As String, Optional Origin As Object = Nothing, Optional StartRow As Object = Nothing, Optional DataType As Object = Nothing, Optional TextQualifier As Object = Nothing, Optional ConsecutiveDelimiter As Object = Nothing, Optional Tab As Object = Nothing, Optional Semicolon As Object = Nothing, Optional Comma As Object = Nothing, Optional Space As Object = Nothing, Optional Other As Object = Nothing, Optional OtherChar As Object = Nothing) As Object
            Open(Filename)
            Return True
        End Function

        Public Sub Close()
            For Each wb In List.ToList()
                wb.Close()
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function
    End Class

    Public Class _Workbook
        Friend ReadOnly App As Application
        Friend ReadOnly SheetList As New List(Of Worksheet)
        Friend ActiveSheetValue As Worksheet
        Friend IsReadOnly As Boolean
        Friend StructurePassword As String
        Friend FilePassword As String
        Private BookName As String
        Private BookPath As String = ""
        Private Format As XlFileFormat = XlFileFormat.xlOpenXMLWorkbook
        Private WindowList As List(Of Window)

        ''' <summary>A slot of the 56-colour palette (1-based). The stand-in keeps one palette for all workbooks.</summary>
        Public Property Colors(Optional Index As Object = Nothing) As Object
            Get
                Return ColorOfIndex(CInt(Index))
            End Get
            Set(v As Object)
                Palette(CInt(Index) - 1) = CInt(v)
            End Set
        End Property

        Friend Sub New(app As Application, name As String)
            Me.App = app
            BookName = name
            Names = New Names(DirectCast(Me, Workbook), Nothing)
            CustomDocumentProperties = New Core.DocumentProperties()
            BuiltinDocumentProperties = New Core.DocumentProperties()
            For Each n In {"Title", "Subject", "Author"}
                BuiltinDocumentProperties.Add(n, False, Nothing, "")
            Next
            WindowList = New List(Of Window) From {New Window(DirectCast(Me, Workbook))}
        End Sub

        Friend Sub Rename(name As String, folder As String)
            BookName = name
            BookPath = folder
        End Sub

        Friend Sub SetFormat(f As XlFileFormat)
            Format = f
        End Sub

        Friend Function NextSheetName() As String
            Dim n = SheetList.Count + 1
            Do While SheetList.Any(Function(s) String.Equals(s.Name, "Sheet" & n, StringComparison.OrdinalIgnoreCase))
                n += 1
            Loop
            Return "Sheet" & n
        End Function

        Public ReadOnly Property Application As Application
            Get
                Return App
            End Get
        End Property

        Public ReadOnly Property Parent As Application
            Get
                Return App
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return BookName
            End Get
        End Property

        Public ReadOnly Property Path As String
            Get
                Return BookPath
            End Get
        End Property

        Public ReadOnly Property FullName As String
            Get
                Return If(BookPath = "", BookName, System.IO.Path.Combine(BookPath, BookName))
            End Get
        End Property

        Public ReadOnly Property FileFormat As XlFileFormat
            Get
                Return Format
            End Get
        End Property

        Public ReadOnly Property [ReadOnly] As Boolean
            Get
                Return IsReadOnly
            End Get
        End Property

        Public Property Saved As Boolean = True

        Public ReadOnly Property Sheets As Sheets
            Get
                Return New Sheets(DirectCast(Me, Workbook))
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return New Sheets(DirectCast(Me, Workbook))
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return ActiveSheetValue
            End Get
        End Property

        Public ReadOnly Property Names As Names
        Public ReadOnly Property CustomDocumentProperties As Object
        Public ReadOnly Property BuiltinDocumentProperties As Object
        Public Property Title As String
            Get
                Return BuiltinDocumentProperties("Title").Value
            End Get
            Set(value As String)
                BuiltinDocumentProperties("Title").Value = value
            End Set
        End Property
        Public Property Author As String
            Get
                Return BuiltinDocumentProperties("Author").Value
            End Get
            Set(value As String)
                BuiltinDocumentProperties("Author").Value = value
            End Set
        End Property
        Public Property Subject As String
            Get
                Return BuiltinDocumentProperties("Subject").Value
            End Get
            Set(value As String)
                BuiltinDocumentProperties("Subject").Value = value
            End Set
        End Property
        Public Property HasPassword As Boolean
        Public Property Password As String
        Public Property CheckCompatibility As Boolean
        Public Property DoNotPromptForConvert As Boolean
        Public Property UpdateLinks As Object = 1

        Public ReadOnly Property Windows As Windows
            Get
                Return New Windows(WindowList)
            End Get
        End Property

        Public ReadOnly Property Styles As Styles = New Styles

        Public ReadOnly Property ProtectStructure As Boolean
            Get
                Return StructurePassword IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property ProtectWindows As Boolean

        ''' <summary>
        ''' The Windows argument is ignored and ProtectWindows stays False, while Excel also
        ''' protects the workbook's windows when Windows is True.
        ''' </summary>
        Public Sub Protect(Optional Password As Object = Nothing, Optional [Structure] As Object = Nothing, Optional Windows As Object = Nothing)
            If IsMissing([Structure]) OrElse CBool([Structure]) Then StructurePassword = If(IsMissing(Password), "", CStr(Password))
        End Sub

        Public Sub Unprotect(Optional Password As Object = Nothing)
            If StructurePassword Is Nothing Then Return
            If If(IsMissing(Password), "", CStr(Password)) <> StructurePassword Then Throw New COMException("The password you supplied is not correct.")
            StructurePassword = Nothing
        End Sub

        Public Sub Activate()
            App.ActiveWorkbookValue = DirectCast(Me, Workbook)
            App.RaiseWorkbookActivate(DirectCast(Me, Workbook))
        End Sub

        Public Sub Save()
            If BookPath = "" Then
                SaveAs(System.IO.Path.Combine(App.DefaultFilePath, BookName & ".xlsx"))
                Return
            End If
            FileIO.Save(DirectCast(Me, Workbook), FullName, Format)
            Saved = True
        End Sub

        ''' <summary>
        ''' WriteResPassword, ReadOnlyRecommended, CreateBackup, AccessMode and ConflictResolution
        ''' have no effect here, unlike Excel.
        ''' </summary>
        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing, Optional CreateBackup As Object = Nothing, Optional AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange, Optional ConflictResolution As Object = Nothing, Optional AddToMru As Object = Nothing, Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing, Optional Local As Object = Nothing)
            Dim file = If(IsMissing(Filename), FullName, CStr(Filename))
            If System.IO.Path.GetDirectoryName(file) = "" Then file = System.IO.Path.Combine(App.DefaultFilePath, file)
            Dim fmt As XlFileFormat
            If Not IsMissing(FileFormat) Then
                fmt = CType(CInt(FileFormat), XlFileFormat)
            Else
                fmt = FileIO.FormatOfExtension(System.IO.Path.GetExtension(file), XlFileFormat.xlOpenXMLWorkbook)
            End If
            If System.IO.Path.GetExtension(file) = "" Then file &= FileIO.ExtensionOfFormat(fmt)
            If System.IO.File.Exists(file) AndAlso App.DisplayAlerts Then
                If MessageBox.Show("'" & file & "' already exists. Replace it?", "Microsoft Excel", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Throw New COMException("SaveAs was cancelled.")
            End If
            FileIO.Save(DirectCast(Me, Workbook), System.IO.Path.GetFullPath(file), fmt)
            Format = fmt
            BookName = System.IO.Path.GetFileName(file)
            BookPath = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(file))
            ' The password is stored only after FileIO.Save has run, so the file just written does
            ' not take it, while Excel encrypts the file on this SaveAs.
            If Not IsMissing(Password) Then FilePassword = CStr(Password)
            Saved = True
        End Sub

        ''' <summary>
        ''' Takes the format from the copy's extension and falls back to the book's own format;
        ''' Excel writes the copy in the workbook's current format whatever the extension.
        ''' </summary>
        Public Sub SaveCopyAs(Optional Filename As Object = Nothing)
            Dim file = CStr(Filename)
            FileIO.Save(DirectCast(Me, Workbook), System.IO.Path.GetFullPath(file), FileIO.FormatOfExtension(System.IO.Path.GetExtension(file), Format))
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
            Dim cancel = False
            App.RaiseWorkbookBeforeClose(DirectCast(Me, Workbook), cancel)
            If cancel Then Return
            If Not IsMissing(SaveChanges) AndAlso CBool(SaveChanges) Then
                If Not IsMissing(Filename) Then SaveAs(Filename) Else Save()
            ElseIf IsMissing(SaveChanges) AndAlso Not Saved AndAlso App.DisplayAlerts AndAlso App.Visible Then
                Select Case MessageBox.Show("Save the changes to " & BookName & "?", "Microsoft Excel", MessageBoxButtons.YesNoCancel)
                    Case DialogResult.Cancel : Return
                    Case DialogResult.Yes : Save()
                End Select
            End If
            App.Workbooks.List.Remove(DirectCast(Me, Workbook))
            App.RaiseWorkbookClosed(DirectCast(Me, Workbook))
            If App.ActiveWorkbookValue Is Me Then
                App.ActiveWorkbookValue = App.Workbooks.List.LastOrDefault()
                If App.ActiveWorkbookValue IsNot Nothing Then App.RaiseWorkbookActivate(App.ActiveWorkbookValue)
            End If
        End Sub

        Public Sub ChangeFileAccess(Mode As XlFileAccess, Optional WritePassword As Object = Nothing, Optional Notify As Object = Nothing)
            IsReadOnly = Mode = XlFileAccess.xlReadOnly
        End Sub

        ''' <summary>
        ''' Passes only From, To and Copies to each sheet; Preview, ActivePrinter, PrintToFile,
        ''' Collate and PrToFileName are ignored, unlike Excel.
        ''' </summary>
        Public Function PrintOut(Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional Copies As Object = Nothing, Optional Preview As Object = Nothing, Optional ActivePrinter As Object = Nothing, Optional PrintToFile As Object = Nothing, Optional Collate As Object = Nothing, Optional PrToFileName As Object = Nothing) As Object
            For Each s In SheetList
                s.PrintOut(From, [To], Copies)
            Next
            Return True
        End Function

        ''' <summary>
        ''' Type is ignored and only cell formulas are scanned, so links held in defined names,
        ''' which Excel also reports, are not listed.
        ''' </summary>
        Public Function LinkSources(Optional Type As Object = Nothing) As Object
            Dim found As New List(Of String)
            Dim re As New Text.RegularExpressions.Regex("'?([A-Za-z]:\\[^\[]*)?\[([^\]]+)\]")
            For Each s In SheetList
                For Each c In s.Data.Values
                    If c.Formula Is Nothing Then Continue For
                    For Each m As Text.RegularExpressions.Match In re.Matches(c.Formula)
                        Dim src = m.Groups(1).Value & m.Groups(2).Value
                        If Not found.Contains(src) Then found.Add(src)
                    Next
                Next
            Next
            If found.Count = 0 Then Return Nothing
            Dim arr = Array.CreateInstance(GetType(Object), {found.Count}, {1})
            For i = 0 To found.Count - 1
                arr.SetValue(found(i), i + 1)
            Next
            Return arr
        End Function

        ''' <summary>
        ''' Sets to Nothing the formula of each cell that holds a bracket and the file's name, while
        ''' Excel replaces each linked formula with its current value; Type is ignored.
        ''' </summary>
        Public Sub BreakLink(Name As String, Type As XlLinkType)
            For Each s In SheetList
                For Each c In s.Data.Values
                    If c.Formula IsNot Nothing AndAlso c.Formula.Contains("[") AndAlso c.Formula.Contains(System.IO.Path.GetFileName(Name)) Then c.Formula = Nothing
                Next
            Next
        End Sub

        ''' <summary>
        ''' Always throws, whereas Excel writes a PDF or XPS file.
        ''' </summary>
        Public Function ExportAsFixedFormat(Type As XlFixedFormatType, Optional Filename As Object = Nothing, Optional Quality As Object = Nothing, Optional IncludeDocProperties As Object = Nothing, Optional IgnorePrintAreas As Object = Nothing, Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional OpenAfterPublish As Object = Nothing) As Object
            Throw New COMException("Exporting to PDF needs Excel's renderer, which the stand-in does not have.")
        End Function
    End Class

    Public Class Workbook
        Inherits _Workbook
        Friend Sub New(app As Application, name As String)
            MyBase.New(app, name)
        End Sub
    End Class

    Public Class Styles
        Implements IEnumerable
        ''' <summary>
        ''' Starts with five built-in styles, fewer than Excel provides.
        ''' </summary>
        Friend ReadOnly List As New List(Of Style) From {New Style("Normal", True), New Style("Hyperlink", True), New Style("Comma", True), New Style("Currency", True), New Style("Percent", True)}
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Style
            Get
                If TypeOf Index Is String Then Return List.First(Function(s) s.Name = CStr(Index))
                Return List(CInt(Index) - 1)
            End Get
        End Property
        ''' <summary>
        ''' BasedOn is ignored, so the new style takes no formatting from a range as it does in
        ''' Excel.
        ''' </summary>
        Public Function Add(Name As String, Optional BasedOn As Object = Nothing) As Style
            Dim s As New Style(Name, False) With {.Owner = Me}
            List.Add(s)
            Return s
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function
    End Class

    Public Class Style
        Friend Owner As Styles
        Public ReadOnly Property Name As String
        Public ReadOnly Property BuiltIn As Boolean
        Public ReadOnly Property NameLocal As String
            Get
                Return Name
            End Get
        End Property
        Friend Sub New(name As String, builtIn As Boolean)
            Me.Name = name : Me.BuiltIn = builtIn
        End Sub
        Public Function Delete() As Object
            If BuiltIn Then Throw New COMException("A built-in style cannot be deleted.")
            Owner.List.Remove(Me)
            Return True
        End Function
    End Class

    Public Class Window
        Friend ReadOnly Book As Workbook
        Friend Sub New(book As Workbook)
            Me.Book = book
        End Sub
        Public Property Caption As Object
            Get
                Return If(CaptionText, Book.Name)
            End Get
            Set(value As Object)
                CaptionText = If(value Is Nothing, Nothing, CStr(value))
            End Set
        End Property
        Private CaptionText As String
        Public Property FreezePanes As Boolean
        Public Property SplitRow As Integer
        Public Property SplitColumn As Integer
        Public Property Split As Boolean
        Public Property ScrollRow As Integer = 1
        Public Property ScrollColumn As Integer = 1
        Public Property DisplayGridlines As Boolean = True
        Public Property DisplayHeadings As Boolean = True
        Public Property DisplayFormulas As Boolean
        Public Property DisplayZeros As Boolean = True
        Public Property DisplayWorkbookTabs As Boolean = True
        Public Property DisplayHorizontalScrollBar As Boolean = True
        Public Property DisplayVerticalScrollBar As Boolean = True
        Public Property Zoom As Object = 100
        Public Property Visible As Boolean = True
        Public Property WindowState As XlWindowState = XlWindowState.xlMaximized
        Public Property View As Object = XlSheetMode.xlNormalView
        Public Property Width As Double = 800
        Public Property Height As Double = 600
        Public Property Left As Double
        Public Property Top As Double
        Public ReadOnly Property Hwnd As Integer
            Get
                Return Book.Application.Hwnd
            End Get
        End Property
        Public ReadOnly Property ActiveSheet As Object
            Get
                Return Book.ActiveSheetValue
            End Get
        End Property
        Public ReadOnly Property ActiveCell As Range
            Get
                Return Book.Application.ActiveCellOf(Book)
            End Get
        End Property
        Public ReadOnly Property RangeSelection As Range
            Get
                Return TryCast(Book.Application.SelectionOf(Book), Range)
            End Get
        End Property
        Public ReadOnly Property Selection As Object
            Get
                Return Book.Application.SelectionOf(Book)
            End Get
        End Property
        ''' <summary>
        ''' Holds only the active sheet, while Excel returns every sheet in the selected group.
        ''' </summary>
        Public ReadOnly Property SelectedSheets As Sheets
            Get
                Return New Sheets(Book, New List(Of Worksheet) From {Book.ActiveSheetValue})
            End Get
        End Property
        ''' <summary>
        ''' A fixed block anchored at ScrollRow and ScrollColumn that is not sized from Width,
        ''' Height and Zoom, as Excel's visible range is.
        ''' </summary>
        Public ReadOnly Property VisibleRange As Range
            Get
                Return New Range(Book.ActiveSheetValue, New Rect(ScrollRow, ScrollColumn, ScrollRow + 40, ScrollColumn + 15))
            End Get
        End Property
        Public Function Activate() As Object
            Book.Activate()
            Return True
        End Function
        Public Function Close(Optional SaveChanges As Object = Nothing) As Object
            Book.Close(SaveChanges)
            Return True
        End Function
        Public Function SmallScroll(Optional Down As Object = Nothing, Optional Up As Object = Nothing, Optional ToRight As Object = Nothing, Optional ToLeft As Object = Nothing) As Object
            ScrollRow = Math.Max(1, ScrollRow + If(IsMissing(Down), 0, CInt(Down)) - If(IsMissing(Up), 0, CInt(Up)))
            ScrollColumn = Math.Max(1, ScrollColumn + If(IsMissing(ToRight), 0, CInt(ToRight)) - If(IsMissing(ToLeft), 0, CInt(ToLeft)))
            Return True
        End Function
        ''' <summary>
        ''' Scales points by 4/3 (72 points gives 96) without the window's position or zoom, while
        ''' Excel returns a screen coordinate that includes them.
        ''' </summary>
        Public Function PointsToScreenPixelsX(Points As Integer) As Integer
            Return CInt(Points * 4 / 3)
        End Function
        Public Function PointsToScreenPixelsY(Points As Integer) As Integer
            Return CInt(Points * 4 / 3)
        End Function
    End Class

    Public Class Windows
        Implements IEnumerable
        Private ReadOnly List As List(Of Window)
        Friend Sub New(list As List(Of Window))
            Me.List = list
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Window
            Get
                If TypeOf Index Is String Then Return List.First(Function(w) CStr(w.Caption) = CStr(Index))
                Return List(CInt(Index) - 1)
            End Get
        End Property
        ''' <summary>
        ''' Does nothing and returns True; Excel rearranges the windows.
        ''' </summary>
        Public Function Arrange(Optional ArrangeStyle As Object = Nothing, Optional ActiveWorkbook As Object = Nothing, Optional SyncHorizontal As Object = Nothing, Optional SyncVertical As Object = Nothing) As Object
            Return True
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function
    End Class

    Public Class Name
        Friend Owner As Names
        Friend Scope As Worksheet
        Public Property Name As String
        Public Property RefersTo As Object
        Public Property Visible As Boolean = True
        Public Property Comment As String = ""
        Public ReadOnly Property NameLocal As String
            Get
                Return Name
            End Get
        End Property
        Public Property RefersToLocal As Object
            Get
                Return RefersTo
            End Get
            Set(value As Object)
                RefersTo = value
            End Set
        End Property
        Public ReadOnly Property Value As Object
            Get
                Return RefersTo
            End Get
        End Property
        Public ReadOnly Property Parent As Object
            Get
                Return If(Scope, CObj(Owner.Book))
            End Get
        End Property
        ''' <summary>
        ''' Gives Nothing when RefersTo does not parse as a reference or names an unknown sheet,
        ''' where Excel raises an error.
        ''' </summary>
        Public ReadOnly Property RefersToRange As Range
            Get
                Dim s = CStr(RefersTo).TrimStart("="c)
                Dim sheetName As String = Nothing
                Dim refText = SplitSheet(s, sheetName)
                Dim list As List(Of Rect) = Nothing
                If Not TryParseAreas(refText, list) Then Return Nothing
                Dim sheet = If(sheetName Is Nothing, If(Scope, Owner.Book.ActiveSheetValue), Owner.Book.SheetList.FirstOrDefault(Function(x) String.Equals(x.Name, sheetName, StringComparison.OrdinalIgnoreCase)))
                If sheet Is Nothing Then Return Nothing
                Return New Range(sheet, list)
            End Get
        End Property
        Public Function Delete() As Object
            Owner.Book.Names.List.Remove(Me)
            Return True
        End Function
    End Class

    Public Class Names
        Implements IEnumerable
        Friend ReadOnly Book As Workbook
        Private ReadOnly Sheet As Worksheet
        Private ReadOnly Own As List(Of Name)
        Friend Sub New(book As Workbook, sheet As Worksheet)
            Me.Book = book : Me.Sheet = sheet
            If sheet Is Nothing Then Own = New List(Of Name)
        End Sub
        Friend ReadOnly Property List As List(Of Name)
            Get
                If Sheet Is Nothing Then Return Own
                Return Book.Names.List
            End Get
        End Property
        Private ReadOnly Property Visible As List(Of Name)
            Get
                If Sheet Is Nothing Then Return List
                Return List.Where(Function(n) n.Scope Is Sheet).ToList()
            End Get
        End Property
        Friend Function Find(text As String, sheet As Worksheet) As Name
            Return List.Where(Function(n) String.Equals(n.Name, text, StringComparison.OrdinalIgnoreCase) AndAlso (n.Scope Is Nothing OrElse n.Scope Is sheet)).OrderBy(Function(n) If(n.Scope Is Nothing, 1, 0)).FirstOrDefault()
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return Visible.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object, Optional IndexLocal As Object = Nothing, Optional RefersTo As Object = Nothing) As Name
            Get
                If TypeOf Index Is String Then
                    Dim n = Visible.FirstOrDefault(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If n Is Nothing Then Throw New COMException("No name is " & CStr(Index) & ".")
                    Return n
                End If
                Return Visible(CInt(Index) - 1)
            End Get
        End Property
        ''' <summary>
        ''' The name is not checked for validity, and MacroType, ShortcutKey and Category are
        ''' ignored; Excel rejects an invalid name.
        ''' </summary>
        Public Function Add(Optional Name As Object = Nothing, Optional RefersTo As Object = Nothing, Optional Visible As Object = Nothing, Optional MacroType As Object = Nothing, Optional ShortcutKey As Object = Nothing, Optional Category As Object = Nothing, Optional NameLocal As Object = Nothing, Optional RefersToLocal As Object = Nothing, Optional CategoryLocal As Object = Nothing, Optional RefersToR1C1 As Object = Nothing, Optional RefersToR1C1Local As Object = Nothing) As Name
            Dim nm = CStr(If(IsMissing(Name), NameLocal, Name))
            Dim target = If(IsMissing(RefersTo), If(IsMissing(RefersToLocal), RefersToR1C1, RefersToLocal), RefersTo)
            If TypeOf target Is Range Then target = "=" & DirectCast(target, Range).Address(True, True, XlReferenceStyle.xlA1, True).Replace("[" & Book.Name & "]", "")
            Dim scope As Worksheet = Sheet
            Dim bang = nm.IndexOf("!"c)
            If bang > 0 Then
                Dim sn = nm.Substring(0, bang).Trim("'"c)
                scope = Book.SheetList.FirstOrDefault(Function(s) s.Name = sn)
                nm = nm.Substring(bang + 1)
            End If
            List.RemoveAll(Function(x) String.Equals(x.Name, nm, StringComparison.OrdinalIgnoreCase) AndAlso x.Scope Is scope)
            Dim n As New Name With {.Owner = Book.Names, .Scope = scope, .Name = nm, .RefersTo = CStr(target), .Visible = IsMissing(Visible) OrElse CBool(Visible)}
            List.Add(n)
            Return n
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Visible.ToList().GetEnumerator()
        End Function
    End Class
End Namespace
