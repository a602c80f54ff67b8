Partial Public Class MailSetup
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FJRmail = New System.Windows.Forms.TextBox()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.server = New System.Windows.Forms.ComboBox()
        Me.FJRname = New System.Windows.Forms.TextBox()
        Me.FSJG = New System.Windows.Forms.TextBox()
        Me.PSW = New System.Windows.Forms.TextBox()
        Me.UserName = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PORT = New System.Windows.Forms.TextBox()
        Me.SSL = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.HTML = New System.Windows.Forms.CheckBox()
        Me.YZ = New System.Windows.Forms.CheckBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.cJQ = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(10, 56)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = ""
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = ""
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(300, 56)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = ""
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "按本机区域时间发送时间限制"
        Me.FJRmail.AcceptsReturn = True
        Me.FJRmail.BackColor = System.Drawing.SystemColors.Window
        Me.FJRmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FJRmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FJRmail.Location = New System.Drawing.Point(112, 11)
        Me.FJRmail.Margin = New System.Windows.Forms.Padding(2)
        Me.FJRmail.MaxLength = 0
        Me.FJRmail.Name = ""
        Me.FJRmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FJRmail.Size = New System.Drawing.Size(278, 21)
        Me.FJRmail.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.FJRmail, "")
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(412, 398)
        Me.Command2.Margin = New System.Windows.Forms.Padding(2)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(98, 32)
        Me.Command2.TabIndex = 25
        Me.Command2.Text = "下载通知"
        Me.ToolTip1.SetToolTip(Me.Command2, "添加自定义标记")
        Me.Command2.UseVisualStyleBackColor = False
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(46, 398)
        Me.Command1.Margin = New System.Windows.Forms.Padding(2)
        Me.Command1.Name = ""
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(98, 32)
        Me.Command1.TabIndex = 24
        Me.Command1.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command1, "")
        Me.Command1.UseVisualStyleBackColor = False
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(11, 238)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(293, 12)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "收件人"
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(11, 217)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = ""
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(341, 12)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "注意，每个文件上传完成后将自动清空"
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(148, 114)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = ""
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(113, 12)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = ""
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 82)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = ""
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(6, 15)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(101, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = ""
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.FJRmail)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 12)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Command1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(392, 37)
        Me.Frame1.TabIndex = 30
        Me.Frame1.TabStop = False
        Me.server.BackColor = System.Drawing.SystemColors.Window
        Me.server.Cursor = System.Windows.Forms.Cursors.Default
        Me.server.ForeColor = System.Drawing.SystemColors.WindowText
        Me.server.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", "", "", "", ""})
        Me.server.Location = New System.Drawing.Point(405, 51)
        Me.server.Margin = New System.Windows.Forms.Padding(2)
        Me.server.Name = "Text6"
        Me.server.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.server.Size = New System.Drawing.Size(180, 20)
        Me.server.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.server, "缺省为25,可以使用25, 465, 587等端口，大多数邮件服务商支持多端口并提供端口选择")
        Me.FSJG.AcceptsReturn = True
        Me.FSJG.BackColor = System.Drawing.SystemColors.Window
        Me.FSJG.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FSJG.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FSJG.Location = New System.Drawing.Point(261, 108)
        Me.FSJG.Margin = New System.Windows.Forms.Padding(2)
        Me.FSJG.MaxLength = 0
        Me.FSJG.Name = ""
        Me.FSJG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FSJG.Size = New System.Drawing.Size(27, 21)
        Me.FSJG.TabIndex = 23
        Me.FSJG.Text = ""
        Me.FSJG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.FSJG, "")
        Me.FJRname.AcceptsReturn = True
        Me.FJRname.BackColor = System.Drawing.SystemColors.Window
        Me.FJRname.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FJRname.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FJRname.Location = New System.Drawing.Point(405, 82)
        Me.FJRname.Margin = New System.Windows.Forms.Padding(2)
        Me.FJRname.MaxLength = 0
        Me.FJRname.Name = ""
        Me.FJRname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FJRname.Size = New System.Drawing.Size(117, 21)
        Me.FJRname.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.FJRname, "")
        Me.PSW.AcceptsReturn = True
        Me.PSW.BackColor = System.Drawing.SystemColors.Window
        Me.PSW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PSW.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PSW.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PSW.Location = New System.Drawing.Point(116, 77)
        Me.PSW.Margin = New System.Windows.Forms.Padding(2)
        Me.PSW.MaxLength = 0
        Me.PSW.Name = "PSW"
        Me.PSW.PasswordChar = "*"c
        Me.PSW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PSW.Size = New System.Drawing.Size(114, 21)
        Me.PSW.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.PSW, "")
        Me.UserName.AcceptsReturn = True
        Me.UserName.BackColor = System.Drawing.SystemColors.Window
        Me.UserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UserName.Location = New System.Drawing.Point(117, 51)
        Me.UserName.Margin = New System.Windows.Forms.Padding(2)
        Me.UserName.MaxLength = 0
        Me.UserName.Name = ""
        Me.UserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserName.Size = New System.Drawing.Size(177, 21)
        Me.UserName.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.UserName, "")
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = ""
        Me.PORT.AcceptsReturn = True
        Me.PORT.BackColor = System.Drawing.SystemColors.Window
        Me.PORT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PORT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PORT.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PORT.Location = New System.Drawing.Point(274, 16)
        Me.PORT.Margin = New System.Windows.Forms.Padding(2)
        Me.PORT.MaxLength = 0
        Me.PORT.Name = "PORT"
        Me.PORT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PORT.Size = New System.Drawing.Size(31, 21)
        Me.PORT.TabIndex = 37
        Me.PORT.Text = ""
        Me.PORT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.PORT, "")
        Me.SSL.AutoSize = True
        Me.SSL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SSL.Location = New System.Drawing.Point(25, 21)
        Me.SSL.Margin = New System.Windows.Forms.Padding(2)
        Me.SSL.Name = "SSL"
        Me.SSL.Size = New System.Drawing.Size(66, 16)
        Me.SSL.TabIndex = 38
        Me.SSL.Text = "测试"
        Me.ToolTip1.SetToolTip(Me.SSL, "点击测试服务器连通性")
        Me.SSL.UseVisualStyleBackColor = True
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(230, 398)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = ""
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(98, 32)
        Me.Button1.TabIndex = 41
        Me.Button1.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button1, "")
        Me.Button1.UseVisualStyleBackColor = False
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(130, 349)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = ""
        Me.LinkLabel1.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel1.TabIndex = 35
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = ""
        Me.ToolTip1.SetToolTip(Me.LinkLabel1, "按照HTML格式发送，可以插入一定格式的内容，公告信息，通知")
        Me.HTML.AutoSize = True
        Me.HTML.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HTML.Location = New System.Drawing.Point(12, 111)
        Me.HTML.Margin = New System.Windows.Forms.Padding(2)
        Me.HTML.Name = "HTML"
        Me.HTML.Size = New System.Drawing.Size(120, 16)
        Me.HTML.TabIndex = 42
        Me.HTML.Text = ""
        Me.ToolTip1.SetToolTip(Me.HTML, "")
        Me.HTML.UseVisualStyleBackColor = True
        Me.YZ.AutoSize = True
        Me.YZ.Checked = True
        Me.YZ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.YZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YZ.Location = New System.Drawing.Point(101, 21)
        Me.YZ.Margin = New System.Windows.Forms.Padding(2)
        Me.YZ.Name = ""
        Me.YZ.Size = New System.Drawing.Size(132, 16)
        Me.YZ.TabIndex = 43
        Me.YZ.Text = "HTML"
        Me.ToolTip1.SetToolTip(Me.YZ, "一次显示大量吸纳信息，显示之前的可供查阅的发信记录。")
        Me.YZ.UseVisualStyleBackColor = True
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(224, 349)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel2.Name = ""
        Me.LinkLabel2.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel2.TabIndex = 48
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = ""
        Me.ToolTip1.SetToolTip(Me.LinkLabel2, "")
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(332, 349)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(101, 12)
        Me.LinkLabel3.TabIndex = 49
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = ""
        Me.ToolTip1.SetToolTip(Me.LinkLabel3, "")
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(461, 349)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel4.TabIndex = 50
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "发件时抄送"
        Me.ToolTip1.SetToolTip(Me.LinkLabel4, "")
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(295, 112)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = ""
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(287, 12)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "与[回执]的““发件人””对比，核实Reply来自客户"
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(303, 87)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = ""
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(44, 260)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(359, 12)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = ""
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(237, 21)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(110, 15)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = ""
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(10, 46)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = ""
        Me.Label13.Size = New System.Drawing.Size(389, 12)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "[Html]与[反馈请求]分别添加[<分割线]"
        Me.GroupBox1.Controls.Add(Me.FJRname)
        Me.GroupBox1.Controls.Add(Me.server)
        Me.GroupBox1.Controls.Add(Me.HTML)
        Me.GroupBox1.Controls.Add(Me.Frame1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.UserName)
        Me.GroupBox1.Controls.Add(Me.PSW)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.FSJG)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 1)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "Frame2"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(595, 139)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        Me.GroupBox2.Controls.Add(Me.LinkLabel5)
        Me.GroupBox2.Controls.Add(Me.cJQ)
        Me.GroupBox2.Controls.Add(Me.PORT)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.SSL)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.YZ)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 144)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "_Frame10"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(595, 66)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "自动通知和密件抄送"
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.ForeColor = System.Drawing.Color.Red
        Me.LinkLabel5.LinkColor = System.Drawing.Color.Red
        Me.LinkLabel5.Location = New System.Drawing.Point(479, 22)
        Me.LinkLabel5.Name = "Label2"
        Me.LinkLabel5.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel5.TabIndex = 51
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = ""
        Me.cJQ.AutoSize = True
        Me.cJQ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cJQ.Location = New System.Drawing.Point(340, 20)
        Me.cJQ.Name = "Command1"
        Me.cJQ.Size = New System.Drawing.Size(144, 16)
        Me.cJQ.TabIndex = 44
        Me.cJQ.Text = ""
        Me.cJQ.UseVisualStyleBackColor = True
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(46, 349)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 12)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "点击查看示例代码"
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(46, 281)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = ""
        Me.Label14.Size = New System.Drawing.Size(467, 12)
        Me.Label14.TabIndex = 47
        Me.Label14.Text = ""
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Location = New System.Drawing.Point(46, 375)
        Me.LinkLabel6.Name = ""
        Me.LinkLabel6.Size = New System.Drawing.Size(185, 12)
        Me.LinkLabel6.TabIndex = 51
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = ""
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(46, 303)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = ""
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(521, 12)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = ""
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(13, 324)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(425, 12)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = "------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.CancelButton = Me.Command2
        Me.ClientSize = New System.Drawing.Size(603, 438)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LinkLabel6)
        Me.Controls.Add(Me.LinkLabel4)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MailSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "发送箱邮件设置"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
