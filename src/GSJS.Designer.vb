Partial Class GSJS
	Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.TabControl1 = New TabControl With {.Name = "TabControl1", .Location = New Point(6, 6), .Size = New Size(548, 404)}
        ' 2019: cumulative withholding
        Me.TabPage0 = New TabPage With {.Name = "TabPage0", .Text = "2019年累计预扣"}
        Me.GroupBox7 = New GroupBox With {.Name = "GroupBox7", .Text = "单项计算", .Location = New Point(6, 6), .Size = New Size(528, 142)}
        Me.NOption1 = New RadioButton With {.Name = "NOption1", .Text = "计算个税", .Location = New Point(12, 18), .AutoSize = True, .Checked = True}
        Me.NOption2 = New RadioButton With {.Name = "NOption2", .Text = "税后反算", .Location = New Point(120, 18), .AutoSize = True}
        Me.NLabel1 = New Label With {.Name = "NLabel1", .Text = "累计收入", .Location = New Point(12, 50), .AutoSize = True}
        Me.NText1 = New TextBox With {.Name = "NText1", .Location = New Point(100, 47), .Width = 110}
        Me.NLabel4 = New Label With {.Name = "NLabel4", .Text = "每月扣除", .Location = New Point(270, 50), .AutoSize = True}
        Me.NText3 = New TextBox With {.Name = "NText3", .Location = New Point(360, 47), .Width = 110}
        Me.Label32 = New Label With {.Name = "Label32", .Text = "反算扣除", .Location = New Point(12, 80), .AutoSize = True}
        Me.NJS = New TextBox With {.Name = "NJS", .Location = New Point(100, 77), .Width = 110}
        Me.Label39 = New Label With {.Name = "Label39", .Text = "月份数", .Location = New Point(270, 80), .AutoSize = True}
        Me.comYF = New ComboBox With {.Name = "comYF", .Location = New Point(360, 77), .Width = 110, .DropDownStyle = ComboBoxStyle.DropDownList}
        Me.comYF.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.comYF.SelectedIndex = 0
        Me.NLabel49 = New Label With {.Name = "NLabel49", .Text = "已预缴税额", .Location = New Point(12, 110), .AutoSize = True}
        Me.Nyjgs = New TextBox With {.Name = "Nyjgs", .Location = New Point(100, 107), .Width = 110}
        Me.CalBtn = New Button With {.Name = "CalBtn", .Text = "计算", .Location = New Point(440, 105), .Size = New Size(75, 25)}
        Me.GroupBox7.Controls.AddRange(New Control() {Me.NOption1, Me.NOption2, Me.NLabel1, Me.NText1, Me.NLabel4, Me.NText3, Me.Label32, Me.NJS, Me.Label39, Me.comYF, Me.NLabel49, Me.Nyjgs, Me.CalBtn})
        Me.GroupBox8 = New GroupBox With {.Name = "GroupBox8", .Text = "结果", .Location = New Point(6, 152), .Size = New Size(528, 112)}
        Me.NLabel5 = New Label With {.Name = "NLabel5", .Text = "应纳税额", .Location = New Point(12, 22), .AutoSize = True}
        Me.NText4 = New TextBox With {.Name = "NText4", .Location = New Point(100, 19), .Width = 110, .ReadOnly = True}
        Me.NLabel6 = New Label With {.Name = "NLabel6", .Text = "税率", .Location = New Point(270, 22), .AutoSize = True}
        Me.NText5 = New TextBox With {.Name = "NText5", .Location = New Point(360, 19), .Width = 110, .ReadOnly = True}
        Me.NLabel7 = New Label With {.Name = "NLabel7", .Text = "应补(退)税额", .Location = New Point(12, 52), .AutoSize = True}
        Me.NText7 = New TextBox With {.Name = "NText7", .Location = New Point(100, 49), .Width = 110, .ReadOnly = True}
        Me.Label33 = New Label With {.Name = "Label33", .Text = "速算扣除数", .Location = New Point(270, 52), .AutoSize = True}
        Me.NText6 = New TextBox With {.Name = "NText6", .Location = New Point(360, 49), .Width = 110, .ReadOnly = True}
        Me.Label38 = New Label With {.Name = "Label38", .Text = "备注", .Location = New Point(12, 82), .AutoSize = True}
        Me.NText2 = New TextBox With {.Name = "NText2", .Location = New Point(100, 79), .Width = 110}
        Me.Label54 = New Label With {.Name = "Label54", .Text = "标记", .Location = New Point(270, 82), .AutoSize = True}
        Me.NText8 = New TextBox With {.Name = "NText8", .Location = New Point(360, 79), .Width = 110}
        Me.GroupBox8.Controls.AddRange(New Control() {Me.NLabel5, Me.NText4, Me.NLabel6, Me.NText5, Me.NLabel7, Me.NText7, Me.Label33, Me.NText6, Me.Label38, Me.NText2, Me.Label54, Me.NText8})
        Me.GroupBox10 = New GroupBox With {.Name = "GroupBox10", .Text = "计算选中单元格", .Location = New Point(6, 268), .Size = New Size(528, 56)}
        Me.TF列选择 = New RadioButton With {.Name = "TF列选择", .Text = "计算个税", .Location = New Point(12, 22), .AutoSize = True, .Checked = True}
        Me.TF列选择2 = New RadioButton With {.Name = "TF列选择2", .Text = "税后反算", .Location = New Point(120, 22), .AutoSize = True}
        Me.Label48 = New Label With {.Name = "Label48", .Text = "每月扣除", .Location = New Point(232, 25), .AutoSize = True}
        Me.TextBox2 = New TextBox With {.Name = "TextBox2", .Location = New Point(290, 22), .Width = 90}
        Me.TXBJS_GX = New Button With {.Name = "TXBJS_GX", .Text = "计算", .Location = New Point(440, 20), .Size = New Size(75, 25)}
        Me.GroupBox10.Controls.AddRange(New Control() {Me.TF列选择, Me.TF列选择2, Me.Label48, Me.TextBox2, Me.TXBJS_GX})
        Me.TabPage0.Controls.AddRange(New Control() {Me.GroupBox7, Me.GroupBox8, Me.GroupBox10})
        ' October 2018 brackets
        Me.TabPage1 = New TabPage With {.Name = "TabPage1", .Text = "2018年10月后"}
        Me.GroupBox2 = New GroupBox With {.Name = "GroupBox2", .Text = "单项计算", .Location = New Point(6, 6), .Size = New Size(528, 142)}
        Me.Option1 = New RadioButton With {.Name = "Option1", .Text = "工资薪金", .Location = New Point(12, 18), .AutoSize = True, .Checked = True}
        Me.Option2 = New RadioButton With {.Name = "Option2", .Text = "年终奖", .Location = New Point(120, 18), .AutoSize = True}
        Me.Option3 = New RadioButton With {.Name = "Option3", .Text = "税后反算", .Location = New Point(228, 18), .AutoSize = True}
        Me.Label1 = New Label With {.Name = "Label1", .Text = "收入", .Location = New Point(12, 50), .AutoSize = True}
        Me.Text1 = New TextBox With {.Name = "Text1", .Location = New Point(100, 47), .Width = 110}
        Me.Label2 = New Label With {.Name = "Label2", .Text = "扣除额", .Location = New Point(270, 50), .AutoSize = True}
        Me.JS = New TextBox With {.Name = "JS", .Location = New Point(360, 47), .Width = 110}
        Me.Label5 = New Label With {.Name = "Label5", .Text = "年终奖扣除", .Location = New Point(12, 80), .AutoSize = True}
        Me.Text4 = New TextBox With {.Name = "Text4", .Location = New Point(100, 77), .Width = 110}
        Me.Button1 = New Button With {.Name = "Button1", .Text = "计算", .Location = New Point(330, 105), .Size = New Size(75, 25)}
        Me.Button8 = New Button With {.Name = "Button8", .Text = "计算选中单元格", .Location = New Point(410, 105), .Size = New Size(110, 25)}
        Me.GroupBox2.Controls.AddRange(New Control() {Me.Option1, Me.Option2, Me.Option3, Me.Label1, Me.Text1, Me.Label2, Me.JS, Me.Label5, Me.Text4, Me.Button1, Me.Button8})
        Me.GroupBox4 = New GroupBox With {.Name = "GroupBox4", .Text = "结果", .Location = New Point(6, 152), .Size = New Size(528, 82)}
        Me.Label6 = New Label With {.Name = "Label6", .Text = "个税", .Location = New Point(12, 22), .AutoSize = True}
        Me.Text2 = New TextBox With {.Name = "Text2", .Location = New Point(100, 19), .Width = 110, .ReadOnly = True}
        Me.Label4 = New Label With {.Name = "Label4", .Text = "税率", .Location = New Point(270, 22), .AutoSize = True}
        Me.Text3 = New TextBox With {.Name = "Text3", .Location = New Point(360, 19), .Width = 110}
        Me.Label3 = New Label With {.Name = "Label3", .Text = "速算扣除数", .Location = New Point(12, 52), .AutoSize = True}
        Me.Text5 = New TextBox With {.Name = "Text5", .Location = New Point(100, 49), .Width = 110, .ReadOnly = True}
        Me.GroupBox4.Controls.AddRange(New Control() {Me.Label6, Me.Text2, Me.Label4, Me.Text3, Me.Label3, Me.Text5})
        Me.Button3 = New Button With {.Name = "Button3", .Text = "取消置顶", .Location = New Point(6, 242), .Size = New Size(75, 25)}
        Me.Button2 = New Button With {.Name = "Button2", .Text = "关闭", .Location = New Point(459, 242), .Size = New Size(75, 25)}
        Me.TabPage1.Controls.AddRange(New Control() {Me.GroupBox2, Me.GroupBox4, Me.Button3, Me.Button2})
        ' brackets before October 2018
        Me.TabPage2 = New TabPage With {.Name = "TabPage2", .Text = "2018年10月前"}
        Me.GroupBox1 = New GroupBox With {.Name = "GroupBox1", .Text = "单项计算", .Location = New Point(6, 6), .Size = New Size(528, 142)}
        Me.NewOption1 = New RadioButton With {.Name = "NewOption1", .Text = "工资薪金", .Location = New Point(12, 18), .AutoSize = True, .Checked = True}
        Me.NewOption2 = New RadioButton With {.Name = "NewOption2", .Text = "年终奖", .Location = New Point(120, 18), .AutoSize = True}
        Me.NewOption3 = New RadioButton With {.Name = "NewOption3", .Text = "税后反算", .Location = New Point(228, 18), .AutoSize = True}
        Me.newLabel1 = New Label With {.Name = "newLabel1", .Text = "收入", .Location = New Point(12, 50), .AutoSize = True}
        Me.NewTextBox1 = New TextBox With {.Name = "NewTextBox1", .Location = New Point(100, 47), .Width = 110}
        Me.NewLabel2 = New Label With {.Name = "NewLabel2", .Text = "起征点", .Location = New Point(270, 50), .AutoSize = True}
        Me.NewJS = New TextBox With {.Name = "NewJS", .Location = New Point(360, 47), .Width = 110}
        Me.NewLabel3 = New Label With {.Name = "NewLabel3", .Text = "扣除额", .Location = New Point(12, 80), .AutoSize = True}
        Me.NewTextBox2 = New TextBox With {.Name = "NewTextBox2", .Location = New Point(100, 77), .Width = 110}
        Me.NewButton1 = New Button With {.Name = "NewButton1", .Text = "计算", .Location = New Point(440, 105), .Size = New Size(75, 25)}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.NewOption1, Me.NewOption2, Me.NewOption3, Me.newLabel1, Me.NewTextBox1, Me.NewLabel2, Me.NewJS, Me.NewLabel3, Me.NewTextBox2, Me.NewButton1})
        Me.GroupBox3 = New GroupBox With {.Name = "GroupBox3", .Text = "结果", .Location = New Point(6, 152), .Size = New Size(528, 112)}
        Me.NewLabel6 = New Label With {.Name = "NewLabel6", .Text = "个税", .Location = New Point(12, 22), .AutoSize = True}
        Me.NewTextBox10 = New TextBox With {.Name = "NewTextBox10", .Location = New Point(100, 19), .Width = 110, .ReadOnly = True}
        Me.NewLabel4 = New Label With {.Name = "NewLabel4", .Text = "税率", .Location = New Point(12, 52), .AutoSize = True}
        Me.NewText3 = New TextBox With {.Name = "NewText3", .Location = New Point(100, 49), .Width = 110, .ReadOnly = True}
        Me.NewTextBox11 = New TextBox With {.Name = "NewTextBox11", .Location = New Point(230, 49), .Width = 110, .ReadOnly = True}
        Me.NewLabel5 = New Label With {.Name = "NewLabel5", .Text = "速算扣除数", .Location = New Point(12, 82), .AutoSize = True}
        Me.NewTextBox12 = New TextBox With {.Name = "NewTextBox12", .Location = New Point(100, 79), .Width = 110, .ReadOnly = True}
        Me.NewText4 = New TextBox With {.Name = "NewText4", .Location = New Point(230, 79), .Width = 110, .ReadOnly = True}
        Me.GroupBox3.Controls.AddRange(New Control() {Me.NewLabel6, Me.NewTextBox10, Me.NewLabel4, Me.NewText3, Me.NewTextBox11, Me.NewLabel5, Me.NewTextBox12, Me.NewText4})
        Me.Frame4 = New GroupBox With {.Name = "Frame4", .Text = "计算选中单元格", .Location = New Point(6, 268), .Size = New Size(528, 56)}
        Me.RadioButton1 = New RadioButton With {.Name = "RadioButton1", .Text = "工资薪金", .Location = New Point(12, 22), .Width = 85, .Checked = True}
        Me.RadioButton2 = New RadioButton With {.Name = "RadioButton2", .Text = "年终奖", .Location = New Point(108, 22), .Width = 85}
        Me.RadioButton3 = New RadioButton With {.Name = "RadioButton3", .Text = "税后反算", .Location = New Point(196, 22), .Width = 80}
        Me.Label28 = New Label With {.Name = "Label28", .Text = "起征点", .Location = New Point(282, 25), .AutoSize = True}
        Me.TextBox1 = New TextBox With {.Name = "TextBox1", .Location = New Point(335, 22), .Width = 90}
        Me.NewButton3 = New Button With {.Name = "NewButton3", .Text = "计算", .Location = New Point(440, 20), .Size = New Size(75, 25)}
        Me.Frame4.Controls.AddRange(New Control() {Me.RadioButton1, Me.RadioButton2, Me.RadioButton3, Me.Label28, Me.TextBox1, Me.NewButton3})
        Me.Button6 = New Button With {.Name = "Button6", .Text = "关闭", .Location = New Point(459, 330), .Size = New Size(75, 25)}
        Me.TabPage2.Controls.AddRange(New Control() {Me.GroupBox1, Me.GroupBox3, Me.Frame4, Me.Button6})
        ' one-off annual bonus
        Me.TabPage3 = New TabPage With {.Name = "TabPage3", .Text = "全年一次性奖金"}
        Me.GroupBox12 = New GroupBox With {.Name = "GroupBox12", .Text = "单项计算", .Location = New Point(6, 6), .Size = New Size(528, 116)}
        Me.Label50 = New Label With {.Name = "Label50", .Text = "全年一次性奖金", .Location = New Point(12, 24), .AutoSize = True}
        Me.QNtext1 = New TextBox With {.Name = "QNtext1", .Location = New Point(120, 21), .Width = 110}
        Me.TXBJS_SJ1_GX = New Button With {.Name = "TXBJS_SJ1_GX", .Text = "计算", .Location = New Point(440, 19), .Size = New Size(75, 25)}
        Me.Label51 = New Label With {.Name = "Label51", .Text = "应纳税额", .Location = New Point(12, 56), .AutoSize = True}
        Me.QNText2 = New TextBox With {.Name = "QNText2", .Location = New Point(120, 53), .Width = 110, .ReadOnly = True}
        Me.Label52 = New Label With {.Name = "Label52", .Text = "税率", .Location = New Point(270, 56), .AutoSize = True}
        Me.QNText3 = New TextBox With {.Name = "QNText3", .Location = New Point(360, 53), .Width = 110, .ReadOnly = True}
        Me.Label53 = New Label With {.Name = "Label53", .Text = "速算扣除数", .Location = New Point(12, 86), .AutoSize = True}
        Me.QNText4 = New TextBox With {.Name = "QNText4", .Location = New Point(120, 83), .Width = 110, .ReadOnly = True}
        Me.GroupBox12.Controls.AddRange(New Control() {Me.Label50, Me.QNtext1, Me.TXBJS_SJ1_GX, Me.Label51, Me.QNText2, Me.Label52, Me.QNText3, Me.Label53, Me.QNText4})
        Me.GroupBox9 = New GroupBox With {.Name = "GroupBox9", .Text = "计算选中单元格", .Location = New Point(6, 126), .Size = New Size(528, 56)}
        Me.Label40 = New Label With {.Name = "Label40", .Text = "选中奖金所在单元格，结果写入右侧单元格", .Location = New Point(12, 25), .AutoSize = True}
        Me.BTN32 = New Button With {.Name = "BTN32", .Text = "计算", .Location = New Point(440, 20), .Size = New Size(75, 25)}
        Me.GroupBox9.Controls.AddRange(New Control() {Me.Label40, Me.BTN32})
        Me.Button5 = New Button With {.Name = "Button5", .Text = "年终奖与工资测算", .Location = New Point(6, 192), .Size = New Size(130, 25)}
        Me.LinkLabel5 = New LinkLabel With {.Name = "LinkLabel5", .Text = "说明", .Location = New Point(150, 197), .AutoSize = True}
        Me.CloseForm = New Button With {.Name = "CloseForm", .Text = "关闭", .Location = New Point(459, 192), .Size = New Size(75, 25)}
        Me.TabPage3.Controls.AddRange(New Control() {Me.GroupBox12, Me.GroupBox9, Me.Button5, Me.LinkLabel5, Me.CloseForm})
        Me.TabControl1.TabPages.AddRange(New TabPage() {Me.TabPage0, Me.TabPage1, Me.TabPage2, Me.TabPage3})
        ' shown and hidden by RadioButton1_Click; not placed
        Me.ncozfkfs = New Label With {.Name = "ncozfkfs"}
        Me.NewButton4 = New Button With {.Name = "NewButton4"}
        Me.BTN1 = New Button With {.Name = "BTN1"}
        Me.Button9 = New Button With {.Name = "Button9", .Text = "复制为图片", .Location = New Point(6, 414), .Size = New Size(90, 25)}
        Me.Button4 = New LinkLabel With {.Name = "Button4", .Text = "说明", .Location = New Point(110, 419), .AutoSize = True}
        Me.Controls.AddRange(New Control() {Me.TabControl1, Me.Button9, Me.Button4})
        Me.ClientSize = New Size(560, 446)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GSJS"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "个税计算"
    End Sub

    Friend WithEvents Text5 As System.Windows.Forms.TextBox
    Friend WithEvents NewTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NewTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents NewTextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents NewTextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents NewTextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents NOption2 As System.Windows.Forms.RadioButton
    Friend WithEvents NText5 As System.Windows.Forms.TextBox
    Friend WithEvents NText6 As System.Windows.Forms.TextBox
    Friend WithEvents NText8 As System.Windows.Forms.TextBox
    Friend WithEvents TF列选择 As System.Windows.Forms.RadioButton
    Friend WithEvents TF列选择2 As System.Windows.Forms.RadioButton
    Friend WithEvents ncozfkfs As System.Windows.Forms.Label
    Friend WithEvents NewButton4 As System.Windows.Forms.Button
    Friend WithEvents BTN1 As System.Windows.Forms.Button
    Friend WithEvents CalBtn As System.Windows.Forms.Button
    Friend WithEvents TXBJS_GX As System.Windows.Forms.Button
    Friend WithEvents TXBJS_SJ1_GX As System.Windows.Forms.Button
    Friend WithEvents BTN32 As System.Windows.Forms.Button
    Friend WithEvents CloseForm As System.Windows.Forms.Button
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NewText1 As System.Windows.Forms.TextBox
    Friend WithEvents newLabel1 As System.Windows.Forms.Label
    Friend WithEvents NewOption3 As System.Windows.Forms.RadioButton
    Friend WithEvents NewOption2 As System.Windows.Forms.RadioButton
    Friend WithEvents NewOption1 As System.Windows.Forms.RadioButton
    Friend WithEvents NewButton1 As System.Windows.Forms.Button
    Friend WithEvents NewLabel3 As System.Windows.Forms.Label
    Friend WithEvents NewJS As System.Windows.Forms.TextBox
    Friend WithEvents NewLabel2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NewText4 As System.Windows.Forms.TextBox
    Friend WithEvents NewLabel5 As System.Windows.Forms.Label
    Friend WithEvents NewText3 As System.Windows.Forms.TextBox
    Friend WithEvents NewLabel4 As System.Windows.Forms.Label
    Friend WithEvents NewText2 As System.Windows.Forms.TextBox
    Friend WithEvents NewLabel6 As System.Windows.Forms.Label
    Friend WithEvents NewButton2 As System.Windows.Forms.Button
    Friend WithEvents NewButton3 As System.Windows.Forms.Button
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
End Class
