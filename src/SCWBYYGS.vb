Imports Excel = Microsoft.Office.Interop.Excel

Public Class SCWBYYGS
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
    Public Sub 转换外部引用(ByVal R As Excel.Range, ByVal LX As Integer, ByVal QD As Boolean)
        Dim MyCell As String = "", k As Integer, L As Integer, P As Integer
        MyCell = CStr(R.Formula)

        If Microsoft.VisualBasic.Left(MyCell, 1) <> "=" Then Exit Sub
        If QD = True Then
            If InStr(MyCell, "=%%%") = 0 Then Exit Sub
        Else
            If InStr(MyCell, "=%%%") = 0 Then Exit Sub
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
            If Not CheckValue(R.Value) And TypeName(R.Value) <> "Range" Then
                ' Writing the value back over itself replaces the formula with its result.
                R.Value = R.Value
            Else
                R.Value = Nothing
            End If
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CloseForm(Me)
    End Sub
End Class
