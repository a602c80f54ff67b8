<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QNYCXJ
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tB1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tA1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.XD = New System.Windows.Forms.CheckBox()
        Me.tA = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.tB = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tSDE = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tKCS = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tYFGZ = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.tYCJ = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.tB1)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.tA1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.XD)
        Me.GroupBox3.Controls.Add(Me.tA)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.tB)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 209)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = ""
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(579, 93)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(327, 69)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = ""
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(327, 42)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = ""
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(551, 69)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = ""
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = ""
        '
        'tB1
        '
        Me.tB1.Location = New System.Drawing.Point(438, 64)
        Me.tB1.Margin = New System.Windows.Forms.Padding(2)
        Me.tB1.Name = ""
        Me.tB1.ReadOnly = True
        Me.tB1.Size = New System.Drawing.Size(109, 21)
        Me.tB1.TabIndex = 16
        Me.tB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(363, 69)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = ""
        Me.Label11.Size = New System.Drawing.Size(77, 12)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(550, 42)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = ""
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = ""
        '
        'tA1
        '
        Me.tA1.Location = New System.Drawing.Point(437, 37)
        Me.tA1.Margin = New System.Windows.Forms.Padding(2)
        Me.tA1.Name = ""
        Me.tA1.ReadOnly = True
        Me.tA1.Size = New System.Drawing.Size(109, 21)
        Me.tA1.TabIndex = 12
        Me.tA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(362, 42)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = ""
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = ""
        '
        'XD
        '
        Me.XD.AutoSize = True
        Me.XD.ForeColor = System.Drawing.Color.Red
        Me.XD.Location = New System.Drawing.Point(9, 18)
        Me.XD.Margin = New System.Windows.Forms.Padding(2)
        Me.XD.Name = ""
        Me.XD.Size = New System.Drawing.Size(276, 16)
        Me.XD.TabIndex = 0
        Me.XD.Text = ""
        Me.XD.UseVisualStyleBackColor = True
        '
        'tA
        '
        Me.tA.Location = New System.Drawing.Point(214, 38)
        Me.tA.Margin = New System.Windows.Forms.Padding(2)
        Me.tA.Name = ""
        Me.tA.ReadOnly = True
        Me.tA.Size = New System.Drawing.Size(109, 21)
        Me.tA.TabIndex = 10
        Me.tA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(9, 42)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = ""
        Me.Label40.Size = New System.Drawing.Size(203, 12)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = ""
        '
        'tB
        '
        Me.tB.Location = New System.Drawing.Point(214, 66)
        Me.tB.Margin = New System.Windows.Forms.Padding(2)
        Me.tB.Name = ""
        Me.tB.ReadOnly = True
        Me.tB.Size = New System.Drawing.Size(109, 21)
        Me.tB.TabIndex = 8
        Me.tB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(9, 69)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = ""
        Me.Label41.Size = New System.Drawing.Size(137, 12)
        Me.Label41.TabIndex = 7
        Me.Label41.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(39, 339)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = ""
        Me.Button1.Size = New System.Drawing.Size(104, 26)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = ""
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button4.Location = New System.Drawing.Point(343, 18)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = ""
        Me.Button4.Size = New System.Drawing.Size(51, 24)
        Me.Button4.TabIndex = 13
        Me.Button4.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button4, "")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(169, 339)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = ""
        Me.Button2.Size = New System.Drawing.Size(135, 26)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = ""
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button5.Location = New System.Drawing.Point(343, 65)
        Me.Button5.Margin = New System.Windows.Forms.Padding(2)
        Me.Button5.Name = ""
        Me.Button5.Size = New System.Drawing.Size(51, 24)
        Me.Button5.TabIndex = 16
        Me.Button5.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button5, "")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button3.Location = New System.Drawing.Point(296, 15)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = ""
        Me.Button3.Size = New System.Drawing.Size(51, 24)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button3, "")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(13, 314)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = ""
        Me.LinkLabel1.Size = New System.Drawing.Size(185, 12)
        Me.LinkLabel1.TabIndex = 15
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.tSDE)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.tKCS)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.tYFGZ)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 5)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = ""
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(579, 147)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(305, 71)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = ""
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(304, 24)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = ""
        Me.Label12.Size = New System.Drawing.Size(17, 12)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(398, 72)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = ""
        Me.Label6.Size = New System.Drawing.Size(173, 12)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = ""
        '
        'tSDE
        '
        Me.tSDE.Location = New System.Drawing.Point(239, 118)
        Me.tSDE.Margin = New System.Windows.Forms.Padding(2)
        Me.tSDE.Name = ""
        Me.tSDE.ReadOnly = True
        Me.tSDE.Size = New System.Drawing.Size(156, 21)
        Me.tSDE.TabIndex = 20
        Me.tSDE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 121)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = ""
        Me.Label5.Size = New System.Drawing.Size(221, 12)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(33, 46)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = ""
        Me.Label4.Size = New System.Drawing.Size(252, 12)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 93)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = ""
        Me.Label3.Size = New System.Drawing.Size(507, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = ""
        '
        'tKCS
        '
        Me.tKCS.BackColor = System.Drawing.Color.LemonChiffon
        Me.tKCS.Location = New System.Drawing.Point(192, 65)
        Me.tKCS.Margin = New System.Windows.Forms.Padding(2)
        Me.tKCS.Name = ""
        Me.tKCS.Size = New System.Drawing.Size(109, 21)
        Me.tKCS.TabIndex = 15
        Me.tKCS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 68)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = ""
        Me.Label2.Size = New System.Drawing.Size(167, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = ""
        '
        'tYFGZ
        '
        Me.tYFGZ.BackColor = System.Drawing.Color.LemonChiffon
        Me.tYFGZ.Location = New System.Drawing.Point(191, 18)
        Me.tYFGZ.Margin = New System.Windows.Forms.Padding(2)
        Me.tYFGZ.Name = ""
        Me.tYFGZ.Size = New System.Drawing.Size(109, 21)
        Me.tYFGZ.TabIndex = 11
        Me.tYFGZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 21)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = ""
        Me.Label1.Size = New System.Drawing.Size(173, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.tYCJ)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Location = New System.Drawing.Point(4, 157)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = ""
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(579, 48)
        Me.GroupBox5.TabIndex = 17
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = ""
        '
        'tYCJ
        '
        Me.tYCJ.BackColor = System.Drawing.Color.LemonChiffon
        Me.tYCJ.Location = New System.Drawing.Point(183, 18)
        Me.tYCJ.Margin = New System.Windows.Forms.Padding(2)
        Me.tYCJ.Name = ""
        Me.tYCJ.Size = New System.Drawing.Size(109, 21)
        Me.tYCJ.TabIndex = 11
        Me.tYCJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 21)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = ""
        Me.Label8.Size = New System.Drawing.Size(125, 12)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = ""
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(334, 339)
        Me.Button6.Margin = New System.Windows.Forms.Padding(2)
        Me.Button6.Name = ""
        Me.Button6.Size = New System.Drawing.Size(92, 26)
        Me.Button6.TabIndex = 18
        Me.Button6.Text = ""
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button7.Location = New System.Drawing.Point(471, 339)
        Me.Button7.Margin = New System.Windows.Forms.Padding(2)
        Me.Button7.Name = ""
        Me.Button7.Size = New System.Drawing.Size(92, 26)
        Me.Button7.TabIndex = 19
        Me.Button7.Text = ""
        Me.Button7.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(216, 314)
        Me.LinkLabel2.Name = ""
        Me.LinkLabel2.Size = New System.Drawing.Size(233, 12)
        Me.LinkLabel2.TabIndex = 20
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = ""
        '
        'QNYCXJ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button7
        Me.ClientSize = New System.Drawing.Size(588, 376)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button2)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ""
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.TopMost = True
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
