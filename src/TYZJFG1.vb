Public Class TYZJFG1

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf TYZJFG1_Load
        AddHandler Command2.Click, AddressOf Command2_Click
    End Sub

    ''' <summary>
    ''' Only Checked and Unchecked act, so an indeterminate state leaves the title group as it was.
    ''' </summary>
    Private Sub SZZT_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SZZT.CheckStateChanged
        Select Case SZZT.CheckState
            Case Windows.Forms.CheckState.Checked
                Frame1.Visible = True
                SZZT.Text = "设置标题"
            Case Windows.Forms.CheckState.Unchecked
                Frame1.Visible = False
                SZZT.Text = "设置标题"
        End Select
    End Sub
    ''' <summary>
    ''' Wired to BK, not WKJC: unchecking save-before-print hides both its sub-options; an
    ''' indeterminate state changes nothing.
    ''' </summary>
    Private Sub WKJC_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BK.CheckStateChanged
        Select Case BK.CheckState
            Case Windows.Forms.CheckState.Checked
                XXNK.Visible = True
                WKJC.Visible = True
            Case Windows.Forms.CheckState.Unchecked
                XXNK.Visible = False
                WKJC.Visible = False
        End Select
    End Sub
    Private Sub 关闭(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub
End Class
