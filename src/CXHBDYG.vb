' Builds an Excel helper form that links a summary sheet to the other sheets of its workbook, and
' also creates two sample workbooks filled with explanatory text. Button6 lets the user pick the
' summary's code columns and stores them in SCBMDYS. Button1 then reads that range and adds the
' hyperlinks in both directions. While linking runs, ZYJJ locks the form, and RBYZF, set when the
' form closes, ends the cell loop early. ExpandIntCol is a shared helper that turns a column
' address into a list of column numbers on the active sheet.
Imports Microsoft.Office.Interop

Partial Class CXHBDYG

    Public Sub New()
        InitializeComponent()
        ' Button1_Click has no Handles clause, so it fires only because it is attached here, after
        ' InitializeComponent has created the button.
        AddHandler Button1.Click, AddressOf Button1_Click
    End Sub

    Private Sub CXHBDYG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call ShowHelp(Me)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Writes sample text into a new workbook; ScreenUpdating is turned off while cells are
        ' filled and turned back on only on the success path.
        Dim ws As Excel.Worksheet
        Dim i As Integer
        Try
            ExcelApp.Workbooks.Add()
            ExcelApp.ScreenUpdating = False
            ws = ExcelApp.ActiveSheet
            With ws
                .Range("B2").Merge()
                .Range("B2").Value = "-1-活页表（汇总表+活页表）"
                .Range("B2").Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                .Range("B5").Value = ""
                .Range("B6").Value = "第一行固定B列放““分表标题””，用宏““填充分表标题””可全表自动填充，固定C列放““自动填充后的物料代码””，用宏““填充自动填充后的物料代码””可全表自动填充。"
                .Range("E33").Value = ""
                .Range("B30").Value = "超链接调颜色+加重下划线"
                .Range("B12").Value = "第二字母列如果不是行号，D列、E列及““IntColumn()””函数就要设定了。"
                .Range("B14").Value = "““汇总表””的行号按币种编辑序号，用““汇总表的最大序号””可显示最大序号。““WT 嵌套宏””可一次性实现功能："
                .Range("B16").Value = "[生成汇总表的行CR+A CR  IntColumn] 保留日期字母+汇总表的最大序号 CR [合并汇总表]"

                ' Each of rows 13 to 19 is merged across B and C on its own, so the rows stay
                ' separate and only the border is applied to the whole block.
                For i = 13 To 19
                    .Range("B" & i & ":C" & i).Merge()
                Next
                .Range("B13:C19").Borders.LineStyle = Excel.XlLineStyle.xlContinuous
            End With
            ExcelApp.ActiveWindow.DisplayGridlines = False
            ExcelApp.ScreenUpdating = True
            ws = Nothing
        Catch ex As Exception
            Call HandleError()
        End Try
    End Sub

    Private Sub chkRow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRow.CheckedChanged
        chkRowCR.Enabled = chkRow.Checked
    End Sub

    ''' <summary>
    ''' Makes a second sample workbook that shows a cover, summary and sub-sheet layout, with fixed
    ''' row heights and column widths.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ws As Excel.Worksheet
        Try
            ExcelApp.Workbooks.Add()
            ExcelApp.ScreenUpdating = False
            ws = ExcelApp.ActiveSheet
            With ws
                .Range("B2").Value = "封面"
                .Range("C2").Value = "封面"
                .Range("B5").Value = "第一行固定放““封面””，演示宏自动填充，供封面、汇总表、分表、鼠标点在超链接单元格——连接到分表的那个宏用"
                .Range("B8").Value = "汇总表"
                .Range("B9").Value = "包括所有分表的主干，宏自动生成超链接"
                .Range("B10").Value = "分表"
                .Range("B11").Value = "分表数量不限，宏自动生成超链接，分表用途可自己决定，例如：按型号分类、按功能分类"
                .Range("B12").Value = "第二字母列如果不是行号，D列、E列及““IntColumn()””函数就要设定了。"
                .Range("B20").Value = "鼠标点在超链接单元格，数据区域一个单元格，自动跳转到连接的那个分表单元格，下一步可以选一个单元格，点运行"
                .Range("B16").Value = "[生成汇总表的行CR+A CR  IntColumn] 保留日期字母+汇总表的最大序号 CR [合并汇总表]"
                .Range("B6").Value = "墙内表 >>"
                .Rows(3).RowHeight = 81
                .Rows("5:25").RowHeight = 25
                .Range("B2").Font.Bold = True
                .Range("B6").Font.Bold = True
                .Columns("A").ColumnWidth = 15
                .Columns("B").ColumnWidth = 51
                .Range("B20").Merge()
                .Range("B2:B20").Borders.LineStyle = Excel.XlLineStyle.xlContinuous
            End With
            ExcelApp.ActiveWindow.DisplayGridlines = False
            ExcelApp.ScreenUpdating = True
            ws = Nothing
        Catch ex As Exception
            Call HandleError()
        End Try
    End Sub

    ''' <summary>
    ''' Stop flag for Button1's loop: it is cleared before linking starts and set by FormClosing,
    ''' and it is checked once per summary cell.
    ''' </summary>
    Dim RBYZF As Boolean

    Private Sub CXHBDYG_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        RBYZF = True
    End Sub

    ''' <summary>
    ''' Passing True locks the tab pages and Button1 and shows the progress bar; the default False
    ''' restores them, which Button1's Finally does.
    ''' </summary>
    Private Sub ZYJJ(Optional ByVal FF As Boolean = False)
        TabControl1.Enabled = Not FF
        ProgressBar1.Visible = FF
        Button1.Enabled = Not FF
    End Sub

    ''' <summary>
    ''' Code columns chosen through Button6; Button1 uses them only while they belong to the sheet
    ''' that is active at that time.
    ''' </summary>
    Dim SCBMDYS As Excel.Range

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        Dim ws As Excel.Worksheet
        Try
            ' The form is hidden so the user can select cells in Excel; InputBox Type 8 returns a
            ' Range, and otherwise a non-Range value on cancel, which the TypeName check filters
            ' out.
            Hide()
            Dim X As Object
            X = ExcelApp.InputBox(Prompt:="请选择表格区域标题，窗口可以移动：", Title:="分表标题信息", Left:=Left, Top:=Top, Type:=8)
            If TypeName(X) = "Range" Then
                X = X.EntireColumn
                ws = X.Worksheet
                ' Selecting C3 on a sheet whose used range spans A:F gives C:C, and textQY shows
                ' "C:C" because both absolute flags are False.
                X = ExcelApp.Intersect(X, ws.UsedRange.EntireColumn)
                If X IsNot Nothing Then
                    SCBMDYS = X
                    textQY.Text = SCBMDYS.Address(False, False, Excel.XlReferenceStyle.xlA1)
                End If
            End If
            Show()
        Catch ex As Exception
            Call HandleError()
            ' The Catch shows the form again, because an exception skips the Show call above.
            MyBase.Show()
        End Try

    End Sub

    ''' <summary>
    ''' For "B:D,F" with 排除列 = 3, the range B:D yields 2 and 4, and F adds 6, giving "2,4,6". The
    ''' default 0 excludes nothing, since column numbers start at 1. Empty segments, such as one
    ''' after a trailing comma, are skipped, and an empty Address returns "".
    ''' </summary>
    Public Shared Function ExpandIntCol(ByVal Address As String, Optional ByVal 排除列 As Integer = 0) As String
        Dim MyStr As String
        Dim MyList() As String
        Dim myCol As Integer
        Dim BCS As String
        Dim AWSWS As Excel.Worksheet
        Dim X As Integer
        ExpandIntCol = ""
        If Address <> "" Then
            BCS = ""
            MyStr = ""
            AWSWS = ExcelApp.ActiveSheet
            MyList = Address.Split(","c)
            For X = 0 To MyList.Length - 1 Step 1
                MyStr = MyList(X)
                If MyStr <> "" Then
                    If InStr(MyStr, ":") <> 0 Then
                        For Each bn As Excel.Range In AWSWS.Columns(MyStr)
                            myCol = bn.Column
                            If myCol = 排除列 Then Continue For
                            If BCS <> "" Then
                                BCS = BCS & "," & myCol
                            Else
                                BCS = CStr(myCol)
                            End If
                        Next
                    Else
                        myCol = AWSWS.Columns(MyStr).Column
                        If myCol <> 排除列 Then
                            If BCS <> "" Then
                                BCS = BCS & "," & myCol
                            Else
                                BCS = CStr(myCol)
                            End If
                        End If
                    End If
                End If
            Next
            ExpandIntCol = BCS
        End If
    End Function

    ''' <summary>
    ''' Links the active sheet (the summary) with the other sheets of its workbook. Each code in the summary's
    ''' code columns (SCBMDYS from Button6, otherwise its first used column) gets a hyperlink to the sheet of
    ''' that name (TC1) or to the cell holding the same code in another sheet (TC2); each sheet linked to gets a
    ''' link back to the code, on a picture (FW1) or in B7 (FW2). chkRow colours the links with a bold double
    ''' underline, and chkRowCR keeps them on one line.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim hz As Excel.Worksheet = ExcelApp.ActiveSheet
            ' Falls back to the first used column when no range was chosen or the chosen range is
            ' on another sheet.
            Dim cols As Excel.Range = If(SCBMDYS IsNot Nothing AndAlso SCBMDYS.Worksheet Is hz, SCBMDYS, hz.UsedRange.Columns(1))
            Dim backs As New Dictionary(Of Excel.Worksheet, Excel.Range)
            RBYZF = False
            ZYJJ(True)
            ' The intersection with UsedRange keeps whole-column selections from walking about a
            ' million empty rows.
            For Each c As Excel.Range In ExcelApp.Intersect(cols, hz.UsedRange)
                If RBYZF Then Exit For
                ' Text is the displayed value, so a number is matched in the format it shows on
                ' screen.
                Dim code = CStr(c.Text)
                If code = "" Then Continue For
                Dim target As Excel.Range = Nothing
                For Each ws As Excel.Worksheet In hz.Parent.Worksheets
                    If ws Is hz Then Continue For
                    If TC1.Checked AndAlso ws.Name = code Then target = ws.Range("A1")
                    ' TC2 is checked after TC1, so when both are ticked the Find result decides
                    ' for that sheet. The first sheet that yields a target ends the search.
                    If TC2.Checked Then target = ws.UsedRange.Find(code, LookAt:=Excel.XlLookAt.xlWhole)
                    If target IsNot Nothing Then Exit For
                Next
                If target Is Nothing Then Continue For
                ' The sheet name is quoted so that names with spaces still resolve, for example
                ' 'Sheet 2'!C5.
                hz.Hyperlinks.Add(c, "", "'" & target.Worksheet.Name & "'!" & target.Address(False, False))
                If chkRow.Checked Then
                    c.Font.ColorIndex = 3
                    c.Font.Bold = True
                    c.Font.Underline = Excel.XlUnderlineStyle.xlUnderlineStyleDouble
                    If chkRowCR.Checked Then c.WrapText = False
                End If
                ' Only the first summary cell that points to a sheet is kept, so each target sheet
                ' gets a single link back.
                If Not backs.ContainsKey(target.Worksheet) Then backs.Add(target.Worksheet, c)
            Next
            For Each kv In backs
                Dim back = "'" & hz.Name & "'!" & kv.Value.Address(False, False)
                If FW1.Checked Then
                    ' The back link is a 60x20 rounded rectangle at the sheet's top-left, labelled
                    ' with the summary sheet's name.
                    Dim pic = kv.Key.Shapes.AddShape(Office.MsoAutoShapeType.msoShapeRoundedRectangle, 0, 0, 60, 20)
                    pic.TextFrame.Characters.Text = hz.Name
                    kv.Key.Hyperlinks.Add(pic, "", back)
                Else
                    kv.Key.Hyperlinks.Add(kv.Key.Range("B7"), "", back)
                End If
            Next
        Catch ex As Exception
            Call HandleError()
        Finally
            ZYJJ(False)
        End Try
    End Sub
End Class
