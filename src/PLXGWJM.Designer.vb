Partial Class PLXGWJM
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ComponentContainer = New System.ComponentModel.Container()
        Me.TabWJJ = New System.Windows.Forms.TabControl()
        Me.按所选文件改名 = New System.Windows.Forms.TabPage()
        Me.按所选文件夹改名 = New System.Windows.Forms.TabPage()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tDZB = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tML = New System.Windows.Forms.TextBox()
        Me.XZML = New System.Windows.Forms.Button()
        Me.chkZML = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.SSTAB2 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tZJZF = New System.Windows.Forms.TextBox()
        Me.RzjQD = New System.Windows.Forms.RadioButton()
        Me.rZJhz = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.nQC = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.RqcQD = New System.Windows.Forms.RadioButton()
        Me.RqcHZ = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.tTH1 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.tTH2 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.nBL = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.RblQD = New System.Windows.Forms.RadioButton()
        Me.rBLHZ = New System.Windows.Forms.RadioButton()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.tDW = New System.Windows.Forms.TextBox()
        Me.rDWqm = New System.Windows.Forms.RadioButton()
        Me.rDWHM = New System.Windows.Forms.RadioButton()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tSJLJ = New System.Windows.Forms.TextBox()
        Me.rSCLJ1 = New System.Windows.Forms.RadioButton()
        Me.rSCLJ2 = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DZBqy = New System.Windows.Forms.TextBox()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.DC = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tKZM = New System.Windows.Forms.TextBox()
        Me.ChangeKZM = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Cbh = New System.Windows.Forms.CheckBox()
        Me.tBH = New System.Windows.Forms.TextBox()
        Me.Cbbh = New System.Windows.Forms.CheckBox()
        Me.tBBH = New System.Windows.Forms.TextBox()
        Me.Ckzms = New System.Windows.Forms.CheckBox()
        Me.tKZMs = New System.Windows.Forms.TextBox()
        Me.cNoKZMs = New System.Windows.Forms.CheckBox()
        Me.tNoKZMs = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.Azx = New System.Windows.Forms.TextBox()
        Me.Asx = New System.Windows.Forms.RadioButton()
        Me.Ajx = New System.Windows.Forms.RadioButton()
        Me.Achk = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.Azf = New System.Windows.Forms.TextBox()
        Me.Aqd = New System.Windows.Forms.RadioButton()
        Me.Ahz = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Bdz = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Picture3 = New System.Windows.Forms.Panel()
        Me.Czf = New System.Windows.Forms.TextBox()
        Me.Cqiandiao = New System.Windows.Forms.RadioButton()
        Me.Chz = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Dzf = New System.Windows.Forms.TextBox()
        Me.Dqd = New System.Windows.Forms.RadioButton()
        Me.Dhz = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Ecz = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Eth = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Picture4 = New System.Windows.Forms.Panel()
        Me.Fzf = New System.Windows.Forms.TextBox()
        Me.Fqd = New System.Windows.Forms.RadioButton()
        Me.Fhz = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.EXT = New System.Windows.Forms.TextBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.ComponentContainer)
        Me.SuspendLayout()
        '
        'TabWJJ
        '
        Me.TabWJJ.Location = New System.Drawing.Point(5, 5)
        Me.TabWJJ.Size = New System.Drawing.Size(590, 24)
        Me.TabWJJ.Name = "TabWJJ"
        Me.Controls.Add(Me.TabWJJ)
        '
        '按所选文件改名
        '
        Me.按所选文件改名.Name = "按所选文件改名"
        Me.按所选文件改名.Text = "按所选文件改名"
        Me.TabWJJ.Controls.Add(Me.按所选文件改名)
        '
        '按所选文件夹改名
        '
        Me.按所选文件夹改名.Name = "按所选文件夹改名"
        Me.按所选文件夹改名.Text = "按所选文件夹改名"
        Me.TabWJJ.Controls.Add(Me.按所选文件夹改名)
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(5, 38)
        Me.Label31.Size = New System.Drawing.Size(60, 14)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Label31"
        Me.Controls.Add(Me.Label31)
        '
        'tDZB
        '
        Me.tDZB.Location = New System.Drawing.Point(70, 35)
        Me.tDZB.Size = New System.Drawing.Size(420, 21)
        Me.tDZB.Name = "tDZB"
        Me.Controls.Add(Me.tDZB)
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(495, 33)
        Me.Button5.Size = New System.Drawing.Size(95, 25)
        Me.Button5.Name = "Button5"
        Me.Button5.Text = "Button5"
        Me.Controls.Add(Me.Button5)
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(5, 64)
        Me.Label26.Size = New System.Drawing.Size(60, 14)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Label26"
        Me.Controls.Add(Me.Label26)
        '
        'tML
        '
        Me.tML.Location = New System.Drawing.Point(70, 61)
        Me.tML.Size = New System.Drawing.Size(420, 21)
        Me.tML.Name = "tML"
        Me.Controls.Add(Me.tML)
        '
        'XZML
        '
        Me.XZML.Location = New System.Drawing.Point(495, 59)
        Me.XZML.Size = New System.Drawing.Size(95, 25)
        Me.XZML.Name = "XZML"
        Me.XZML.Text = "XZML"
        Me.Controls.Add(Me.XZML)
        '
        'chkZML
        '
        Me.chkZML.Location = New System.Drawing.Point(70, 86)
        Me.chkZML.Size = New System.Drawing.Size(150, 16)
        Me.chkZML.Name = "chkZML"
        Me.chkZML.Text = "chkZML"
        Me.Controls.Add(Me.chkZML)
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(230, 87)
        Me.Label44.Size = New System.Drawing.Size(110, 14)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Label44"
        Me.Controls.Add(Me.Label44)
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(345, 87)
        Me.Label47.Size = New System.Drawing.Size(120, 14)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Label47"
        Me.Controls.Add(Me.Label47)
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(470, 87)
        Me.Label48.Size = New System.Drawing.Size(120, 14)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Label48"
        Me.Controls.Add(Me.Label48)
        '
        'SSTAB2
        '
        Me.SSTAB2.Location = New System.Drawing.Point(5, 106)
        Me.SSTAB2.Size = New System.Drawing.Size(590, 125)
        Me.SSTAB2.Name = "SSTAB2"
        Me.Controls.Add(Me.SSTAB2)
        '
        'TabPage5
        '
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "TabPage5"
        Me.SSTAB2.Controls.Add(Me.TabPage5)
        '
        'TabPage6
        '
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "TabPage6"
        Me.SSTAB2.Controls.Add(Me.TabPage6)
        '
        'TabPage7
        '
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "TabPage7"
        Me.SSTAB2.Controls.Add(Me.TabPage7)
        '
        'TabPage8
        '
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "TabPage8"
        Me.SSTAB2.Controls.Add(Me.TabPage8)
        '
        'TabPage9
        '
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Text = "TabPage9"
        Me.SSTAB2.Controls.Add(Me.TabPage9)
        '
        'TabPage1
        '
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "TabPage1"
        Me.SSTAB2.Controls.Add(Me.TabPage1)
        '
        'TabPage2
        '
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "TabPage2"
        Me.SSTAB2.Controls.Add(Me.TabPage2)
        '
        'TabPage3
        '
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "TabPage3"
        Me.SSTAB2.Controls.Add(Me.TabPage3)
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(5, 8)
        Me.Label32.Size = New System.Drawing.Size(80, 14)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Label32"
        Me.TabPage5.Controls.Add(Me.Label32)
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(90, 3)
        Me.Panel4.Size = New System.Drawing.Size(300, 50)
        Me.Panel4.Name = "Panel4"
        Me.TabPage5.Controls.Add(Me.Panel4)
        '
        'tZJZF
        '
        Me.tZJZF.Location = New System.Drawing.Point(0, 2)
        Me.tZJZF.Size = New System.Drawing.Size(200, 21)
        Me.tZJZF.Name = "tZJZF"
        Me.Panel4.Controls.Add(Me.tZJZF)
        '
        'RzjQD
        '
        Me.RzjQD.Location = New System.Drawing.Point(0, 28)
        Me.RzjQD.Size = New System.Drawing.Size(100, 16)
        Me.RzjQD.Name = "RzjQD"
        Me.RzjQD.Text = "RzjQD"
        Me.RzjQD.Checked = True
        Me.Panel4.Controls.Add(Me.RzjQD)
        '
        'rZJhz
        '
        Me.rZJhz.Location = New System.Drawing.Point(110, 28)
        Me.rZJhz.Size = New System.Drawing.Size(100, 16)
        Me.rZJhz.Name = "rZJhz"
        Me.rZJhz.Text = "rZJhz"
        Me.Panel4.Controls.Add(Me.rZJhz)
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(5, 60)
        Me.Label33.Size = New System.Drawing.Size(400, 14)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Label33"
        Me.TabPage5.Controls.Add(Me.Label33)
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(5, 78)
        Me.Label34.Size = New System.Drawing.Size(400, 14)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Label34"
        Me.TabPage5.Controls.Add(Me.Label34)
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(5, 8)
        Me.Label35.Size = New System.Drawing.Size(80, 14)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Label35"
        Me.TabPage6.Controls.Add(Me.Label35)
        '
        'nQC
        '
        Me.nQC.Location = New System.Drawing.Point(90, 5)
        Me.nQC.Size = New System.Drawing.Size(60, 21)
        Me.nQC.Name = "nQC"
        Me.TabPage6.Controls.Add(Me.nQC)
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(160, 8)
        Me.Label27.Size = New System.Drawing.Size(80, 14)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Label27"
        Me.TabPage6.Controls.Add(Me.Label27)
        '
        'RqcQD
        '
        Me.RqcQD.Location = New System.Drawing.Point(90, 32)
        Me.RqcQD.Size = New System.Drawing.Size(100, 16)
        Me.RqcQD.Name = "RqcQD"
        Me.RqcQD.Text = "RqcQD"
        Me.RqcQD.Checked = True
        Me.TabPage6.Controls.Add(Me.RqcQD)
        '
        'RqcHZ
        '
        Me.RqcHZ.Location = New System.Drawing.Point(200, 32)
        Me.RqcHZ.Size = New System.Drawing.Size(100, 16)
        Me.RqcHZ.Name = "RqcHZ"
        Me.RqcHZ.Text = "RqcHZ"
        Me.TabPage6.Controls.Add(Me.RqcHZ)
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(5, 60)
        Me.Label36.Size = New System.Drawing.Size(400, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Label36"
        Me.TabPage6.Controls.Add(Me.Label36)
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(5, 78)
        Me.Label37.Size = New System.Drawing.Size(400, 14)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Label37"
        Me.TabPage6.Controls.Add(Me.Label37)
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(5, 8)
        Me.Label38.Size = New System.Drawing.Size(80, 14)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Label38"
        Me.TabPage7.Controls.Add(Me.Label38)
        '
        'tTH1
        '
        Me.tTH1.Location = New System.Drawing.Point(90, 5)
        Me.tTH1.Size = New System.Drawing.Size(200, 21)
        Me.tTH1.Name = "tTH1"
        Me.TabPage7.Controls.Add(Me.tTH1)
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(5, 34)
        Me.Label39.Size = New System.Drawing.Size(80, 14)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Label39"
        Me.TabPage7.Controls.Add(Me.Label39)
        '
        'tTH2
        '
        Me.tTH2.Location = New System.Drawing.Point(90, 31)
        Me.tTH2.Size = New System.Drawing.Size(200, 21)
        Me.tTH2.Name = "tTH2"
        Me.TabPage7.Controls.Add(Me.tTH2)
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(5, 8)
        Me.Label40.Size = New System.Drawing.Size(80, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Label40"
        Me.TabPage8.Controls.Add(Me.Label40)
        '
        'nBL
        '
        Me.nBL.Location = New System.Drawing.Point(90, 5)
        Me.nBL.Size = New System.Drawing.Size(60, 21)
        Me.nBL.Name = "nBL"
        Me.TabPage8.Controls.Add(Me.nBL)
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(160, 8)
        Me.Label28.Size = New System.Drawing.Size(80, 14)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Label28"
        Me.TabPage8.Controls.Add(Me.Label28)
        '
        'RblQD
        '
        Me.RblQD.Location = New System.Drawing.Point(90, 32)
        Me.RblQD.Size = New System.Drawing.Size(100, 16)
        Me.RblQD.Name = "RblQD"
        Me.RblQD.Text = "RblQD"
        Me.RblQD.Checked = True
        Me.TabPage8.Controls.Add(Me.RblQD)
        '
        'rBLHZ
        '
        Me.rBLHZ.Location = New System.Drawing.Point(200, 32)
        Me.rBLHZ.Size = New System.Drawing.Size(100, 16)
        Me.rBLHZ.Name = "rBLHZ"
        Me.rBLHZ.Text = "rBLHZ"
        Me.TabPage8.Controls.Add(Me.rBLHZ)
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(5, 60)
        Me.Label41.Size = New System.Drawing.Size(400, 14)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Label41"
        Me.TabPage8.Controls.Add(Me.Label41)
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(5, 78)
        Me.Label42.Size = New System.Drawing.Size(400, 14)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Label42"
        Me.TabPage8.Controls.Add(Me.Label42)
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(5, 8)
        Me.Label43.Size = New System.Drawing.Size(80, 14)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Label43"
        Me.TabPage9.Controls.Add(Me.Label43)
        '
        'tDW
        '
        Me.tDW.Location = New System.Drawing.Point(90, 5)
        Me.tDW.Size = New System.Drawing.Size(200, 21)
        Me.tDW.Name = "tDW"
        Me.TabPage9.Controls.Add(Me.tDW)
        '
        'rDWqm
        '
        Me.rDWqm.Location = New System.Drawing.Point(90, 32)
        Me.rDWqm.Size = New System.Drawing.Size(100, 16)
        Me.rDWqm.Name = "rDWqm"
        Me.rDWqm.Text = "rDWqm"
        Me.rDWqm.Checked = True
        Me.TabPage9.Controls.Add(Me.rDWqm)
        '
        'rDWHM
        '
        Me.rDWHM.Location = New System.Drawing.Point(200, 32)
        Me.rDWHM.Size = New System.Drawing.Size(100, 16)
        Me.rDWHM.Name = "rDWHM"
        Me.rDWHM.Text = "rDWHM"
        Me.TabPage9.Controls.Add(Me.rDWHM)
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(5, 60)
        Me.Label45.Size = New System.Drawing.Size(400, 14)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Label45"
        Me.TabPage9.Controls.Add(Me.Label45)
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(5, 78)
        Me.Label46.Size = New System.Drawing.Size(400, 14)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Label46"
        Me.TabPage9.Controls.Add(Me.Label46)
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(5, 8)
        Me.Label18.Size = New System.Drawing.Size(80, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Label18"
        Me.TabPage1.Controls.Add(Me.Label18)
        '
        'tSJLJ
        '
        Me.tSJLJ.Location = New System.Drawing.Point(90, 5)
        Me.tSJLJ.Size = New System.Drawing.Size(200, 21)
        Me.tSJLJ.Name = "tSJLJ"
        Me.TabPage1.Controls.Add(Me.tSJLJ)
        '
        'rSCLJ1
        '
        Me.rSCLJ1.Location = New System.Drawing.Point(90, 32)
        Me.rSCLJ1.Size = New System.Drawing.Size(100, 16)
        Me.rSCLJ1.Name = "rSCLJ1"
        Me.rSCLJ1.Text = "rSCLJ1"
        Me.rSCLJ1.Checked = True
        Me.TabPage1.Controls.Add(Me.rSCLJ1)
        '
        'rSCLJ2
        '
        Me.rSCLJ2.Location = New System.Drawing.Point(200, 32)
        Me.rSCLJ2.Size = New System.Drawing.Size(100, 16)
        Me.rSCLJ2.Name = "rSCLJ2"
        Me.rSCLJ2.Text = "rSCLJ2"
        Me.TabPage1.Controls.Add(Me.rSCLJ2)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(5, 60)
        Me.Label19.Size = New System.Drawing.Size(400, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Label19"
        Me.TabPage1.Controls.Add(Me.Label19)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(5, 78)
        Me.Label21.Size = New System.Drawing.Size(400, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Label21"
        Me.TabPage1.Controls.Add(Me.Label21)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(5, 8)
        Me.Label22.Size = New System.Drawing.Size(80, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Label22"
        Me.TabPage2.Controls.Add(Me.Label22)
        '
        'DZBqy
        '
        Me.DZBqy.Location = New System.Drawing.Point(90, 5)
        Me.DZBqy.Size = New System.Drawing.Size(200, 21)
        Me.DZBqy.Name = "DZBqy"
        Me.TabPage2.Controls.Add(Me.DZBqy)
        '
        'Command4
        '
        Me.Command4.Location = New System.Drawing.Point(295, 3)
        Me.Command4.Size = New System.Drawing.Size(90, 25)
        Me.Command4.Name = "Command4"
        Me.Command4.Text = "Command4"
        Me.TabPage2.Controls.Add(Me.Command4)
        '
        'DC
        '
        Me.DC.Location = New System.Drawing.Point(390, 3)
        Me.DC.Size = New System.Drawing.Size(90, 25)
        Me.DC.Name = "DC"
        Me.DC.Text = "DC"
        Me.TabPage2.Controls.Add(Me.DC)
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(5, 36)
        Me.Label23.Size = New System.Drawing.Size(400, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Label23"
        Me.TabPage2.Controls.Add(Me.Label23)
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(5, 54)
        Me.Label24.Size = New System.Drawing.Size(400, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Label24"
        Me.TabPage2.Controls.Add(Me.Label24)
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(5, 72)
        Me.Label25.Size = New System.Drawing.Size(400, 14)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Label25"
        Me.TabPage2.Controls.Add(Me.Label25)
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(5, 8)
        Me.Label29.Size = New System.Drawing.Size(400, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Label29"
        Me.TabPage3.Controls.Add(Me.Label29)
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(5, 26)
        Me.Label30.Size = New System.Drawing.Size(400, 14)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Label30"
        Me.TabPage3.Controls.Add(Me.Label30)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(5, 235)
        Me.GroupBox1.Size = New System.Drawing.Size(290, 75)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "GroupBox1"
        Me.Controls.Add(Me.GroupBox1)
        '
        'tKZM
        '
        Me.tKZM.Location = New System.Drawing.Point(10, 18)
        Me.tKZM.Size = New System.Drawing.Size(120, 21)
        Me.tKZM.Name = "tKZM"
        Me.GroupBox1.Controls.Add(Me.tKZM)
        '
        'ChangeKZM
        '
        Me.ChangeKZM.Location = New System.Drawing.Point(140, 20)
        Me.ChangeKZM.Size = New System.Drawing.Size(140, 16)
        Me.ChangeKZM.Name = "ChangeKZM"
        Me.ChangeKZM.Text = "ChangeKZM"
        Me.GroupBox1.Controls.Add(Me.ChangeKZM)
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(140, 42)
        Me.CheckBox1.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "CheckBox1"
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(10, 45)
        Me.Label51.Size = New System.Drawing.Size(120, 14)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Label51"
        Me.GroupBox1.Controls.Add(Me.Label51)
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(300, 235)
        Me.GroupBox3.Size = New System.Drawing.Size(295, 130)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "GroupBox3"
        Me.Controls.Add(Me.GroupBox3)
        '
        'Cbh
        '
        Me.Cbh.Location = New System.Drawing.Point(10, 20)
        Me.Cbh.Size = New System.Drawing.Size(90, 16)
        Me.Cbh.Name = "Cbh"
        Me.Cbh.Text = "Cbh"
        Me.GroupBox3.Controls.Add(Me.Cbh)
        '
        'tBH
        '
        Me.tBH.Location = New System.Drawing.Point(105, 18)
        Me.tBH.Size = New System.Drawing.Size(180, 21)
        Me.tBH.Name = "tBH"
        Me.GroupBox3.Controls.Add(Me.tBH)
        '
        'Cbbh
        '
        Me.Cbbh.Location = New System.Drawing.Point(10, 46)
        Me.Cbbh.Size = New System.Drawing.Size(90, 16)
        Me.Cbbh.Name = "Cbbh"
        Me.Cbbh.Text = "Cbbh"
        Me.GroupBox3.Controls.Add(Me.Cbbh)
        '
        'tBBH
        '
        Me.tBBH.Location = New System.Drawing.Point(105, 44)
        Me.tBBH.Size = New System.Drawing.Size(180, 21)
        Me.tBBH.Name = "tBBH"
        Me.GroupBox3.Controls.Add(Me.tBBH)
        '
        'Ckzms
        '
        Me.Ckzms.Location = New System.Drawing.Point(10, 72)
        Me.Ckzms.Size = New System.Drawing.Size(90, 16)
        Me.Ckzms.Name = "Ckzms"
        Me.Ckzms.Text = "Ckzms"
        Me.GroupBox3.Controls.Add(Me.Ckzms)
        '
        'tKZMs
        '
        Me.tKZMs.Location = New System.Drawing.Point(105, 70)
        Me.tKZMs.Size = New System.Drawing.Size(180, 21)
        Me.tKZMs.Name = "tKZMs"
        Me.GroupBox3.Controls.Add(Me.tKZMs)
        '
        'cNoKZMs
        '
        Me.cNoKZMs.Location = New System.Drawing.Point(10, 98)
        Me.cNoKZMs.Size = New System.Drawing.Size(90, 16)
        Me.cNoKZMs.Name = "cNoKZMs"
        Me.cNoKZMs.Text = "cNoKZMs"
        Me.GroupBox3.Controls.Add(Me.cNoKZMs)
        '
        'tNoKZMs
        '
        Me.tNoKZMs.Location = New System.Drawing.Point(105, 96)
        Me.tNoKZMs.Size = New System.Drawing.Size(180, 21)
        Me.tNoKZMs.Name = "tNoKZMs"
        Me.GroupBox3.Controls.Add(Me.tNoKZMs)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 116)
        Me.Label20.Size = New System.Drawing.Size(270, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Label20"
        Me.GroupBox3.Controls.Add(Me.Label20)
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(5, 315)
        Me.GroupBox2.Size = New System.Drawing.Size(290, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "GroupBox2"
        Me.Controls.Add(Me.GroupBox2)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(10, 16)
        Me.Button4.Size = New System.Drawing.Size(95, 25)
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "Button4"
        Me.GroupBox2.Controls.Add(Me.Button4)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(5, 372)
        Me.Button2.Size = New System.Drawing.Size(95, 28)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.Controls.Add(Me.Button2)
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(105, 372)
        Me.Button3.Size = New System.Drawing.Size(95, 28)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "Button3"
        Me.Controls.Add(Me.Button3)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(205, 372)
        Me.Button1.Size = New System.Drawing.Size(95, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Controls.Add(Me.Button1)
        '
        'SSTab1
        '
        Me.SSTab1.Location = New System.Drawing.Point(5, 410)
        Me.SSTab1.Size = New System.Drawing.Size(400, 150)
        Me.SSTab1.Name = "SSTab1"
        Me.Controls.Add(Me.SSTab1)
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Text = "_SSTab1_TabPage0"
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Text = "_SSTab1_TabPage1"
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        '
        '_SSTab1_TabPage2
        '
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Text = "_SSTab1_TabPage2"
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        '
        '_SSTab1_TabPage3
        '
        Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
        Me._SSTab1_TabPage3.Text = "_SSTab1_TabPage3"
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage3)
        '
        '_SSTab1_TabPage4
        '
        Me._SSTab1_TabPage4.Name = "_SSTab1_TabPage4"
        Me._SSTab1_TabPage4.Text = "_SSTab1_TabPage4"
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage4)
        '
        '_SSTab1_TabPage5
        '
        Me._SSTab1_TabPage5.Name = "_SSTab1_TabPage5"
        Me._SSTab1_TabPage5.Text = "_SSTab1_TabPage5"
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage5)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(5, 8)
        Me.Label2.Size = New System.Drawing.Size(60, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        Me._SSTab1_TabPage0.Controls.Add(Me.Label2)
        '
        'Picture2
        '
        Me.Picture2.Location = New System.Drawing.Point(70, 3)
        Me.Picture2.Size = New System.Drawing.Size(310, 25)
        Me.Picture2.Name = "Picture2"
        Me._SSTab1_TabPage0.Controls.Add(Me.Picture2)
        '
        'Azx
        '
        Me.Azx.Location = New System.Drawing.Point(0, 2)
        Me.Azx.Size = New System.Drawing.Size(100, 21)
        Me.Azx.Name = "Azx"
        Me.Picture2.Controls.Add(Me.Azx)
        '
        'Asx
        '
        Me.Asx.Location = New System.Drawing.Point(110, 4)
        Me.Asx.Size = New System.Drawing.Size(90, 16)
        Me.Asx.Name = "Asx"
        Me.Asx.Text = "Asx"
        Me.Asx.Checked = True
        Me.Picture2.Controls.Add(Me.Asx)
        '
        'Ajx
        '
        Me.Ajx.Location = New System.Drawing.Point(205, 4)
        Me.Ajx.Size = New System.Drawing.Size(90, 16)
        Me.Ajx.Name = "Ajx"
        Me.Ajx.Text = "Ajx"
        Me.Picture2.Controls.Add(Me.Ajx)
        '
        'Achk
        '
        Me.Achk.Location = New System.Drawing.Point(5, 34)
        Me.Achk.Size = New System.Drawing.Size(100, 16)
        Me.Achk.Name = "Achk"
        Me.Achk.Text = "Achk"
        Me._SSTab1_TabPage0.Controls.Add(Me.Achk)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(5, 58)
        Me.Label6.Size = New System.Drawing.Size(60, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me._SSTab1_TabPage0.Controls.Add(Me.Label6)
        '
        'Picture1
        '
        Me.Picture1.Location = New System.Drawing.Point(70, 53)
        Me.Picture1.Size = New System.Drawing.Size(310, 25)
        Me.Picture1.Name = "Picture1"
        Me._SSTab1_TabPage0.Controls.Add(Me.Picture1)
        '
        'Azf
        '
        Me.Azf.Location = New System.Drawing.Point(0, 2)
        Me.Azf.Size = New System.Drawing.Size(100, 21)
        Me.Azf.Name = "Azf"
        Me.Picture1.Controls.Add(Me.Azf)
        '
        'Aqd
        '
        Me.Aqd.Location = New System.Drawing.Point(110, 4)
        Me.Aqd.Size = New System.Drawing.Size(90, 16)
        Me.Aqd.Name = "Aqd"
        Me.Aqd.Text = "Aqd"
        Me.Aqd.Checked = True
        Me.Picture1.Controls.Add(Me.Aqd)
        '
        'Ahz
        '
        Me.Ahz.Location = New System.Drawing.Point(205, 4)
        Me.Ahz.Size = New System.Drawing.Size(90, 16)
        Me.Ahz.Name = "Ahz"
        Me.Ahz.Text = "Ahz"
        Me.Picture1.Controls.Add(Me.Ahz)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 84)
        Me.Label1.Size = New System.Drawing.Size(380, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me._SSTab1_TabPage0.Controls.Add(Me.Label1)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(5, 8)
        Me.Label3.Size = New System.Drawing.Size(60, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me._SSTab1_TabPage1.Controls.Add(Me.Label3)
        '
        'Bdz
        '
        Me.Bdz.Location = New System.Drawing.Point(70, 5)
        Me.Bdz.Size = New System.Drawing.Size(200, 21)
        Me.Bdz.Name = "Bdz"
        Me._SSTab1_TabPage1.Controls.Add(Me.Bdz)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(5, 8)
        Me.Label4.Size = New System.Drawing.Size(60, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Label4"
        Me._SSTab1_TabPage2.Controls.Add(Me.Label4)
        '
        'Picture3
        '
        Me.Picture3.Location = New System.Drawing.Point(70, 3)
        Me.Picture3.Size = New System.Drawing.Size(310, 25)
        Me.Picture3.Name = "Picture3"
        Me._SSTab1_TabPage2.Controls.Add(Me.Picture3)
        '
        'Czf
        '
        Me.Czf.Location = New System.Drawing.Point(0, 2)
        Me.Czf.Size = New System.Drawing.Size(100, 21)
        Me.Czf.Name = "Czf"
        Me.Picture3.Controls.Add(Me.Czf)
        '
        'Cqiandiao
        '
        Me.Cqiandiao.Location = New System.Drawing.Point(110, 4)
        Me.Cqiandiao.Size = New System.Drawing.Size(90, 16)
        Me.Cqiandiao.Name = "Cqiandiao"
        Me.Cqiandiao.Text = "Cqiandiao"
        Me.Cqiandiao.Checked = True
        Me.Picture3.Controls.Add(Me.Cqiandiao)
        '
        'Chz
        '
        Me.Chz.Location = New System.Drawing.Point(205, 4)
        Me.Chz.Size = New System.Drawing.Size(90, 16)
        Me.Chz.Name = "Chz"
        Me.Chz.Text = "Chz"
        Me.Picture3.Controls.Add(Me.Chz)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 34)
        Me.Label5.Size = New System.Drawing.Size(380, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Label5"
        Me._SSTab1_TabPage2.Controls.Add(Me.Label5)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(5, 52)
        Me.Label9.Size = New System.Drawing.Size(380, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Label9"
        Me._SSTab1_TabPage2.Controls.Add(Me.Label9)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(5, 8)
        Me.Label13.Size = New System.Drawing.Size(60, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Label13"
        Me._SSTab1_TabPage3.Controls.Add(Me.Label13)
        '
        'Dzf
        '
        Me.Dzf.Location = New System.Drawing.Point(70, 5)
        Me.Dzf.Size = New System.Drawing.Size(100, 21)
        Me.Dzf.Name = "Dzf"
        Me._SSTab1_TabPage3.Controls.Add(Me.Dzf)
        '
        'Dqd
        '
        Me.Dqd.Location = New System.Drawing.Point(180, 7)
        Me.Dqd.Size = New System.Drawing.Size(90, 16)
        Me.Dqd.Name = "Dqd"
        Me.Dqd.Text = "Dqd"
        Me.Dqd.Checked = True
        Me._SSTab1_TabPage3.Controls.Add(Me.Dqd)
        '
        'Dhz
        '
        Me.Dhz.Location = New System.Drawing.Point(275, 7)
        Me.Dhz.Size = New System.Drawing.Size(90, 16)
        Me.Dhz.Name = "Dhz"
        Me.Dhz.Text = "Dhz"
        Me._SSTab1_TabPage3.Controls.Add(Me.Dhz)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(5, 34)
        Me.Label14.Size = New System.Drawing.Size(380, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Label14"
        Me._SSTab1_TabPage3.Controls.Add(Me.Label14)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(5, 52)
        Me.Label15.Size = New System.Drawing.Size(380, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Label15"
        Me._SSTab1_TabPage3.Controls.Add(Me.Label15)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(5, 8)
        Me.Label10.Size = New System.Drawing.Size(60, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Label10"
        Me._SSTab1_TabPage4.Controls.Add(Me.Label10)
        '
        'Ecz
        '
        Me.Ecz.Location = New System.Drawing.Point(70, 5)
        Me.Ecz.Size = New System.Drawing.Size(200, 21)
        Me.Ecz.Name = "Ecz"
        Me._SSTab1_TabPage4.Controls.Add(Me.Ecz)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(5, 34)
        Me.Label11.Size = New System.Drawing.Size(60, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Label11"
        Me._SSTab1_TabPage4.Controls.Add(Me.Label11)
        '
        'Eth
        '
        Me.Eth.Location = New System.Drawing.Point(70, 31)
        Me.Eth.Size = New System.Drawing.Size(200, 21)
        Me.Eth.Name = "Eth"
        Me._SSTab1_TabPage4.Controls.Add(Me.Eth)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(5, 8)
        Me.Label16.Size = New System.Drawing.Size(60, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Label16"
        Me._SSTab1_TabPage5.Controls.Add(Me.Label16)
        '
        'Picture4
        '
        Me.Picture4.Location = New System.Drawing.Point(70, 3)
        Me.Picture4.Size = New System.Drawing.Size(310, 25)
        Me.Picture4.Name = "Picture4"
        Me._SSTab1_TabPage5.Controls.Add(Me.Picture4)
        '
        'Fzf
        '
        Me.Fzf.Location = New System.Drawing.Point(0, 2)
        Me.Fzf.Size = New System.Drawing.Size(100, 21)
        Me.Fzf.Name = "Fzf"
        Me.Picture4.Controls.Add(Me.Fzf)
        '
        'Fqd
        '
        Me.Fqd.Location = New System.Drawing.Point(110, 4)
        Me.Fqd.Size = New System.Drawing.Size(90, 16)
        Me.Fqd.Name = "Fqd"
        Me.Fqd.Text = "Fqd"
        Me.Fqd.Checked = True
        Me.Picture4.Controls.Add(Me.Fqd)
        '
        'Fhz
        '
        Me.Fhz.Location = New System.Drawing.Point(205, 4)
        Me.Fhz.Size = New System.Drawing.Size(90, 16)
        Me.Fhz.Name = "Fhz"
        Me.Fhz.Text = "Fhz"
        Me.Picture4.Controls.Add(Me.Fhz)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(5, 34)
        Me.Label17.Size = New System.Drawing.Size(380, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Label17"
        Me._SSTab1_TabPage5.Controls.Add(Me.Label17)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(5, 52)
        Me.Label7.Size = New System.Drawing.Size(380, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me._SSTab1_TabPage5.Controls.Add(Me.Label7)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(5, 70)
        Me.Label8.Size = New System.Drawing.Size(380, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me._SSTab1_TabPage5.Controls.Add(Me.Label8)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(5, 88)
        Me.Label12.Size = New System.Drawing.Size(380, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Label12"
        Me._SSTab1_TabPage5.Controls.Add(Me.Label12)
        '
        'List1
        '
        Me.List1.Location = New System.Drawing.Point(410, 410)
        Me.List1.Size = New System.Drawing.Size(185, 95)
        Me.List1.Name = "List1"
        Me.Controls.Add(Me.List1)
        '
        'Frame1
        '
        Me.Frame1.Location = New System.Drawing.Point(410, 505)
        Me.Frame1.Size = New System.Drawing.Size(185, 95)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Text = "Frame1"
        Me.Controls.Add(Me.Frame1)
        '
        'EXT
        '
        Me.EXT.Location = New System.Drawing.Point(10, 16)
        Me.EXT.Size = New System.Drawing.Size(80, 21)
        Me.EXT.Name = "EXT"
        Me.Frame1.Controls.Add(Me.EXT)
        '
        'Check2
        '
        Me.Check2.Location = New System.Drawing.Point(95, 18)
        Me.Check2.Size = New System.Drawing.Size(85, 16)
        Me.Check2.Name = "Check2"
        Me.Check2.Text = "Check2"
        Me.Frame1.Controls.Add(Me.Check2)
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(95, 38)
        Me.CheckBox2.Size = New System.Drawing.Size(85, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "CheckBox2"
        Me.Frame1.Controls.Add(Me.CheckBox2)
        '
        'Check1
        '
        Me.Check1.Location = New System.Drawing.Point(10, 42)
        Me.Check1.Size = New System.Drawing.Size(80, 16)
        Me.Check1.Name = "Check1"
        Me.Check1.Text = "Check1"
        Me.Frame1.Controls.Add(Me.Check1)
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(10, 62)
        Me.Command1.Size = New System.Drawing.Size(80, 25)
        Me.Command1.Name = "Command1"
        Me.Command1.Text = "Command1"
        Me.Frame1.Controls.Add(Me.Command1)
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(95, 62)
        Me.Command3.Size = New System.Drawing.Size(80, 25)
        Me.Command3.Name = "Command3"
        Me.Command3.Text = "Command3"
        Me.Frame1.Controls.Add(Me.Command3)
        '
        'Frame2
        '
        Me.Frame2.Location = New System.Drawing.Point(5, 565)
        Me.Frame2.Size = New System.Drawing.Size(400, 40)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Text = "Frame2"
        Me.Controls.Add(Me.Frame2)
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(10, 12)
        Me.Command2.Size = New System.Drawing.Size(90, 25)
        Me.Command2.Name = "Command2"
        Me.Command2.Text = "Command2"
        Me.Frame2.Controls.Add(Me.Command2)
        '
        'Command5
        '
        Me.Command5.Location = New System.Drawing.Point(105, 12)
        Me.Command5.Size = New System.Drawing.Size(90, 25)
        Me.Command5.Name = "Command5"
        Me.Command5.Text = "Command5"
        Me.Frame2.Controls.Add(Me.Command5)
        '
        'PLXGWJM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 610)
        Me.Name = "PLXGWJM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Public WithEvents Bdz As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Picture3 As System.Windows.Forms.Panel
    Public WithEvents Czf As System.Windows.Forms.TextBox
    Public WithEvents Cqiandiao As System.Windows.Forms.RadioButton
    Public WithEvents Chz As System.Windows.Forms.RadioButton
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Dhz As System.Windows.Forms.RadioButton
    Public WithEvents Dqd As System.Windows.Forms.RadioButton
    Public WithEvents Dzf As System.Windows.Forms.TextBox
    Public WithEvents _SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Ecz As System.Windows.Forms.TextBox
    Public WithEvents Eth As System.Windows.Forms.TextBox
    Public WithEvents _SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents Fhz As System.Windows.Forms.RadioButton
    Public WithEvents Fqd As System.Windows.Forms.RadioButton
    Public WithEvents Fzf As System.Windows.Forms.TextBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Picture4 As System.Windows.Forms.Panel
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents DC As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents Command4 As System.Windows.Forms.Button
End Class
