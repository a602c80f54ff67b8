' Dialog that deletes a run of characters from the text of Excel cells, counting the start
' position from the left or the right end of each value. The OK handler reads the direction,
' position and count from the form and backs up the area it will change. It then calls 删除内容 for
' the active sheet, or once per worksheet, and records one undo step. 删除内容 chooses the cells by
' scope, clamps the position and count to each value's length, and writes the rest back. Instance
' must set the parent form before the cancel button is used.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class SCDYGN

    Private mfrmParent As PL   ' parent form 
    ''' <summary>
    ''' Must run before Command2 is clicked, because that handler reads the parent's checkbox and
    ''' then shows or closes the parent.
    ''' </summary>
    Public Function Instance(ByRef Frm As PL) As Object
        ' sets parent form 
        mfrmParent = Frm
    End Function

    Private Sub SCDYGN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub
    Private Sub SCDYGN_command2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
        If mfrmParent.chk_PLnotClosing.Checked Then
            mfrmParent.Show()
        Else
            mfrmParent.Close()
        End If
    End Sub
    ''' <summary>
    ''' WZ is the 1-based start and SL the number of characters to drop. isQM counts from the left,
    ''' otherwise from the right. SH defaults to the active sheet.
    ''' </summary>
    Public Sub 删除内容(isQM As Boolean, WZ As Integer, SL As Integer, Optional ByRef SH As Excel.Worksheet = Nothing)
        Dim rng, rg As Excel.Range
        Dim xlApp As Excel.Application
        Dim s, SA, SB As String
        xlApp = ExcelApp
        If SH Is Nothing Then
            SH = xlApp.ActiveSheet
        End If
        ' Selection scope needs a cell range, so selecting a shape or chart makes the call do
        ' nothing.
        If Me.FW1.Checked Then
            If TypeName(xlApp.Selection) <> "Range" Then
                Exit Sub
            End If
        End If
        If SH.ProtectContents Then
            MsgBox("工作表" & SH.Name & "受保护，不能运行", MsgBoxStyle.Information, "EXCEL必备工具箱")
            Exit Sub
        End If
        If FW1.Checked Then
            '选定区域
            rng = xlApp.Intersect(xlApp.Selection, xlApp.ActiveSheet.UsedRange)
        Else
            rng = SH.UsedRange
        End If
        If rng Is Nothing Then
            Exit Sub
        End If
        s = ""
        SA = ""
        SB = ""
        For Each rg In rng
            ' Error values and empty cells are skipped. Numbers and dates pass through CStr, so
            ' they are written back as text.
            If Not 是错误值(rg.Value) And TypeName(rg.Value) <> "Nothing" Then
                s = CStr(rg.Value)
                If s <> "" Then
                    Dim pos As Integer = WZ
                    Dim cnt As Integer = SL
                    ' A start past the end becomes Len+1, which leaves a count of zero and an
                    ' unchanged value. A count past the end removes only what remains.
                    If pos > Len(s) + 1 Then
                        pos = Len(s) + 1
                    End If
                    If cnt > Len(s) - pos + 1 Then
                        cnt = Len(s) - pos + 1
                    End If
                    ' For "abcdef" with WZ=2 and SL=3, the left side gives SA="a" and SB="ef", so
                    ' the result is "aef". The right side gives SB="f" and SA="ab", so the result
                    ' is "abf".
                    If isQM Then 'TRUE为前面
                        SA = Strings.Left(s, pos - 1)
                        SB = Strings.Right(s, Len(s) - pos + 1 - cnt)
                    Else
                        SB = Strings.Right(s, pos - 1)
                        SA = Strings.Left(s, Len(s) - pos + 1 - cnt)
                    End If
                    rg.Value = SA & SB
                End If
            End If
        Next rg
        xlApp = Nothing
    End Sub

    Private Sub SCDYGN_command1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command1.Click
        Dim i As Integer
        Dim cc As Integer
        Dim pdd As Integer
        Dim sheetLen As Integer
        Try
            Dim isFront As Boolean = Option1.Checked
            cc = CInt(NumericUpDown1.Value)
            pdd = CInt(NumericUpDown2.Value)
            If FW1.Checked Then
                ' The backup is taken before any cell changes.
                BackupRange(ExcelApp.ActiveSheet.Cells, 0)
                删除内容(isFront, cc, pdd)
            End If
            If FW2.Checked Then
                BackupRange(ExcelApp.ActiveSheet.Cells, 0)
                删除内容(isFront, cc, pdd)
            End If
            If FW3.Checked Then
                BackupWorkbook(ExcelApp.ActiveWorkbook, 1)
                sheetLen = ExcelApp.ActiveWorkbook.Worksheets.Count
                ' Each sheet is passed explicitly, so the protection check and UsedRange apply per
                ' sheet, and a protected sheet only shows a message.
                For i = 1 To sheetLen
                    删除内容(isFront, cc, pdd, ExcelApp.Worksheets(i))
                Next
            End If
            ' Undo is recorded once, after the scopes have run.
            SaveUndo("删除")
            If chk_PLnotClosing.Checked Then
                MyBase.Show()
            Else
                Me.Close()
            End If
        Catch ex As Exception
            ' Sheets changed before the exception keep their changes, because nothing is rolled
            ' back here.
            MsgBox(ex.Message, MsgBoxStyle.Information, "EXCEL必备工具箱")
        End Try
    End Sub

    Private Sub SCDYGN_command3(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowHelp(Me)
    End Sub
    ''' <summary>
    ''' Sets the label to say whether the position counts from the left or from the right.
    ''' </summary>
    Private Sub Option1_Click(sender As Object, e As EventArgs) Handles Option1.CheckedChanged, Option1.CheckedChanged
        If Option1.Checked Then
            Label2.Text = "从左开始的第几个"
        End If
        If Option2.Checked Then
            Label2.Text = "从右开始的第几个"
        End If
    End Sub
End Class
