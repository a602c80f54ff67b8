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
    Private Sub WJHBButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles WJHBButton.Click
        Dim frm As New WJHB
        frm.Show()
    End Sub

    Private Sub PLQCBHSTButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLQCBHSTButton.Click
        Dim frm As New PLQCBHST
        frm.Show()
    End Sub

    Private Sub SJSJButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles SJSJButton.Click
        Dim frm As New SJSJ
        frm.Show()
    End Sub

    Private Sub BGBJButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles BGBJButton.Click
        Dim frm As New BGBJ
        frm.Show()
    End Sub

    Private Sub BGHBButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles BGHBButton.Click
        Dim frm As New BGHB
        frm.Show()
    End Sub

    Private Sub FLHZ_SJLYButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles FLHZ_SJLYButton.Click
        Dim frm As New FLHZ_SJLY
        frm.Show()
    End Sub

    Private Sub DBHZButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles DBHZButton.Click
        Dim frm As New DBHZ
        frm.Show()
    End Sub

    ' buttons of issue 11

    ' buttons of issue 12

    ' buttons of issue 13

    ' buttons of issue 14

    ' buttons of issue 15

    ' buttons of issue 16

    ' buttons of issue 17

    ' buttons of issue 18

End Class
