Imports Microsoft.Office.Tools.Ribbon

Public Class GNQ

    Private Sub TaskPaneToggle_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles TaskPaneToggle.Click
        TaskPane.Visible = TaskPaneToggle.Checked
    End Sub

    ' buttons of issue 4

    ' buttons of issue 5

    ' buttons of issue 6

    ' buttons of issue 7

    ' buttons of issue 8

    ' buttons of issue 9
    Private Sub JMJMButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles JMJMButton.Click
        Call New JMJM().Show()
    End Sub
    Private Sub WJHB1Button_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles WJHB1Button.Click
        SelectFiles(False, False, False, "", "")
        If TypeOf FileNames Is Boolean Then Exit Sub
        WJHB1.Xxx.T16 = FileNames
        Call New WJHB1().ShowDialog()
    End Sub
    Private Sub WJMLButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles WJMLButton.Click
        Call New WJML().Show()
    End Sub
    Private Sub PLZHWJBBButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLZHWJBBButton.Click
        Call New PLZHWJBB().Show()
    End Sub
    Private Sub PLXGWJMButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLXGWJMButton.Click
        Call New PLXGWJM().Show()
    End Sub

    ' buttons of issue 10

    ' buttons of issue 11

    ' buttons of issue 12
    Private Sub FLXSButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles FLXSButton.Click
        Call New FLXS().Show()
    End Sub
    Private Sub SJZHButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles SJZHButton.Click
        Call New SJZH().Show()
    End Sub
    Private Sub SSWRButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles SSWRButton.Click
        Call New SSWR().Show()
    End Sub
    Private Sub QNYCXJButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles QNYCXJButton.Click
        Call New QNYCXJ().Show()
    End Sub
    Private Sub FJQHButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles FJQHButton.Click
        Call New FJQH().Show()
    End Sub
    Private Sub GSJSButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles GSJSButton.Click
        Call New GSJS().Show()
    End Sub

    ' buttons of issue 13

    ' buttons of issue 14

    ' buttons of issue 15

    ' buttons of issue 16

    ' buttons of issue 17

    ' buttons of issue 18
    Private Sub PTMailButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PTMailButton.Click
        Call New PTMail().Show()
    End Sub
    Private Sub SJRGLButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles SJRGLButton.Click
        Call New SJRGL().Show()
    End Sub
    Private Sub ZHWYDZDButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles ZHWYDZDButton.Click
        Call New ZHWYDZD().Show()
    End Sub

End Class
