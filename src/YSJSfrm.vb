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
End Class
