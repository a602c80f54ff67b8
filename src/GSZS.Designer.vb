Partial Class GSZS
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.QD = New System.Windows.Forms.Button()
        Me.TC = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.日期 = New System.Windows.Forms.TabPage()
        Me.转换不规范的日期字符串 = New System.Windows.Forms.LinkLabel()
        Me.计算某日期到月底的天数 = New System.Windows.Forms.LinkLabel()
        Me.计算两个日期相差天数 = New System.Windows.Forms.LinkLabel()
        Me.日期所属季度 = New System.Windows.Forms.LinkLabel()
        Me.字符 = New System.Windows.Forms.TabPage()
        Me.根据固定间隔符统计数量 = New System.Windows.Forms.LinkLabel()
        Me.从文本中逐个挑出数 = New System.Windows.Forms.LinkLabel()
        Me.根据固定间隔符取字符串 = New System.Windows.Forms.LinkLabel()
        Me.查找 = New System.Windows.Forms.TabPage()
        Me.单行转多行 = New System.Windows.Forms.LinkLabel()
        Me.根据名称匹配图片 = New System.Windows.Forms.LinkLabel()
        Me.合并单元格查询 = New System.Windows.Forms.LinkLabel()
        Me.Vloop逆向查找 = New System.Windows.Forms.LinkLabel()
        Me.跨多个工作表查找和条件求和 = New System.Windows.Forms.LinkLabel()
        Me.查找最后一个非空单元格的值 = New System.Windows.Forms.LinkLabel()
        Me.中国式排名 = New System.Windows.Forms.LinkLabel()
        Me.多列转单列 = New System.Windows.Forms.LinkLabel()
        Me.单列转多列 = New System.Windows.Forms.LinkLabel()
        Me.双条件查找 = New System.Windows.Forms.LinkLabel()
        Me.根据简称查全称 = New System.Windows.Forms.LinkLabel()
        Me.提取唯一值 = New System.Windows.Forms.LinkLabel()
        Me.一对多查询 = New System.Windows.Forms.LinkLabel()
        Me.获取唯一值的个数 = New System.Windows.Forms.LinkLabel()
        Me.财税 = New System.Windows.Forms.TabPage()
        Me.银行卡号校验 = New System.Windows.Forms.LinkLabel()
        Me.个人所得税_2019年新版 = New System.Windows.Forms.LinkLabel()
        Me.个人所得税_2018年10至12月版 = New System.Windows.Forms.LinkLabel()
        Me.合并单元格求和 = New System.Windows.Forms.LinkLabel()
        Me.不足15分钟按15分钟计费 = New System.Windows.Forms.LinkLabel()
        Me.有错误值的数据求和 = New System.Windows.Forms.LinkLabel()
        Me.多列数据条件求和 = New System.Windows.Forms.LinkLabel()
        Me.只对可见值求和 = New System.Windows.Forms.LinkLabel()
        Me.小写金额转大写 = New System.Windows.Forms.LinkLabel()
        Me.个人所得税_2018年10月以前版 = New System.Windows.Forms.LinkLabel()
        Me.其他 = New System.Windows.Forms.TabPage()
        Me.生成下拉菜单 = New System.Windows.Forms.LinkLabel()
        Me.获取当前工作表名称 = New System.Windows.Forms.LinkLabel()
        Me.获取当前工作簿名称 = New System.Windows.Forms.LinkLabel()
        Me.身份证号15位升18位 = New System.Windows.Forms.LinkLabel()
        Me.从身份证提取信息 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BZ = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SL = New System.Windows.Forms.Button()
        Me.DQGN = New System.Windows.Forms.Label()
        Me.Label4x = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.日期.SuspendLayout()
        Me.字符.SuspendLayout()
        Me.查找.SuspendLayout()
        Me.财税.SuspendLayout()
        Me.其他.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 219)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(385, 58)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "选项"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(113, 22)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(88, 19)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "选项2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(243, 22)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(118, 19)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "选项3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.RadioButton3.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(11, 22)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(58, 19)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "选项1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "说明"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(357, 65)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(27, 28)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "按钮"
        Me.ToolTip1.SetToolTip(Me.Button1, "按钮")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(187, 68)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(152, 25)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QD
        '
        Me.QD.Location = New System.Drawing.Point(11, 296)
        Me.QD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.QD.Name = "QD"
        Me.QD.Size = New System.Drawing.Size(83, 36)
        Me.QD.TabIndex = 6
        Me.QD.Text = "确定"
        Me.ToolTip1.SetToolTip(Me.QD, "确定")
        Me.QD.UseVisualStyleBackColor = True
        '
        'TC
        '
        Me.TC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TC.Location = New System.Drawing.Point(301, 296)
        Me.TC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TC.Name = "TC"
        Me.TC.Size = New System.Drawing.Size(83, 36)
        Me.TC.TabIndex = 7
        Me.TC.Text = "退出"
        Me.ToolTip1.SetToolTip(Me.TC, "退出")
        Me.TC.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(357, 101)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 28)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "按钮"
        Me.ToolTip1.SetToolTip(Me.Button2, "按钮")
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(187, 101)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(152, 25)
        Me.TextBox2.TabIndex = 9
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "说明"
        Me.Label2.Visible = False
        '
        'BZ
        '
        Me.BZ.Location = New System.Drawing.Point(108, 296)
        Me.BZ.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BZ.Name = "BZ"
        Me.BZ.Size = New System.Drawing.Size(83, 36)
        Me.BZ.TabIndex = 11
        Me.BZ.Text = "帮助"
        Me.ToolTip1.SetToolTip(Me.BZ, "帮助")
        Me.BZ.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(357, 164)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 29)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = "按钮"
        Me.ToolTip1.SetToolTip(Me.Button4, "按钮")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(213, 164)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(125, 25)
        Me.TextBox4.TabIndex = 13
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 15)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "说明"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.日期)
        Me.TabControl1.Controls.Add(Me.字符)
        Me.TabControl1.Controls.Add(Me.查找)
        Me.TabControl1.Controls.Add(Me.财税)
        Me.TabControl1.Controls.Add(Me.其他)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl1.ItemSize = New System.Drawing.Size(50, 21)
        Me.TabControl1.Location = New System.Drawing.Point(4, 2)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(276, 344)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 15
        '
        '日期
        '
        Me.日期.Controls.Add(Me.转换不规范的日期字符串)
        Me.日期.Controls.Add(Me.计算某日期到月底的天数)
        Me.日期.Controls.Add(Me.计算两个日期相差天数)
        Me.日期.Controls.Add(Me.日期所属季度)
        Me.日期.Location = New System.Drawing.Point(4, 25)
        Me.日期.Margin = New System.Windows.Forms.Padding(4)
        Me.日期.Name = "日期"
        Me.日期.Padding = New System.Windows.Forms.Padding(4)
        Me.日期.Size = New System.Drawing.Size(268, 315)
        Me.日期.TabIndex = 1
        Me.日期.Text = "日期"
        Me.日期.UseVisualStyleBackColor = True
        '
        '转换不规范的日期字符串
        '
        Me.转换不规范的日期字符串.AutoSize = True
        Me.转换不规范的日期字符串.Cursor = System.Windows.Forms.Cursors.Hand
        Me.转换不规范的日期字符串.Location = New System.Drawing.Point(8, 114)
        Me.转换不规范的日期字符串.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.转换不规范的日期字符串.Name = "转换不规范的日期字符串"
        Me.转换不规范的日期字符串.Size = New System.Drawing.Size(172, 15)
        Me.转换不规范的日期字符串.TabIndex = 5
        Me.转换不规范的日期字符串.TabStop = True
        Me.转换不规范的日期字符串.Text = "转换不规范的日期字符串"
        Me.ToolTip1.SetToolTip(Me.转换不规范的日期字符串, "Excel公式")
        '
        '计算某日期到月底的天数
        '
        Me.计算某日期到月底的天数.AutoSize = True
        Me.计算某日期到月底的天数.Cursor = System.Windows.Forms.Cursors.Hand
        Me.计算某日期到月底的天数.Location = New System.Drawing.Point(8, 78)
        Me.计算某日期到月底的天数.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.计算某日期到月底的天数.Name = "计算某日期到月底的天数"
        Me.计算某日期到月底的天数.Size = New System.Drawing.Size(172, 15)
        Me.计算某日期到月底的天数.TabIndex = 4
        Me.计算某日期到月底的天数.TabStop = True
        Me.计算某日期到月底的天数.Text = "计算某日期到月底的天数"
        Me.ToolTip1.SetToolTip(Me.计算某日期到月底的天数, "计算某日期到月底的天数")
        '
        '计算两个日期相差天数
        '
        Me.计算两个日期相差天数.AutoSize = True
        Me.计算两个日期相差天数.Cursor = System.Windows.Forms.Cursors.Hand
        Me.计算两个日期相差天数.Location = New System.Drawing.Point(8, 45)
        Me.计算两个日期相差天数.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.计算两个日期相差天数.Name = "计算两个日期相差天数"
        Me.计算两个日期相差天数.Size = New System.Drawing.Size(157, 15)
        Me.计算两个日期相差天数.TabIndex = 3
        Me.计算两个日期相差天数.TabStop = True
        Me.计算两个日期相差天数.Text = "计算两个日期相差天数"
        Me.ToolTip1.SetToolTip(Me.计算两个日期相差天数, "计算两个日期相差天数")
        '
        '日期所属季度
        '
        Me.日期所属季度.AutoSize = True
        Me.日期所属季度.Cursor = System.Windows.Forms.Cursors.Hand
        Me.日期所属季度.Location = New System.Drawing.Point(8, 16)
        Me.日期所属季度.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.日期所属季度.Name = "日期所属季度"
        Me.日期所属季度.Size = New System.Drawing.Size(97, 15)
        Me.日期所属季度.TabIndex = 2
        Me.日期所属季度.TabStop = True
        Me.日期所属季度.Text = "日期所属季度"
        Me.ToolTip1.SetToolTip(Me.日期所属季度, "日期所属季度")
        '
        '字符
        '
        Me.字符.Controls.Add(Me.根据固定间隔符统计数量)
        Me.字符.Controls.Add(Me.从文本中逐个挑出数)
        Me.字符.Controls.Add(Me.根据固定间隔符取字符串)
        Me.字符.Location = New System.Drawing.Point(4, 25)
        Me.字符.Margin = New System.Windows.Forms.Padding(4)
        Me.字符.Name = "字符"
        Me.字符.Padding = New System.Windows.Forms.Padding(4)
        Me.字符.Size = New System.Drawing.Size(268, 315)
        Me.字符.TabIndex = 0
        Me.字符.Text = "字符"
        Me.字符.UseVisualStyleBackColor = True
        '
        '根据固定间隔符统计数量
        '
        Me.根据固定间隔符统计数量.AutoSize = True
        Me.根据固定间隔符统计数量.Cursor = System.Windows.Forms.Cursors.Hand
        Me.根据固定间隔符统计数量.Location = New System.Drawing.Point(8, 64)
        Me.根据固定间隔符统计数量.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.根据固定间隔符统计数量.Name = "根据固定间隔符统计数量"
        Me.根据固定间隔符统计数量.Size = New System.Drawing.Size(172, 15)
        Me.根据固定间隔符统计数量.TabIndex = 8
        Me.根据固定间隔符统计数量.TabStop = True
        Me.根据固定间隔符统计数量.Text = "根据固定间隔符统计数量"
        Me.ToolTip1.SetToolTip(Me.根据固定间隔符统计数量, "根据固定间隔符统计数量")
        '
        '从文本中逐个挑出数
        '
        Me.从文本中逐个挑出数.AutoSize = True
        Me.从文本中逐个挑出数.Cursor = System.Windows.Forms.Cursors.Hand
        Me.从文本中逐个挑出数.Location = New System.Drawing.Point(8, 114)
        Me.从文本中逐个挑出数.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.从文本中逐个挑出数.Name = "从文本中逐个挑出数"
        Me.从文本中逐个挑出数.Size = New System.Drawing.Size(142, 15)
        Me.从文本中逐个挑出数.TabIndex = 7
        Me.从文本中逐个挑出数.TabStop = True
        Me.从文本中逐个挑出数.Text = "从文本中逐个挑出数"
        Me.ToolTip1.SetToolTip(Me.从文本中逐个挑出数, "Excel公式")
        '
        '根据固定间隔符取字符串
        '
        Me.根据固定间隔符取字符串.AutoSize = True
        Me.根据固定间隔符取字符串.Cursor = System.Windows.Forms.Cursors.Hand
        Me.根据固定间隔符取字符串.Location = New System.Drawing.Point(7, 21)
        Me.根据固定间隔符取字符串.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.根据固定间隔符取字符串.Name = "根据固定间隔符取字符串"
        Me.根据固定间隔符取字符串.Size = New System.Drawing.Size(172, 15)
        Me.根据固定间隔符取字符串.TabIndex = 5
        Me.根据固定间隔符取字符串.TabStop = True
        Me.根据固定间隔符取字符串.Text = "根据固定间隔符取字符串"
        Me.ToolTip1.SetToolTip(Me.根据固定间隔符取字符串, "根据固定间隔符取字符串")
        '
        '查找
        '
        Me.查找.Controls.Add(Me.单行转多行)
        Me.查找.Controls.Add(Me.根据名称匹配图片)
        Me.查找.Controls.Add(Me.合并单元格查询)
        Me.查找.Controls.Add(Me.Vloop逆向查找)
        Me.查找.Controls.Add(Me.跨多个工作表查找和条件求和)
        Me.查找.Controls.Add(Me.查找最后一个非空单元格的值)
        Me.查找.Controls.Add(Me.中国式排名)
        Me.查找.Controls.Add(Me.多列转单列)
        Me.查找.Controls.Add(Me.单列转多列)
        Me.查找.Controls.Add(Me.双条件查找)
        Me.查找.Controls.Add(Me.根据简称查全称)
        Me.查找.Controls.Add(Me.提取唯一值)
        Me.查找.Controls.Add(Me.一对多查询)
        Me.查找.Controls.Add(Me.获取唯一值的个数)
        Me.查找.Location = New System.Drawing.Point(4, 25)
        Me.查找.Margin = New System.Windows.Forms.Padding(4)
        Me.查找.Name = "查找"
        Me.查找.Size = New System.Drawing.Size(268, 315)
        Me.查找.TabIndex = 2
        Me.查找.Text = "查找"
        Me.查找.UseVisualStyleBackColor = True
        '
        '单行转多行
        '
        Me.单行转多行.AutoSize = True
        Me.单行转多行.Cursor = System.Windows.Forms.Cursors.Hand
        Me.单行转多行.Location = New System.Drawing.Point(133, 119)
        Me.单行转多行.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.单行转多行.Name = "单行转多行"
        Me.单行转多行.Size = New System.Drawing.Size(82, 15)
        Me.单行转多行.TabIndex = 19
        Me.单行转多行.TabStop = True
        Me.单行转多行.Text = "单行转多行"
        Me.ToolTip1.SetToolTip(Me.单行转多行, "单行转多行")
        '
        '根据名称匹配图片
        '
        Me.根据名称匹配图片.AutoSize = True
        Me.根据名称匹配图片.Cursor = System.Windows.Forms.Cursors.Hand
        Me.根据名称匹配图片.Location = New System.Drawing.Point(7, 286)
        Me.根据名称匹配图片.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.根据名称匹配图片.Name = "根据名称匹配图片"
        Me.根据名称匹配图片.Size = New System.Drawing.Size(127, 15)
        Me.根据名称匹配图片.TabIndex = 18
        Me.根据名称匹配图片.TabStop = True
        Me.根据名称匹配图片.Text = "根据名称匹配图片"
        Me.ToolTip1.SetToolTip(Me.根据名称匹配图片, "Excel公式")
        '
        '合并单元格查询
        '
        Me.合并单元格查询.AutoSize = True
        Me.合并单元格查询.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合并单元格查询.Location = New System.Drawing.Point(133, 241)
        Me.合并单元格查询.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.合并单元格查询.Name = "合并单元格查询"
        Me.合并单元格查询.Size = New System.Drawing.Size(112, 15)
        Me.合并单元格查询.TabIndex = 17
        Me.合并单元格查询.TabStop = True
        Me.合并单元格查询.Text = "合并单元格查询"
        Me.ToolTip1.SetToolTip(Me.合并单元格查询, "Excel公式")
        '
        'Vloop逆向查找
        '
        Me.Vloop逆向查找.AutoSize = True
        Me.Vloop逆向查找.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Vloop逆向查找.Location = New System.Drawing.Point(7, 241)
        Me.Vloop逆向查找.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Vloop逆向查找.Name = "Vloop逆向查找"
        Me.Vloop逆向查找.Size = New System.Drawing.Size(107, 15)
        Me.Vloop逆向查找.TabIndex = 16
        Me.Vloop逆向查找.TabStop = True
        Me.Vloop逆向查找.Text = "Vloop逆向查找"
        Me.ToolTip1.SetToolTip(Me.Vloop逆向查找, "Excel公式")
        '
        '跨多个工作表查找和条件求和
        '
        Me.跨多个工作表查找和条件求和.AutoSize = True
        Me.跨多个工作表查找和条件求和.Cursor = System.Windows.Forms.Cursors.Hand
        Me.跨多个工作表查找和条件求和.Location = New System.Drawing.Point(7, 209)
        Me.跨多个工作表查找和条件求和.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.跨多个工作表查找和条件求和.Name = "跨多个工作表查找和条件求和"
        Me.跨多个工作表查找和条件求和.Size = New System.Drawing.Size(202, 15)
        Me.跨多个工作表查找和条件求和.TabIndex = 15
        Me.跨多个工作表查找和条件求和.TabStop = True
        Me.跨多个工作表查找和条件求和.Text = "跨多个工作表查找和条件求和"
        Me.ToolTip1.SetToolTip(Me.跨多个工作表查找和条件求和, "Excel公式")
        '
        '查找最后一个非空单元格的值
        '
        Me.查找最后一个非空单元格的值.AutoSize = True
        Me.查找最后一个非空单元格的值.Cursor = System.Windows.Forms.Cursors.Hand
        Me.查找最后一个非空单元格的值.Location = New System.Drawing.Point(7, 179)
        Me.查找最后一个非空单元格的值.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.查找最后一个非空单元格的值.Name = "查找最后一个非空单元格的值"
        Me.查找最后一个非空单元格的值.Size = New System.Drawing.Size(202, 15)
        Me.查找最后一个非空单元格的值.TabIndex = 14
        Me.查找最后一个非空单元格的值.TabStop = True
        Me.查找最后一个非空单元格的值.Text = "查找最后一个非空单元格的值"
        Me.ToolTip1.SetToolTip(Me.查找最后一个非空单元格的值, "Excel公式")
        '
        '中国式排名
        '
        Me.中国式排名.AutoSize = True
        Me.中国式排名.Cursor = System.Windows.Forms.Cursors.Hand
        Me.中国式排名.Location = New System.Drawing.Point(135, 146)
        Me.中国式排名.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.中国式排名.Name = "中国式排名"
        Me.中国式排名.Size = New System.Drawing.Size(82, 15)
        Me.中国式排名.TabIndex = 13
        Me.中国式排名.TabStop = True
        Me.中国式排名.Text = "中国式排名"
        Me.ToolTip1.SetToolTip(Me.中国式排名, "Excel公式")
        '
        '多列转单列
        '
        Me.多列转单列.AutoSize = True
        Me.多列转单列.Cursor = System.Windows.Forms.Cursors.Hand
        Me.多列转单列.Location = New System.Drawing.Point(7, 90)
        Me.多列转单列.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.多列转单列.Name = "多列转单列"
        Me.多列转单列.Size = New System.Drawing.Size(82, 15)
        Me.多列转单列.TabIndex = 12
        Me.多列转单列.TabStop = True
        Me.多列转单列.Text = "多列转单列"
        Me.ToolTip1.SetToolTip(Me.多列转单列, "多列转单列")
        '
        '单列转多列
        '
        Me.单列转多列.AutoSize = True
        Me.单列转多列.Cursor = System.Windows.Forms.Cursors.Hand
        Me.单列转多列.Location = New System.Drawing.Point(7, 120)
        Me.单列转多列.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.单列转多列.Name = "单列转多列"
        Me.单列转多列.Size = New System.Drawing.Size(82, 15)
        Me.单列转多列.TabIndex = 11
        Me.单列转多列.TabStop = True
        Me.单列转多列.Text = "单列转多列"
        Me.ToolTip1.SetToolTip(Me.单列转多列, "单列转多列")
        '
        '双条件查找
        '
        Me.双条件查找.AutoSize = True
        Me.双条件查找.Cursor = System.Windows.Forms.Cursors.Hand
        Me.双条件查找.Location = New System.Drawing.Point(133, 52)
        Me.双条件查找.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.双条件查找.Name = "双条件查找"
        Me.双条件查找.Size = New System.Drawing.Size(82, 15)
        Me.双条件查找.TabIndex = 10
        Me.双条件查找.TabStop = True
        Me.双条件查找.Text = "双条件查找"
        Me.ToolTip1.SetToolTip(Me.双条件查找, "Excel公式")
        '
        '根据简称查全称
        '
        Me.根据简称查全称.AutoSize = True
        Me.根据简称查全称.Cursor = System.Windows.Forms.Cursors.Hand
        Me.根据简称查全称.Location = New System.Drawing.Point(7, 146)
        Me.根据简称查全称.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.根据简称查全称.Name = "根据简称查全称"
        Me.根据简称查全称.Size = New System.Drawing.Size(112, 15)
        Me.根据简称查全称.TabIndex = 9
        Me.根据简称查全称.TabStop = True
        Me.根据简称查全称.Text = "根据简称查全称"
        Me.ToolTip1.SetToolTip(Me.根据简称查全称, "根据简称查全称")
        '
        '提取唯一值
        '
        Me.提取唯一值.AutoSize = True
        Me.提取唯一值.Cursor = System.Windows.Forms.Cursors.Hand
        Me.提取唯一值.Location = New System.Drawing.Point(163, 18)
        Me.提取唯一值.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.提取唯一值.Name = "提取唯一值"
        Me.提取唯一值.Size = New System.Drawing.Size(82, 15)
        Me.提取唯一值.TabIndex = 8
        Me.提取唯一值.TabStop = True
        Me.提取唯一值.Text = "提取唯一值"
        Me.ToolTip1.SetToolTip(Me.提取唯一值, "Excel公式")
        '
        '一对多查询
        '
        Me.一对多查询.AutoSize = True
        Me.一对多查询.Cursor = System.Windows.Forms.Cursors.Hand
        Me.一对多查询.Location = New System.Drawing.Point(7, 52)
        Me.一对多查询.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.一对多查询.Name = "一对多查询"
        Me.一对多查询.Size = New System.Drawing.Size(82, 15)
        Me.一对多查询.TabIndex = 7
        Me.一对多查询.TabStop = True
        Me.一对多查询.Text = "一对多查询"
        Me.ToolTip1.SetToolTip(Me.一对多查询, "Excel公式")
        '
        '获取唯一值的个数
        '
        Me.获取唯一值的个数.AutoSize = True
        Me.获取唯一值的个数.Cursor = System.Windows.Forms.Cursors.Hand
        Me.获取唯一值的个数.Location = New System.Drawing.Point(7, 18)
        Me.获取唯一值的个数.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.获取唯一值的个数.Name = "获取唯一值的个数"
        Me.获取唯一值的个数.Size = New System.Drawing.Size(127, 15)
        Me.获取唯一值的个数.TabIndex = 6
        Me.获取唯一值的个数.TabStop = True
        Me.获取唯一值的个数.Text = "获取唯一值的个数"
        Me.ToolTip1.SetToolTip(Me.获取唯一值的个数, "获取唯一值的个数")
        '
        '财税
        '
        Me.财税.Controls.Add(Me.银行卡号校验)
        Me.财税.Controls.Add(Me.个人所得税_2019年新版)
        Me.财税.Controls.Add(Me.个人所得税_2018年10至12月版)
        Me.财税.Controls.Add(Me.合并单元格求和)
        Me.财税.Controls.Add(Me.不足15分钟按15分钟计费)
        Me.财税.Controls.Add(Me.有错误值的数据求和)
        Me.财税.Controls.Add(Me.多列数据条件求和)
        Me.财税.Controls.Add(Me.只对可见值求和)
        Me.财税.Controls.Add(Me.小写金额转大写)
        Me.财税.Controls.Add(Me.个人所得税_2018年10月以前版)
        Me.财税.Location = New System.Drawing.Point(4, 25)
        Me.财税.Margin = New System.Windows.Forms.Padding(4)
        Me.财税.Name = "财税"
        Me.财税.Size = New System.Drawing.Size(268, 315)
        Me.财税.TabIndex = 3
        Me.财税.Text = "财税"
        Me.财税.UseVisualStyleBackColor = True
        '
        '银行卡号校验
        '
        Me.银行卡号校验.AutoSize = True
        Me.银行卡号校验.Cursor = System.Windows.Forms.Cursors.Hand
        Me.银行卡号校验.Location = New System.Drawing.Point(9, 95)
        Me.银行卡号校验.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.银行卡号校验.Name = "银行卡号校验"
        Me.银行卡号校验.Size = New System.Drawing.Size(97, 15)
        Me.银行卡号校验.TabIndex = 21
        Me.银行卡号校验.TabStop = True
        Me.银行卡号校验.Text = "银行卡号校验"
        Me.ToolTip1.SetToolTip(Me.银行卡号校验, "Excel公式")
        '
        '个人所得税_2019年新版
        '
        Me.个人所得税_2019年新版.AutoSize = True
        Me.个人所得税_2019年新版.Cursor = System.Windows.Forms.Cursors.Hand
        Me.个人所得税_2019年新版.Location = New System.Drawing.Point(9, 9)
        Me.个人所得税_2019年新版.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.个人所得税_2019年新版.Name = "个人所得税_2019年新版"
        Me.个人所得税_2019年新版.Size = New System.Drawing.Size(167, 15)
        Me.个人所得税_2019年新版.TabIndex = 20
        Me.个人所得税_2019年新版.TabStop = True
        Me.个人所得税_2019年新版.Text = "个人所得税_2019年新版"
        Me.ToolTip1.SetToolTip(Me.个人所得税_2019年新版, "Excel公式")
        '
        '个人所得税_2018年10至12月版
        '
        Me.个人所得税_2018年10至12月版.AutoSize = True
        Me.个人所得税_2018年10至12月版.Cursor = System.Windows.Forms.Cursors.Hand
        Me.个人所得税_2018年10至12月版.Location = New System.Drawing.Point(7, 38)
        Me.个人所得税_2018年10至12月版.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.个人所得税_2018年10至12月版.Name = "个人所得税_2018年10至12月版"
        Me.个人所得税_2018年10至12月版.Size = New System.Drawing.Size(214, 15)
        Me.个人所得税_2018年10至12月版.TabIndex = 19
        Me.个人所得税_2018年10至12月版.TabStop = True
        Me.个人所得税_2018年10至12月版.Text = "个人所得税_2018年10至12月版"
        Me.ToolTip1.SetToolTip(Me.个人所得税_2018年10至12月版, "Excel公式")
        '
        '合并单元格求和
        '
        Me.合并单元格求和.AutoSize = True
        Me.合并单元格求和.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合并单元格求和.Location = New System.Drawing.Point(7, 285)
        Me.合并单元格求和.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.合并单元格求和.Name = "合并单元格求和"
        Me.合并单元格求和.Size = New System.Drawing.Size(112, 15)
        Me.合并单元格求和.TabIndex = 18
        Me.合并单元格求和.TabStop = True
        Me.合并单元格求和.Text = "合并单元格求和"
        Me.ToolTip1.SetToolTip(Me.合并单元格求和, "Excel公式")
        '
        '不足15分钟按15分钟计费
        '
        Me.不足15分钟按15分钟计费.AutoSize = True
        Me.不足15分钟按15分钟计费.Cursor = System.Windows.Forms.Cursors.Hand
        Me.不足15分钟按15分钟计费.Location = New System.Drawing.Point(7, 258)
        Me.不足15分钟按15分钟计费.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.不足15分钟按15分钟计费.Name = "不足15分钟按15分钟计费"
        Me.不足15分钟按15分钟计费.Size = New System.Drawing.Size(174, 15)
        Me.不足15分钟按15分钟计费.TabIndex = 10
        Me.不足15分钟按15分钟计费.TabStop = True
        Me.不足15分钟按15分钟计费.Text = "不足15分钟按15分钟计费"
        Me.ToolTip1.SetToolTip(Me.不足15分钟按15分钟计费, "Excel公式")
        '
        '有错误值的数据求和
        '
        Me.有错误值的数据求和.AutoSize = True
        Me.有错误值的数据求和.Cursor = System.Windows.Forms.Cursors.Hand
        Me.有错误值的数据求和.Location = New System.Drawing.Point(7, 222)
        Me.有错误值的数据求和.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.有错误值的数据求和.Name = "有错误值的数据求和"
        Me.有错误值的数据求和.Size = New System.Drawing.Size(142, 15)
        Me.有错误值的数据求和.TabIndex = 9
        Me.有错误值的数据求和.TabStop = True
        Me.有错误值的数据求和.Text = "有错误值的数据求和"
        Me.ToolTip1.SetToolTip(Me.有错误值的数据求和, "Excel公式")
        '
        '多列数据条件求和
        '
        Me.多列数据条件求和.AutoSize = True
        Me.多列数据条件求和.Cursor = System.Windows.Forms.Cursors.Hand
        Me.多列数据条件求和.Location = New System.Drawing.Point(7, 191)
        Me.多列数据条件求和.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.多列数据条件求和.Name = "多列数据条件求和"
        Me.多列数据条件求和.Size = New System.Drawing.Size(127, 15)
        Me.多列数据条件求和.TabIndex = 8
        Me.多列数据条件求和.TabStop = True
        Me.多列数据条件求和.Text = "多列数据条件求和"
        Me.ToolTip1.SetToolTip(Me.多列数据条件求和, "Excel公式")
        '
        '只对可见值求和
        '
        Me.只对可见值求和.AutoSize = True
        Me.只对可见值求和.Cursor = System.Windows.Forms.Cursors.Hand
        Me.只对可见值求和.Location = New System.Drawing.Point(7, 158)
        Me.只对可见值求和.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.只对可见值求和.Name = "只对可见值求和"
        Me.只对可见值求和.Size = New System.Drawing.Size(112, 15)
        Me.只对可见值求和.TabIndex = 7
        Me.只对可见值求和.TabStop = True
        Me.只对可见值求和.Text = "只对可见值求和"
        Me.ToolTip1.SetToolTip(Me.只对可见值求和, "Excel公式")
        '
        '小写金额转大写
        '
        Me.小写金额转大写.AutoSize = True
        Me.小写金额转大写.Cursor = System.Windows.Forms.Cursors.Hand
        Me.小写金额转大写.Location = New System.Drawing.Point(7, 126)
        Me.小写金额转大写.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.小写金额转大写.Name = "小写金额转大写"
        Me.小写金额转大写.Size = New System.Drawing.Size(112, 15)
        Me.小写金额转大写.TabIndex = 1
        Me.小写金额转大写.TabStop = True
        Me.小写金额转大写.Text = "小写金额转大写"
        Me.ToolTip1.SetToolTip(Me.小写金额转大写, "Excel公式")
        '
        '个人所得税_2018年10月以前版
        '
        Me.个人所得税_2018年10月以前版.AutoSize = True
        Me.个人所得税_2018年10月以前版.Cursor = System.Windows.Forms.Cursors.Hand
        Me.个人所得税_2018年10月以前版.Location = New System.Drawing.Point(9, 65)
        Me.个人所得税_2018年10月以前版.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.个人所得税_2018年10月以前版.Name = "个人所得税_2018年10月以前版"
        Me.个人所得税_2018年10月以前版.Size = New System.Drawing.Size(213, 15)
        Me.个人所得税_2018年10月以前版.TabIndex = 1
        Me.个人所得税_2018年10月以前版.TabStop = True
        Me.个人所得税_2018年10月以前版.Text = "个人所得税_2018年10月以前版"
        Me.ToolTip1.SetToolTip(Me.个人所得税_2018年10月以前版, "Excel公式")
        '
        '其他
        '
        Me.其他.Controls.Add(Me.生成下拉菜单)
        Me.其他.Controls.Add(Me.获取当前工作表名称)
        Me.其他.Controls.Add(Me.获取当前工作簿名称)
        Me.其他.Controls.Add(Me.身份证号15位升18位)
        Me.其他.Controls.Add(Me.从身份证提取信息)
        Me.其他.Location = New System.Drawing.Point(4, 25)
        Me.其他.Margin = New System.Windows.Forms.Padding(4)
        Me.其他.Name = "其他"
        Me.其他.Size = New System.Drawing.Size(268, 315)
        Me.其他.TabIndex = 4
        Me.其他.Text = "其他"
        Me.其他.UseVisualStyleBackColor = True
        '
        '生成下拉菜单
        '
        Me.生成下拉菜单.AutoSize = True
        Me.生成下拉菜单.Cursor = System.Windows.Forms.Cursors.Hand
        Me.生成下拉菜单.Location = New System.Drawing.Point(7, 220)
        Me.生成下拉菜单.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.生成下拉菜单.Name = "生成下拉菜单"
        Me.生成下拉菜单.Size = New System.Drawing.Size(97, 15)
        Me.生成下拉菜单.TabIndex = 6
        Me.生成下拉菜单.TabStop = True
        Me.生成下拉菜单.Text = "生成下拉菜单"
        Me.ToolTip1.SetToolTip(Me.生成下拉菜单, "Excel公式")
        '
        '获取当前工作表名称
        '
        Me.获取当前工作表名称.AutoSize = True
        Me.获取当前工作表名称.Cursor = System.Windows.Forms.Cursors.Hand
        Me.获取当前工作表名称.Location = New System.Drawing.Point(7, 176)
        Me.获取当前工作表名称.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.获取当前工作表名称.Name = "获取当前工作表名称"
        Me.获取当前工作表名称.Size = New System.Drawing.Size(142, 15)
        Me.获取当前工作表名称.TabIndex = 5
        Me.获取当前工作表名称.TabStop = True
        Me.获取当前工作表名称.Text = "获取当前工作表名称"
        Me.ToolTip1.SetToolTip(Me.获取当前工作表名称, "Excel公式")
        '
        '获取当前工作簿名称
        '
        Me.获取当前工作簿名称.AutoSize = True
        Me.获取当前工作簿名称.Cursor = System.Windows.Forms.Cursors.Hand
        Me.获取当前工作簿名称.Location = New System.Drawing.Point(4, 138)
        Me.获取当前工作簿名称.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.获取当前工作簿名称.Name = "获取当前工作簿名称"
        Me.获取当前工作簿名称.Size = New System.Drawing.Size(142, 15)
        Me.获取当前工作簿名称.TabIndex = 4
        Me.获取当前工作簿名称.TabStop = True
        Me.获取当前工作簿名称.Text = "获取当前工作簿名称"
        Me.ToolTip1.SetToolTip(Me.获取当前工作簿名称, "Excel公式")
        '
        '身份证号15位升18位
        '
        Me.身份证号15位升18位.AutoSize = True
        Me.身份证号15位升18位.Cursor = System.Windows.Forms.Cursors.Hand
        Me.身份证号15位升18位.Location = New System.Drawing.Point(7, 86)
        Me.身份证号15位升18位.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.身份证号15位升18位.Name = "身份证号15位升18位"
        Me.身份证号15位升18位.Size = New System.Drawing.Size(144, 15)
        Me.身份证号15位升18位.TabIndex = 3
        Me.身份证号15位升18位.TabStop = True
        Me.身份证号15位升18位.Text = "身份证号15位升18位"
        Me.ToolTip1.SetToolTip(Me.身份证号15位升18位, "Excel公式")
        '
        '从身份证提取信息
        '
        Me.从身份证提取信息.AutoSize = True
        Me.从身份证提取信息.Cursor = System.Windows.Forms.Cursors.Hand
        Me.从身份证提取信息.Location = New System.Drawing.Point(7, 45)
        Me.从身份证提取信息.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.从身份证提取信息.Name = "从身份证提取信息"
        Me.从身份证提取信息.Size = New System.Drawing.Size(127, 15)
        Me.从身份证提取信息.TabIndex = 2
        Me.从身份证提取信息.TabStop = True
        Me.从身份证提取信息.Text = "从身份证提取信息"
        Me.ToolTip1.SetToolTip(Me.从身份证提取信息, "Excel公式")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.SL)
        Me.GroupBox2.Controls.Add(Me.DQGN)
        Me.GroupBox2.Controls.Add(Me.Label4x)
        Me.GroupBox2.Controls.Add(Me.BZ)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.QD)
        Me.GroupBox2.Controls.Add(Me.TC)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(284, 4)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(401, 342)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(357, 134)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(27, 28)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "按钮"
        Me.ToolTip1.SetToolTip(Me.Button3, "按钮")
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(187, 134)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(152, 25)
        Me.TextBox3.TabIndex = 19
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox3.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 15)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "说明"
        Me.Label3.Visible = False
        '
        'SL
        '
        Me.SL.Location = New System.Drawing.Point(201, 296)
        Me.SL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SL.Name = "SL"
        Me.SL.Size = New System.Drawing.Size(83, 36)
        Me.SL.TabIndex = 17
        Me.SL.Text = "示例"
        Me.SL.UseVisualStyleBackColor = True
        '
        'DQGN
        '
        Me.DQGN.AutoSize = True
        Me.DQGN.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DQGN.ForeColor = System.Drawing.Color.Red
        Me.DQGN.Location = New System.Drawing.Point(105, 39)
        Me.DQGN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DQGN.Name = "DQGN"
        Me.DQGN.Size = New System.Drawing.Size(71, 15)
        Me.DQGN.TabIndex = 16
        Me.DQGN.Text = "无"
        '
        'Label4x
        '
        Me.Label4x.AutoSize = True
        Me.Label4x.Location = New System.Drawing.Point(19, 39)
        Me.Label4x.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4x.Name = "Label4x"
        Me.Label4x.Size = New System.Drawing.Size(82, 15)
        Me.Label4x.TabIndex = 15
        Me.Label4x.Text = "当前功能："
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "说明"
        '
        'GSZS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.TC
        Me.ClientSize = New System.Drawing.Size(688, 350)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GSZS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "工作表工具"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.日期.ResumeLayout(False)
        Me.日期.PerformLayout()
        Me.字符.ResumeLayout(False)
        Me.字符.PerformLayout()
        Me.查找.ResumeLayout(False)
        Me.查找.PerformLayout()
        Me.财税.ResumeLayout(False)
        Me.财税.PerformLayout()
        Me.其他.ResumeLayout(False)
        Me.其他.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
