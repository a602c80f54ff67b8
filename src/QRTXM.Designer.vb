<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QRTXM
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
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txmComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txmComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txmComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txmTextBox1 = New System.Windows.Forms.TextBox()
        Me.txmRadioButton1 = New System.Windows.Forms.RadioButton()
        Me.txmCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.JJ = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.txmButton5 = New System.Windows.Forms.Button()
        Me.PicSB = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(330, 210)
        Me.GroupBox6.Text = "GroupBox6"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 16)
        Me.Label17.Text = "Label17"
        Me.GroupBox6.Controls.Add(Me.Label17)
        '
        'txmComboBox1
        '
        Me.txmComboBox1.Location = New System.Drawing.Point(95, 18)
        Me.txmComboBox1.Name = "txmComboBox1"
        Me.txmComboBox1.Size = New System.Drawing.Size(130, 20)
        Me.txmComboBox1.Items.AddRange(New Object() {"QR_CODE", "CODE_128", "CODE_39", "EAN_13", "PDF_417", "DATA_MATRIX"})
        Me.txmComboBox1.Text = "QR_CODE"
        Me.GroupBox6.Controls.Add(Me.txmComboBox1)
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 16)
        Me.Label18.Text = "Label18"
        Me.GroupBox6.Controls.Add(Me.Label18)
        '
        'txmComboBox2
        '
        Me.txmComboBox2.Location = New System.Drawing.Point(95, 44)
        Me.txmComboBox2.Name = "txmComboBox2"
        Me.txmComboBox2.Size = New System.Drawing.Size(130, 20)
        Me.txmComboBox2.Items.AddRange(New Object() {"100", "200", "300", "400"})
        Me.txmComboBox2.Text = "200"
        Me.GroupBox6.Controls.Add(Me.txmComboBox2)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 74)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 16)
        Me.Label19.Text = "Label19"
        Me.GroupBox6.Controls.Add(Me.Label19)
        '
        'txmComboBox3
        '
        Me.txmComboBox3.Location = New System.Drawing.Point(95, 70)
        Me.txmComboBox3.Name = "txmComboBox3"
        Me.txmComboBox3.Size = New System.Drawing.Size(130, 20)
        Me.txmComboBox3.Items.AddRange(New Object() {"100", "200", "300", "400"})
        Me.txmComboBox3.Text = "200"
        Me.GroupBox6.Controls.Add(Me.txmComboBox3)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 100)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 16)
        Me.Label20.Text = "Label20"
        Me.GroupBox6.Controls.Add(Me.Label20)
        '
        'txmTextBox1
        '
        Me.txmTextBox1.Location = New System.Drawing.Point(95, 96)
        Me.txmTextBox1.Name = "txmTextBox1"
        Me.txmTextBox1.Size = New System.Drawing.Size(220, 20)
        Me.txmTextBox1.Text = ""
        Me.GroupBox6.Controls.Add(Me.txmTextBox1)
        '
        'txmRadioButton1
        '
        Me.txmRadioButton1.Location = New System.Drawing.Point(10, 124)
        Me.txmRadioButton1.Name = "txmRadioButton1"
        Me.txmRadioButton1.Size = New System.Drawing.Size(130, 18)
        Me.txmRadioButton1.Text = "txmRadioButton1"
        Me.GroupBox6.Controls.Add(Me.txmRadioButton1)
        '
        'txmCheckBox1
        '
        Me.txmCheckBox1.Location = New System.Drawing.Point(150, 124)
        Me.txmCheckBox1.Name = "txmCheckBox1"
        Me.txmCheckBox1.Size = New System.Drawing.Size(130, 18)
        Me.txmCheckBox1.Text = "txmCheckBox1"
        Me.GroupBox6.Controls.Add(Me.txmCheckBox1)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(10, 150)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 16)
        Me.Label21.Text = "Label21"
        Me.GroupBox6.Controls.Add(Me.Label21)
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(95, 150)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 16)
        Me.Label23.Text = "Label23"
        Me.GroupBox6.Controls.Add(Me.Label23)
        '
        'JJ
        '
        Me.JJ.Location = New System.Drawing.Point(180, 150)
        Me.JJ.Name = "JJ"
        Me.JJ.Size = New System.Drawing.Size(80, 16)
        Me.JJ.Text = "JJ"
        Me.GroupBox6.Controls.Add(Me.JJ)
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(265, 150)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 16)
        Me.Label24.Text = "Label24"
        Me.GroupBox6.Controls.Add(Me.Label24)
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(10, 176)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(100, 26)
        Me.Button12.Text = "Button12"
        Me.GroupBox6.Controls.Add(Me.Button12)
        '
        'txmButton5
        '
        Me.txmButton5.Location = New System.Drawing.Point(120, 176)
        Me.txmButton5.Name = "txmButton5"
        Me.txmButton5.Size = New System.Drawing.Size(100, 26)
        Me.txmButton5.Text = "txmButton5"
        Me.GroupBox6.Controls.Add(Me.txmButton5)
        '
        'PicSB
        '
        Me.PicSB.Location = New System.Drawing.Point(340, 10)
        Me.PicSB.Name = "PicSB"
        Me.PicSB.Size = New System.Drawing.Size(205, 205)
        Me.PicSB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'QRTXM
        '
        Me.ClientSize = New System.Drawing.Size(550, 222)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.PicSB)
        Me.Name = "QRTXM"
        Me.Text = "QRTXM"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents PicSB As System.Windows.Forms.PictureBox
End Class
