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

    ' buttons of issue 10

    ' buttons of issue 11

    ' buttons of issue 12

    ' buttons of issue 13

    ' buttons of issue 14

    ' buttons of issue 15

    ' buttons of issue 16

    ' buttons of issue 17
    Private Sub XZDYGButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles XZDYGButton.Click
        CurrentXzdyg = New XZDYG
        CurrentXzdyg.Show()
    End Sub
    Private Sub PLGZBMCButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLGZBMCButton.Click
        Dim frm As New PLGZBMC
        frm.Show()
    End Sub
    Private Sub FGBGButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles FGBGButton.Click
        Dim frm As New FGBG
        frm.Show()
    End Sub
    Private Sub HBDYGButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles HBDYGButton.Click
        Dim frm As New HBDYG
        frm.Show()
    End Sub
    Private Sub XZFJButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles XZFJButton.Click
        Dim frm As New XZFJ
        frm.Show()
    End Sub

    ' buttons of issue 18

End Class
