<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PLTZPZ
    Inherits System.Windows.Forms.Form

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
        Me.FW1 = New System.Windows.Forms.RadioButton()
        Me.FW2 = New System.Windows.Forms.RadioButton()
        Me.FW3 = New System.Windows.Forms.RadioButton()
        Me.chk_PLnotClosing = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.FW1.Location = New System.Drawing.Point(12, 12)
        Me.FW1.Name = "FW1"
        Me.FW1.Text = "选区"
        Me.FW2.Location = New System.Drawing.Point(112, 12)
        Me.FW2.Name = "FW2"
        Me.FW2.Text = "当前工作表"
        Me.FW3.Location = New System.Drawing.Point(212, 12)
        Me.FW3.Name = "FW3"
        Me.FW3.Text = "所有工作表"
        Me.chk_PLnotClosing.Location = New System.Drawing.Point(12, 45)
        Me.chk_PLnotClosing.Name = "chk_PLnotClosing"
        Me.chk_PLnotClosing.Size = New System.Drawing.Size(180, 24)
        Me.Button1.Location = New System.Drawing.Point(237, 45)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.Text = "关闭"
        Me.ClientSize = New System.Drawing.Size(324, 80)
        Me.Controls.Add(Me.FW1)
        Me.Controls.Add(Me.FW2)
        Me.Controls.Add(Me.FW3)
        Me.Controls.Add(Me.chk_PLnotClosing)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PLTZPZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PLTZPZ"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents FW1 As System.Windows.Forms.RadioButton
    Friend WithEvents FW2 As System.Windows.Forms.RadioButton
    Friend WithEvents FW3 As System.Windows.Forms.RadioButton
    Friend WithEvents chk_PLnotClosing As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
