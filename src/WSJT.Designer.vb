Partial Class WSJT
    Inherits System.Windows.Forms.Form

#Region "Windows 窗体设计器生成的代码"

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager
        Me.components = New System.ComponentModel.Container()
        resources = New System.ComponentModel.ComponentResourceManager(GetType(WSJT))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.WSJT_JTMS_MinExcel = New System.Windows.Forms.CheckBox()
        Me.JTMS = New System.Windows.Forms.CheckBox()
        Me.ZT = New System.Windows.Forms.ComboBox()
        Me.CX = New System.Windows.Forms.ComboBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.DX = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HT_WB = New System.Windows.Forms.Button()
        Me.HT_ZX = New System.Windows.Forms.Button()
        Me.HT_SH = New System.Windows.Forms.Button()
        Me.HT_TY = New System.Windows.Forms.Button()
        Me.HT_JX = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.HT_JT = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.YS = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1.Location = New System.Drawing.Point(8, 16)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = ""
        Me.Button1.Size = New System.Drawing.Size(108, 41)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = ""
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button1, "")
        Me.Button1.UseVisualStyleBackColor = True
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox1.Location = New System.Drawing.Point(4, -6)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = ""
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1487, 76)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(1275, 19)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = ""
        Me.Button13.Size = New System.Drawing.Size(41, 39)
        Me.Button13.TabIndex = 12
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button13, "")
        Me.Button13.UseVisualStyleBackColor = True
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(1152, 19)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = ""
        Me.Button4.Size = New System.Drawing.Size(41, 39)
        Me.Button4.TabIndex = 11
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button4, "")
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button16.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.Button16.Location = New System.Drawing.Point(1193, 19)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4)
        Me.Button16.Name = ""
        Me.Button16.Size = New System.Drawing.Size(41, 39)
        Me.Button16.TabIndex = 10
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button16, "")
        Me.Button16.UseVisualStyleBackColor = True
        Me.GroupBox2.Controls.Add(Me.WSJT_JTMS_MinExcel)
        Me.GroupBox2.Controls.Add(Me.JTMS)
        Me.GroupBox2.Controls.Add(Me.ZT)
        Me.GroupBox2.Controls.Add(Me.DX)
        Me.GroupBox2.Controls.Add(Me.HT_JT)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.YS)
        Me.GroupBox2.Controls.Add(Me.CX)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.HT_WB)
        Me.GroupBox2.Controls.Add(Me.HT_ZX)
        Me.GroupBox2.Controls.Add(Me.HT_SH)
        Me.GroupBox2.Controls.Add(Me.HT_TY)
        Me.GroupBox2.Controls.Add(Me.HT_JX)
        Me.GroupBox2.Location = New System.Drawing.Point(325, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = ""
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(816, 66)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.WSJT_JTMS_MinExcel.AutoSize = True
        Me.WSJT_JTMS_MinExcel.Checked = True
        Me.WSJT_JTMS_MinExcel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WSJT_JTMS_MinExcel.Location = New System.Drawing.Point(684, 39)
        Me.WSJT_JTMS_MinExcel.Margin = New System.Windows.Forms.Padding(4)
        Me.WSJT_JTMS_MinExcel.Name = ""
        Me.WSJT_JTMS_MinExcel.Size = New System.Drawing.Size(129, 19)
        Me.WSJT_JTMS_MinExcel.TabIndex = 21
        Me.WSJT_JTMS_MinExcel.Text = ""
        Me.ToolTip1.SetToolTip(Me.WSJT_JTMS_MinExcel, "")
        Me.WSJT_JTMS_MinExcel.UseVisualStyleBackColor = True
        Me.JTMS.AutoSize = True
        Me.JTMS.Checked = True
        Me.JTMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.JTMS.Location = New System.Drawing.Point(684, 18)
        Me.JTMS.Margin = New System.Windows.Forms.Padding(4)
        Me.JTMS.Name = ""
        Me.JTMS.Size = New System.Drawing.Size(89, 19)
        Me.JTMS.TabIndex = 20
        Me.JTMS.Text = ""
        Me.ToolTip1.SetToolTip(Me.JTMS, "")
        Me.JTMS.UseVisualStyleBackColor = True
        Me.ZT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZT.FormattingEnabled = True
        Me.ZT.Location = New System.Drawing.Point(461, 28)
        Me.ZT.Margin = New System.Windows.Forms.Padding(4)
        Me.ZT.Name = ""
        Me.ZT.Size = New System.Drawing.Size(156, 23)
        Me.ZT.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.ZT, "")
        Me.DX.FormattingEnabled = True
        Me.DX.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
        Me.DX.Location = New System.Drawing.Point(625, 28)
        Me.DX.Margin = New System.Windows.Forms.Padding(4)
        Me.DX.Name = ""
        Me.DX.Size = New System.Drawing.Size(48, 23)
        Me.DX.TabIndex = 18
        Me.DX.Text = ""
        Me.ToolTip1.SetToolTip(Me.DX, "")
        Me.HT_JT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HT_JT.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.HT_JT.Location = New System.Drawing.Point(177, 20)
        Me.HT_JT.Margin = New System.Windows.Forms.Padding(4)
        Me.HT_JT.Name = ""
        Me.HT_JT.Size = New System.Drawing.Size(41, 39)
        Me.HT_JT.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.HT_JT, "")
        Me.HT_JT.UseVisualStyleBackColor = True
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(416, 34)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = ""
        Me.Label4.Size = New System.Drawing.Size(52, 15)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = ""
        Me.YS.BackColor = System.Drawing.Color.Red
        Me.YS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YS.Location = New System.Drawing.Point(379, 22)
        Me.YS.Margin = New System.Windows.Forms.Padding(4)
        Me.YS.Name = ""
        Me.YS.Size = New System.Drawing.Size(33, 35)
        Me.YS.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.YS, "")
        Me.YS.UseVisualStyleBackColor = False
        Me.CX.FormattingEnabled = True
        Me.CX.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", "", ""})
        Me.CX.Location = New System.Drawing.Point(327, 29)
        Me.CX.Margin = New System.Windows.Forms.Padding(4)
        Me.CX.Name = ""
        Me.CX.Size = New System.Drawing.Size(48, 23)
        Me.CX.TabIndex = 12
        Me.CX.Text = ""
        Me.ToolTip1.SetToolTip(Me.CX, "")
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(280, 34)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = ""
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = ""
        Me.HT_WB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HT_WB.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.HT_WB.Location = New System.Drawing.Point(219, 20)
        Me.HT_WB.Margin = New System.Windows.Forms.Padding(4)
        Me.HT_WB.Name = ""
        Me.HT_WB.Size = New System.Drawing.Size(41, 39)
        Me.HT_WB.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.HT_WB, "")
        Me.HT_WB.UseVisualStyleBackColor = True
        Me.HT_ZX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HT_ZX.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.HT_ZX.Location = New System.Drawing.Point(136, 20)
        Me.HT_ZX.Margin = New System.Windows.Forms.Padding(4)
        Me.HT_ZX.Name = ""
        Me.HT_ZX.Size = New System.Drawing.Size(41, 39)
        Me.HT_ZX.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.HT_ZX, "")
        Me.HT_ZX.UseVisualStyleBackColor = True
        Me.HT_SH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HT_SH.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.HT_SH.Location = New System.Drawing.Point(92, 20)
        Me.HT_SH.Margin = New System.Windows.Forms.Padding(4)
        Me.HT_SH.Name = ""
        Me.HT_SH.Size = New System.Drawing.Size(41, 39)
        Me.HT_SH.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.HT_SH, "")
        Me.HT_SH.UseVisualStyleBackColor = True
        Me.HT_TY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HT_TY.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.HT_TY.Location = New System.Drawing.Point(51, 20)
        Me.HT_TY.Margin = New System.Windows.Forms.Padding(4)
        Me.HT_TY.Name = ""
        Me.HT_TY.Size = New System.Drawing.Size(41, 39)
        Me.HT_TY.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.HT_TY, "")
        Me.HT_TY.UseVisualStyleBackColor = False
        Me.HT_JX.BackColor = System.Drawing.SystemColors.Control
        Me.HT_JX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HT_JX.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.HT_JX.Location = New System.Drawing.Point(8, 20)
        Me.HT_JX.Margin = New System.Windows.Forms.Padding(4)
        Me.HT_JX.Name = ""
        Me.HT_JX.Size = New System.Drawing.Size(41, 39)
        Me.HT_JX.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.HT_JX, "")
        Me.HT_JX.UseVisualStyleBackColor = False
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(124, 15)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = ""
        Me.Button8.Size = New System.Drawing.Size(96, 41)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = ""
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button8, "")
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(1233, 19)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = ""
        Me.Button6.Size = New System.Drawing.Size(41, 39)
        Me.Button6.TabIndex = 6
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button6, "")
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(1393, 19)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = ""
        Me.Button7.Size = New System.Drawing.Size(41, 39)
        Me.Button7.TabIndex = 4
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button7, "")
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(228, 16)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = ""
        Me.Button5.Size = New System.Drawing.Size(96, 41)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = ""
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button5, "")
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(1316, 19)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = ""
        Me.Button3.Size = New System.Drawing.Size(41, 39)
        Me.Button3.TabIndex = 3
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button3, "")
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(1435, 18)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = ""
        Me.Button2.Size = New System.Drawing.Size(41, 39)
        Me.Button2.TabIndex = 2
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button2, "")
        Me.Button2.UseVisualStyleBackColor = True
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(5, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = ""
        Me.PictureBox1.Size = New System.Drawing.Size(1039, 427)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(4, 66)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = ""
        Me.Panel1.Size = New System.Drawing.Size(1485, 543)
        Me.Panel1.TabIndex = 3
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = ""
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(1370, 611)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = ""
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

#End Region

End Class
