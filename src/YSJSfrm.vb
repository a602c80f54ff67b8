Public Class YSJSfrm
    Dim Frm As PL

    Public Sub New()
        InitializeComponent()
        AddHandler Button1.Click, AddressOf Button1_Click
        AddHandler cTJGS.Click, AddressOf cTJGS_Click
    End Sub

    Function Instance(ByRef Frm As PL)
        Me.Frm = Frm
    End Function

    Private Sub YSJSfrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    ''' <summary>
    ''' Also runs on Esc, since Button3 is the CancelButton. Instance must set Frm first; PL's own
    ''' checkbox decides whether it reopens or closes.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        If Frm.chk_PLnotClosing.Checked Then
            Frm.Show()
        Else
            Frm.Close()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ShowHelp(Me)
    End Sub

    ''' <summary>
    ''' Copies the selection to the cell picked: to its row in the selection's own column (RadioButton1), or to its
    ''' row and column. cTJGS first inserts as many blank rows there, so nothing is overwritten. The copy is then selected.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim src As Excel.Range = GetSelection(Nothing)
        If src Is Nothing Then Exit Sub
        Dim pick = ExcelApp.InputBox("跳转到：", Me.Text, Type:=8)
        If TypeName(pick) = "Boolean" Then Exit Sub
        Dim ws As Excel.Worksheet = pick.Worksheet, srcSheet As Excel.Worksheet = src.Worksheet, addr As String = src.Address
        Dim n As Integer = src.Rows.Count
        If cTJGS.Checked Then ws.Rows(pick.Row).Resize(n).Insert()
        src = srcSheet.Range(addr)
        If cTJGS.Checked AndAlso srcSheet Is ws AndAlso pick.Row <= src.Row Then src = src.Offset(n)
        Dim dest As Excel.Range = ws.Cells(pick.Row, If(RadioButton1.Checked, src.Column, pick.Column))
        src.Copy(dest)
        ws.Activate()
        dest.Resize(n, src.Columns.Count).Select()
        If Not chk_PLnotClosing.Checked Then Button3_Click(Button3, EventArgs.Empty)
    End Sub

    ''' <summary>Blank rows are inserted as whole rows, so the copy then goes to the row only.</summary>
    Private Sub cTJGS_Click(sender As Object, e As EventArgs)
        If cTJGS.Checked Then RadioButton1.Checked = True
    End Sub
End Class
