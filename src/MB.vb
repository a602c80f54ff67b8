Partial Public Class MB
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ' Command2 has no Handles clause, so its click is wired here.
        AddHandler Command2.Click, AddressOf Command2_Click
    End Sub

    ''' <summary>
    ''' Opens the chosen example as a new workbook. No code in the add-in builds any of the ten examples (nothing
    ''' stands behind 批量生成Word文档 … 固定资产累计折旧核对), so the new workbook holds only a sheet named after the choice.
    ''' </summary>
    Private Sub Command2_Click(sender As Object, e As EventArgs)
        Dim choice = Frame1.Controls.OfType(Of RadioButton)().First(Function(r) r.Checked)
        ExcelApp.Workbooks.Add()
        ExcelApp.ActiveSheet.Name = choice.Name
        Me.Close()
    End Sub

    Private Sub Command1_Click(sender As Object, e As EventArgs) Handles Command1.Click
        Me.Close()
    End Sub

    Private Sub 自动批量填表_CheckedChanged(sender As Object, e As EventArgs) Handles 自动批量填表.CheckedChanged
        GroupBox1.Enabled = 自动批量填表.Checked
    End Sub

    Private Sub RadioButton1_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click, RadioButton2.Click
        ' Picking either sub-mode also selects batch form filling, which re-enables GroupBox1.
        If RadioButton1.Checked Or RadioButton2.Checked Then 自动批量填表.Checked = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ShowHelp(Me)
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Ticking CheckBox1 switches the choice to batch Word documents.
        If CheckBox1.Checked Then 批量生成Word文档.Checked = True
    End Sub
End Class
