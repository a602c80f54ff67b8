Partial Public Class DDBT_1
    Dim Msg As Integer

    Public Structure RV
        Public Column As Integer
        Public Value As Object
    End Structure

    Public Sub New()
        InitializeComponent()
        ' Wired here because InitializeComponent must create the controls first; also adding
        ' Handles to these methods would run each one twice.
        AddHandler Load, AddressOf DDBT_1_Load
        AddHandler Command1.Click, AddressOf Command1_Click
        AddHandler B1.TextChanged, AddressOf B1_TextChanged
        AddHandler B2.TextChanged, AddressOf B2_TextChanged
        AddHandler T1.TextChanged, AddressOf T1_TextChanged
        AddHandler T2.TextChanged, AddressOf T2_TextChanged
        AddHandler Command3.Click, AddressOf Command3_Click
    End Sub

    Private Sub Check1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check1.CheckStateChanged
        ' 0 is Unchecked. Indeterminate matches neither test and leaves the caption unchanged.
        If Check1.CheckState = 0 Then
            Command1.Text = "平方处理"
        End If
        If Check1.CheckState = CheckState.Checked Then
            Command1.Text = ""
        End If
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Ts1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Ts1.Scroll
        ' sender.Value is late-bound and needs Option Strict Off. With LargeChange 1, scrolling
        ' reaches the full Maximum: 32767 − 1 + 1 = 32767.
        T1.Text = CStr(sender.Value)
    End Sub

    Private Sub Ts2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Ts2.Scroll
        T2.Text = CStr(sender.Value)
    End Sub

    Private Sub Bs1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Bs1.Scroll
        B1.Text = CStr(sender.Value)
    End Sub

    Private Sub Bs2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Bs2.Scroll
        B2.Text = CStr(sender.Value)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Dispose()
    End Sub
End Class
