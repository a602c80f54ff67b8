Imports Microsoft.Office.Tools.Ribbon

Public Class GNQ

    Private Sub TaskPaneToggle_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles TaskPaneToggle.Click
        TaskPane.Visible = TaskPaneToggle.Checked
    End Sub

    ' buttons of issue 4
    ''' <summary>The VSTO runtime runs custom task panes (ZHSZ enables its task-pane button by it).</summary>
    Friend IsNewVSTO As Boolean = True

    Private Sub ZHSZbutton_Click(sender As Object, e As RibbonControlEventArgs) Handles ZHSZbutton.Click
        Dim f As New ZHSZ
        f.Instance(Me)
        f.Show()
    End Sub

    Private Sub HBDbutton_Click(sender As Object, e As RibbonControlEventArgs) Handles HBDbutton.Click
        Dim f As New HBD
        f.Show()
    End Sub

    Private Sub Crjghbutton_Click(sender As Object, e As RibbonControlEventArgs) Handles Crjghbutton.Click
        Dim f As New Crjgh
        f.Show()
    End Sub

    Private Sub RibbonIcobutton_Click(sender As Object, e As RibbonControlEventArgs) Handles RibbonIcobutton.Click
        Dim f As New RibbonIco
        f.Show()
    End Sub

    Private Sub PXbutton_Click(sender As Object, e As RibbonControlEventArgs) Handles PXbutton.Click
        Dim f As New PX
        f.Show()
    End Sub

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

    ' buttons of issue 18

End Class
