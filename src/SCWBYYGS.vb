Imports Excel = Microsoft.Office.Interop.Excel

Public Class SCWBYYGS
    ''' <summary>
    ''' Button2_Click uses frmPL, so Instance must set it before the form's buttons are used.
    ''' </summary>
    Private frmPL As PL
    Public Function Instance(ByRef Frm As PL)
        Me.frmPL = Frm
    End Function
    Private Sub SCWBYYGS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        ' PL is closed too, unless its checkbox keeps it open.
        If frmPL.chk_PLnotClosing.Checked = False Then
            frmPL.Close()
        Else
            frmPL.Show()
        End If
    End Sub
    ''' <summary>
    ''' A cell qualifies only if its formula starts with "=". With QD, the formula must also contain
    ''' "=%%%". Without QD, it needs a "[", a quote and a "]", with the "[" before the first "]".
    ''' Example: in "='[a.xls]S'!A1", k=3, L=2 and P=9, so the cell qualifies.
    ''' </summary>
    Public Sub 转换外部引用(ByVal R As Excel.Range, ByVal LX As Integer, ByVal QD As Boolean)
        Dim MyCell As String = "", k As Integer, L As Integer, P As Integer
        MyCell = CStr(R.Formula)

        If Microsoft.VisualBasic.Left(MyCell, 1) <> "=" Then Exit Sub
        If QD = True Then
            If InStr(MyCell, "=%%%") = 0 Then Exit Sub
        Else
            k = InStr(MyCell, "[")
            L = InStr(MyCell, "'")
            P = InStr(MyCell, "]")
            ' A missing "[", quote or "]", or a "[" after the first "]", leaves the cell
            ' unchanged.
            If k = 0 Or L = 0 Or P = 0 Then Exit Sub
            If k > P Then Exit Sub
        End If
        ' LX 6 colours and converts, 2 only colours, 7 only converts; other values change nothing.
        If LX = 6 Or LX = 2 Then
            R.Interior.ColorIndex = 3
        End If
        If LX = 6 Or LX = 7 Then
            ' Error values and Range-typed values are cleared rather than kept.
            If Not 是错误值(R.Value) And TypeName(R.Value) <> "Range" Then
                ' Writing the value back over itself replaces the formula with its result.
                R.Value = R.Value
            Else
                R.Value = Nothing
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' FS1 gives mode 6, FS2 gives mode 2, and anything else gives mode 7.
        Dim LX As Integer = If(FS1.Checked, 6, If(FS2.Checked, 2, 7))
        Dim areas As New List(Of Excel.Range)
        ' The range options add up, so overlapping areas can pass the same cell through the
        ' conversion twice.
        If FW1.Checked Then areas.Add(取有效区域(GetSelection(Nothing)))
        If FW2.Checked Then areas.Add(ExcelApp.ActiveSheet.UsedRange)
        For Each wb As Excel.Workbook In ExcelApp.Workbooks
            ' FW4 takes every open workbook, while FW3 takes only the active one.
            If FW4.Checked Or (FW3.Checked And wb Is ExcelApp.ActiveWorkbook) Then
                For Each ws As Excel.Worksheet In wb.Worksheets
                    areas.Add(ws.UsedRange)
                Next
            End If
        Next
        For Each rng In areas
            ' Entries that are Nothing are skipped before the backup.
            If rng Is Nothing Then Continue For
            ' Each range is backed up before any of its cells change, and SaveUndo runs once after
            ' all ranges are done.
            BackupRange(rng, 0)
            For Each R As Excel.Range In rng
                转换外部引用(R, LX, QD1.Checked)
            Next
        Next
        SaveUndo("标记外部引用")
        ' The checkbox keeps this form shown after a run instead of closing it.
        If chk_PLnotClosing.Checked Then
            Me.Show()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CloseForm(Me)
    End Sub
End Class
