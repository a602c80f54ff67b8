Imports Microsoft.Office.Interop

Public Class FLHZ_SJLY
    Public Option1_Checked As Boolean
    Public Option2_Checked As Boolean
    Public SelectedCount As Integer
    Private selectedItems As New List(Of String) ' 声明一个类级别的变量

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf FLHZ_SJLY_Load
        AddHandler Command3.Click, AddressOf Command3_Click
        AddHandler VScroll1.Scroll, AddressOf VScroll1_Scroll
        AddHandler Combo1.SelectedIndexChanged, AddressOf Combo1_SelectedIndexChanged
        AddHandler Command5.Click, AddressOf Command5_Click
        AddHandler Command4.Click, AddressOf Command4_Click
        AddHandler List1.SelectedIndexChanged, AddressOf List1_SelectedIndexChanged
        AddHandler Button1.Click, AddressOf Button1_Click
        AddHandler Button3.Click, AddressOf Button3_Click
    End Sub

    Private Sub Command2_Click(sender As System.Object, e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Command1_Click(sender As System.Object, e As System.EventArgs) Handles Command1.Click
        Call FQ_QKDISJY()
    End Sub

    Private Sub Text1_TextChanged(sender As System.Object, e As System.EventArgs) Handles Text1.TextChanged
        Dim count As Integer
        Dim nn As Integer
        Dim sr As String
        ' The text converts implicitly to Integer and is one-based: "7" reads List1 item 6, and 0
        ' skips the lookup.
        count = Text1.Text
        If count <> 0 Then
            sr = List1.Items(count - 1)
            nn = InStr(sr, "$")
            If nn = 0 Then nn = InStr(sr, "!") + 3
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        LocateItem()
    End Sub

    Private Sub XH_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles XH.KeyDown
        Try
            ' Enter in XH runs the same lookup as Button2.
            If e.KeyCode = Keys.Return Then
                LocateItem()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub List1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles List1.MouseMove
        Try
            Dim i As Integer
            Dim 数据 As String
            i = List1.IndexFromPoint(e.Location)
            ' A pointer left of x = 12 or away from any item clears the tooltip instead of showing
            ' details.
            If e.X < 12 OrElse i < 0 OrElse i >= List1.Items.Count Then
                ToolTip1.SetToolTip(List1, "") : Exit Sub
            End If
            数据 = "所在行列：" & List1.Items(i).ToString & "   内容为：" & GetContentText(selectedItems(i)) & "" & GetContentDetail(selectedItems(i))
            ' Setting the same text again would restart the tooltip on every mouse move, so it is
            ' only replaced when the text changes.
            If ToolTip1.GetToolTip(List1) = 数据 Then Exit Sub
            ToolTip1.RemoveAll()
            ToolTip1.SetToolTip(List1, 数据)
        Catch err As Exception
        End Try
    End Sub
End Class
