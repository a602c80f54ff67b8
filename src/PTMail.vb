Partial Public Class PTMail
    Public Sub New()
        InitializeComponent()
        ' These events are wired here rather than with Handles; adding Handles to these methods as
        ' well would run each one twice per event.
        AddHandler MyBase.Load, AddressOf PTMail_Load
        AddHandler Command6.Click, AddressOf Command6_Click
        AddHandler Command5.Click, AddressOf Command5_Click
        AddHandler Command4.Click, AddressOf Command4_Click
        AddHandler Command1.Click, AddressOf Command1_Click
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Close()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        ' Show is modeless, so this form stays usable while the settings window is open.
        Call New MailSetup().Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        drabebex.取消(Me)
    End Sub

    Private Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
