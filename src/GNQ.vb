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
    Private Sub TYRQButton_Click(sender As Object, e As RibbonControlEventArgs) Handles TYRQButton.Click
        Dim f As New TYRQ
        f.Show()
    End Sub

    Private Sub DWDTHButton_Click(sender As Object, e As RibbonControlEventArgs) Handles DWDTHButton.Click
        Dim f As New DWDTH
        f.Show()
    End Sub

    Private Sub RegExTestButton_Click(sender As Object, e As RibbonControlEventArgs) Handles RegExTestButton.Click
        Dim f As New RegExTest
        f.Tag = 规则.RedBold(263906)
        f.Show()
    End Sub

    Private Sub APZSXButton_Click(sender As Object, e As RibbonControlEventArgs) Handles APZSXButton.Click
        Dim f As New APZSX
        f.Show()
    End Sub

    Private Sub CXHBDYGButton_Click(sender As Object, e As RibbonControlEventArgs) Handles CXHBDYGButton.Click
        Dim f As New CXHBDYG
        f.Show()
    End Sub

    Private Sub ZDCSButton_Click(sender As Object, e As RibbonControlEventArgs) Handles ZDCSButton.Click
        Dim f As New ZDCS
        f.Show()
    End Sub

    ' buttons of issue 14

    ' buttons of issue 15

    ' buttons of issue 16

    ' buttons of issue 17

    ' buttons of issue 18

End Class
