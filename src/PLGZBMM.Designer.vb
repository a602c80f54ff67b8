<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PLGZBMM
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioFold = New System.Windows.Forms.RadioButton()
        Me.Radiofiles = New System.Windows.Forms.RadioButton()
        Me.Czml = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioFold2 = New System.Windows.Forms.RadioButton()
        Me.Radiofiles2 = New System.Windows.Forms.RadioButton()
        Me.Czml2 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GZBszxmm = New System.Windows.Forms.RadioButton()
        Me.GZBqxbh = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GZBnewMM = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GZBoption1 = New System.Windows.Forms.RadioButton()
        Me.GZBoption2 = New System.Windows.Forms.RadioButton()
        Me.GZBnumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GZBoption3 = New System.Windows.Forms.RadioButton()
        Me.GZB_SH_NameText = New System.Windows.Forms.TextBox()
        Me.GZBMH = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cancels = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(5, 5)
        Me.TabControl1.Size = New System.Drawing.Size(400, 290)
        Me.TabControl1.Name = "TabControl1"
        Me.Controls.Add(Me.TabControl1)
        '
        'TabPage1
        '
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "TabPage1"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        '
        'TabPage2
        '
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "TabPage2"
        Me.TabControl1.Controls.Add(Me.TabPage2)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox6.Size = New System.Drawing.Size(380, 100)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Text = "GroupBox6"
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        '
        'RadioFold
        '
        Me.RadioFold.Location = New System.Drawing.Point(10, 20)
        Me.RadioFold.Size = New System.Drawing.Size(110, 16)
        Me.RadioFold.Name = "RadioFold"
        Me.RadioFold.Text = "RadioFold"
        Me.GroupBox6.Controls.Add(Me.RadioFold)
        '
        'Radiofiles
        '
        Me.Radiofiles.Location = New System.Drawing.Point(130, 20)
        Me.Radiofiles.Size = New System.Drawing.Size(110, 16)
        Me.Radiofiles.Name = "Radiofiles"
        Me.Radiofiles.Text = "Radiofiles"
        Me.Radiofiles.Checked = True
        Me.GroupBox6.Controls.Add(Me.Radiofiles)
        '
        'Czml
        '
        Me.Czml.Location = New System.Drawing.Point(250, 20)
        Me.Czml.Size = New System.Drawing.Size(110, 16)
        Me.Czml.Name = "Czml"
        Me.Czml.Text = "Czml"
        Me.GroupBox6.Controls.Add(Me.Czml)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 45)
        Me.Label17.Size = New System.Drawing.Size(360, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Label17"
        Me.GroupBox6.Controls.Add(Me.Label17)
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 60)
        Me.Label18.Size = New System.Drawing.Size(360, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Label18"
        Me.GroupBox6.Controls.Add(Me.Label18)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 75)
        Me.Label19.Size = New System.Drawing.Size(360, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Label19"
        Me.GroupBox6.Controls.Add(Me.Label19)
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox4.Size = New System.Drawing.Size(380, 65)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Text = "GroupBox4"
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        '
        'RadioFold2
        '
        Me.RadioFold2.Location = New System.Drawing.Point(10, 20)
        Me.RadioFold2.Size = New System.Drawing.Size(110, 16)
        Me.RadioFold2.Name = "RadioFold2"
        Me.RadioFold2.Text = "RadioFold2"
        Me.GroupBox4.Controls.Add(Me.RadioFold2)
        '
        'Radiofiles2
        '
        Me.Radiofiles2.Location = New System.Drawing.Point(130, 20)
        Me.Radiofiles2.Size = New System.Drawing.Size(110, 16)
        Me.Radiofiles2.Name = "Radiofiles2"
        Me.Radiofiles2.Text = "Radiofiles2"
        Me.Radiofiles2.Checked = True
        Me.GroupBox4.Controls.Add(Me.Radiofiles2)
        '
        'Czml2
        '
        Me.Czml2.Location = New System.Drawing.Point(250, 20)
        Me.Czml2.Size = New System.Drawing.Size(110, 16)
        Me.Czml2.Name = "Czml2"
        Me.Czml2.Text = "Czml2"
        Me.GroupBox4.Controls.Add(Me.Czml2)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 42)
        Me.Label20.Size = New System.Drawing.Size(360, 14)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Label20"
        Me.GroupBox4.Controls.Add(Me.Label20)
        '
        'GZBszxmm
        '
        Me.GZBszxmm.Location = New System.Drawing.Point(10, 78)
        Me.GZBszxmm.Size = New System.Drawing.Size(110, 16)
        Me.GZBszxmm.Name = "GZBszxmm"
        Me.GZBszxmm.Text = "GZBszxmm"
        Me.GZBszxmm.Checked = True
        Me.TabPage2.Controls.Add(Me.GZBszxmm)
        '
        'GZBqxbh
        '
        Me.GZBqxbh.Location = New System.Drawing.Point(130, 78)
        Me.GZBqxbh.Size = New System.Drawing.Size(110, 16)
        Me.GZBqxbh.Name = "GZBqxbh"
        Me.GZBqxbh.Text = "GZBqxbh"
        Me.TabPage2.Controls.Add(Me.GZBqxbh)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 104)
        Me.Label14.Size = New System.Drawing.Size(70, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Label14"
        Me.TabPage2.Controls.Add(Me.Label14)
        '
        'GZBnewMM
        '
        Me.GZBnewMM.Location = New System.Drawing.Point(85, 100)
        Me.GZBnewMM.Size = New System.Drawing.Size(150, 21)
        Me.GZBnewMM.Name = "GZBnewMM"
        Me.TabPage2.Controls.Add(Me.GZBnewMM)
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(5, 128)
        Me.GroupBox3.Size = New System.Drawing.Size(380, 105)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "GroupBox3"
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        '
        'GZBoption1
        '
        Me.GZBoption1.Location = New System.Drawing.Point(10, 20)
        Me.GZBoption1.Size = New System.Drawing.Size(110, 16)
        Me.GZBoption1.Name = "GZBoption1"
        Me.GZBoption1.Text = "GZBoption1"
        Me.GZBoption1.Checked = True
        Me.GroupBox3.Controls.Add(Me.GZBoption1)
        '
        'GZBoption2
        '
        Me.GZBoption2.Location = New System.Drawing.Point(10, 45)
        Me.GZBoption2.Size = New System.Drawing.Size(110, 16)
        Me.GZBoption2.Name = "GZBoption2"
        Me.GZBoption2.Text = "GZBoption2"
        Me.GroupBox3.Controls.Add(Me.GZBoption2)
        '
        'GZBnumericUpDown1
        '
        Me.GZBnumericUpDown1.Location = New System.Drawing.Point(130, 43)
        Me.GZBnumericUpDown1.Size = New System.Drawing.Size(60, 21)
        Me.GZBnumericUpDown1.Name = "GZBnumericUpDown1"
        Me.GroupBox3.Controls.Add(Me.GZBnumericUpDown1)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(200, 47)
        Me.Label15.Size = New System.Drawing.Size(80, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Label15"
        Me.GroupBox3.Controls.Add(Me.Label15)
        '
        'GZBoption3
        '
        Me.GZBoption3.Location = New System.Drawing.Point(10, 70)
        Me.GZBoption3.Size = New System.Drawing.Size(110, 16)
        Me.GZBoption3.Name = "GZBoption3"
        Me.GZBoption3.Text = "GZBoption3"
        Me.GroupBox3.Controls.Add(Me.GZBoption3)
        '
        'GZB_SH_NameText
        '
        Me.GZB_SH_NameText.Location = New System.Drawing.Point(130, 68)
        Me.GZB_SH_NameText.Size = New System.Drawing.Size(130, 21)
        Me.GZB_SH_NameText.Name = "GZB_SH_NameText"
        Me.GroupBox3.Controls.Add(Me.GZB_SH_NameText)
        '
        'GZBMH
        '
        Me.GZBMH.Location = New System.Drawing.Point(270, 70)
        Me.GZBMH.Size = New System.Drawing.Size(100, 16)
        Me.GZBMH.Name = "GZBMH"
        Me.GZBMH.Text = "GZBMH"
        Me.GroupBox3.Controls.Add(Me.GZBMH)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 88)
        Me.Label16.Size = New System.Drawing.Size(360, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Label16"
        Me.GroupBox3.Controls.Add(Me.Label16)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 240)
        Me.Label1.Size = New System.Drawing.Size(370, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.TabPage2.Controls.Add(Me.Label1)
        '
        'Cancels
        '
        Me.Cancels.Location = New System.Drawing.Point(315, 300)
        Me.Cancels.Size = New System.Drawing.Size(90, 28)
        Me.Cancels.Name = "Cancels"
        Me.Cancels.Text = "Cancels"
        Me.Controls.Add(Me.Cancels)
        '
        'PLGZBMM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 335)
        Me.CancelButton = Me.Cancels
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "PLGZBMM"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Cancels As System.Windows.Forms.Button
End Class
