<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SJSJ
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.oSZrow = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.oSZcol = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cWJJ = New System.Windows.Forms.CheckBox()
        Me.Czml = New System.Windows.Forms.CheckBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.DeleteBlankCheck = New System.Windows.Forms.CheckBox()
        Me.FormatCheck = New System.Windows.Forms.CheckBox()
        Me.QCGS = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.QD = New System.Windows.Forms.Button()
        Me.Csh = New System.Windows.Forms.Button()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.SZZS = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.oSZcol.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.oSZcol.SelectedIndex = 2
        '
        'Frame1
        '
        Me.Controls.Add(Me.Frame1)
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(444, 92)
        '
        'Label1
        '
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 18)
        '
        'oSZrow
        '
        Me.Frame1.Controls.Add(Me.oSZrow)
        Me.oSZrow.Location = New System.Drawing.Point(76, 20)
        Me.oSZrow.Name = "oSZrow"
        Me.oSZrow.Size = New System.Drawing.Size(70, 21)
        Me.oSZrow.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.oSZrow.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.oSZrow.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Label3.Location = New System.Drawing.Point(160, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 18)
        '
        'oSZcol
        '
        Me.Frame1.Controls.Add(Me.oSZcol)
        Me.oSZcol.Location = New System.Drawing.Point(226, 20)
        Me.oSZcol.Name = "oSZcol"
        Me.oSZcol.Size = New System.Drawing.Size(70, 20)
        Me.oSZcol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Label2.Location = New System.Drawing.Point(10, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(424, 18)
        '
        'Label4
        '
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Label4.Location = New System.Drawing.Point(10, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 18)
        '
        'Label5
        '
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Label5.Location = New System.Drawing.Point(220, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 18)
        '
        'Frame2
        '
        Me.Controls.Add(Me.Frame2)
        Me.Frame2.Location = New System.Drawing.Point(8, 104)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(444, 96)
        '
        'Option1
        '
        Me.Frame2.Controls.Add(Me.Option1)
        Me.Option1.Location = New System.Drawing.Point(10, 20)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(160, 20)
        '
        'Option2
        '
        Me.Frame2.Controls.Add(Me.Option2)
        Me.Option2.Location = New System.Drawing.Point(10, 44)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(160, 20)
        Me.Option2.Checked = True
        '
        'GroupBox6
        '
        Me.Frame2.Controls.Add(Me.GroupBox6)
        Me.GroupBox6.Location = New System.Drawing.Point(180, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(254, 80)
        '
        'cWJJ
        '
        Me.GroupBox6.Controls.Add(Me.cWJJ)
        Me.cWJJ.Location = New System.Drawing.Point(8, 16)
        Me.cWJJ.Name = "cWJJ"
        Me.cWJJ.Size = New System.Drawing.Size(160, 20)
        '
        'Czml
        '
        Me.GroupBox6.Controls.Add(Me.Czml)
        Me.Czml.Location = New System.Drawing.Point(8, 36)
        Me.Czml.Name = "Czml"
        Me.Czml.Size = New System.Drawing.Size(160, 20)
        '
        'LinkLabel3
        '
        Me.GroupBox6.Controls.Add(Me.LinkLabel3)
        Me.LinkLabel3.Location = New System.Drawing.Point(8, 58)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(160, 18)
        '
        'Frame3
        '
        Me.Controls.Add(Me.Frame3)
        Me.Frame3.Location = New System.Drawing.Point(8, 204)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(444, 50)
        '
        'Check1
        '
        Me.Frame3.Controls.Add(Me.Check1)
        Me.Check1.Location = New System.Drawing.Point(10, 20)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(100, 20)
        '
        'DeleteBlankCheck
        '
        Me.Frame3.Controls.Add(Me.DeleteBlankCheck)
        Me.DeleteBlankCheck.Location = New System.Drawing.Point(116, 20)
        Me.DeleteBlankCheck.Name = "DeleteBlankCheck"
        Me.DeleteBlankCheck.Size = New System.Drawing.Size(100, 20)
        '
        'FormatCheck
        '
        Me.Frame3.Controls.Add(Me.FormatCheck)
        Me.FormatCheck.Location = New System.Drawing.Point(222, 20)
        Me.FormatCheck.Name = "FormatCheck"
        Me.FormatCheck.Size = New System.Drawing.Size(100, 20)
        '
        'QCGS
        '
        Me.Frame3.Controls.Add(Me.QCGS)
        Me.QCGS.Location = New System.Drawing.Point(328, 20)
        Me.QCGS.Name = "QCGS"
        Me.QCGS.Size = New System.Drawing.Size(100, 20)
        '
        'GroupBox1
        '
        Me.Controls.Add(Me.GroupBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 258)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(444, 50)
        '
        'QD
        '
        Me.GroupBox1.Controls.Add(Me.QD)
        Me.QD.Location = New System.Drawing.Point(6, 18)
        Me.QD.Name = "QD"
        Me.QD.Size = New System.Drawing.Size(56, 24)
        Me.QD.Text = "确定"
        '
        'Csh
        '
        Me.GroupBox1.Controls.Add(Me.Csh)
        Me.Csh.Location = New System.Drawing.Point(68, 18)
        Me.Csh.Name = "Csh"
        Me.Csh.Size = New System.Drawing.Size(56, 24)
        Me.Csh.Text = "初始化"
        '
        'Command4
        '
        Me.GroupBox1.Controls.Add(Me.Command4)
        Me.Command4.Location = New System.Drawing.Point(130, 18)
        Me.Command4.Name = "Command4"
        Me.Command4.Size = New System.Drawing.Size(56, 24)
        '
        'Command5
        '
        Me.GroupBox1.Controls.Add(Me.Command5)
        Me.Command5.Location = New System.Drawing.Point(192, 18)
        Me.Command5.Name = "Command5"
        Me.Command5.Size = New System.Drawing.Size(56, 24)
        '
        'SZZS
        '
        Me.GroupBox1.Controls.Add(Me.SZZS)
        Me.SZZS.Location = New System.Drawing.Point(254, 18)
        Me.SZZS.Name = "SZZS"
        Me.SZZS.Size = New System.Drawing.Size(56, 24)
        '
        'Button2
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.Button2.Location = New System.Drawing.Point(316, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 24)
        '
        'Button1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.Button1.Location = New System.Drawing.Point(378, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 24)
        '
        'Label6
        '
        Me.Controls.Add(Me.Label6)
        Me.Label6.Location = New System.Drawing.Point(8, 312)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(220, 18)
        '
        'Label7
        '
        Me.Controls.Add(Me.Label7)
        Me.Label7.Location = New System.Drawing.Point(232, 312)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(220, 18)
        '
        'SJSJ
        '
        Me.ClientSize = New System.Drawing.Size(460, 336)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SJSJ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数据收集"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents QD As System.Windows.Forms.Button
    Friend WithEvents Csh As System.Windows.Forms.Button
    Friend WithEvents DeleteBlankCheck As System.Windows.Forms.CheckBox
    Friend WithEvents FormatCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents QCGS As System.Windows.Forms.CheckBox
    Friend WithEvents oSZrow As System.Windows.Forms.NumericUpDown
    Friend WithEvents oSZcol As System.Windows.Forms.ComboBox
    Friend WithEvents SZZS As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Czml As System.Windows.Forms.CheckBox
    Friend WithEvents cWJJ As System.Windows.Forms.CheckBox

    Private m_Value1 As Integer
    Private m_Value2 As Integer
    Private m_Flag1 As Boolean
    Private m_Flag2 As Boolean
End Class
