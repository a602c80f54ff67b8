Imports System.Runtime.InteropServices.Marshal
Imports System.IO.Compression

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Excel = Microsoft.Office.Interop.Excel.Application

Partial Public Class PL
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.批注 = New System.Windows.Forms.TabPage()
        Me.Command45 = New System.Windows.Forms.Button()
        Me.替换批注内容 = New System.Windows.Forms.Button()
        Me.Command84 = New System.Windows.Forms.Button()
        Me.Command111 = New System.Windows.Forms.Button()
        Me.Command102 = New System.Windows.Forms.Button()
        Me.Command109 = New System.Windows.Forms.Button()
        Me.Command110 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.颜色 = New System.Windows.Forms.TabPage()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Command50 = New System.Windows.Forms.Button()
        Me.Command49 = New System.Windows.Forms.Button()
        Me.超链接 = New System.Windows.Forms.TabPage()
        Me.Command103 = New System.Windows.Forms.Button()
        Me.读取超链接内容 = New System.Windows.Forms.Button()
        Me.Command46 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.删除 = New System.Windows.Forms.TabPage()
        Me.Command81 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Command83 = New System.Windows.Forms.Button()
        Me.Command47 = New System.Windows.Forms.Button()
        Me.简繁 = New System.Windows.Forms.TabPage()
        Me.Command42 = New System.Windows.Forms.Button()
        Me.Command43 = New System.Windows.Forms.Button()
        Me.其他 = New System.Windows.Forms.TabPage()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Command101 = New System.Windows.Forms.Button()
        Me.Command113 = New System.Windows.Forms.Button()
        Me.Command100 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Command48 = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.FW3 = New System.Windows.Forms.RadioButton()
        Me.FW2 = New System.Windows.Forms.RadioButton()
        Me.FW1 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk_PLnotClosing = New System.Windows.Forms.CheckBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.批注.SuspendLayout()
        Me.颜色.SuspendLayout()
        Me.超链接.SuspendLayout()
        Me.删除.SuspendLayout()
        Me.简繁.SuspendLayout()
        Me.其他.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.TabControl1)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(0, 1)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(455, 264)
        Me.Frame1.TabIndex = 46
        Me.Frame1.TabStop = False
        Me.Frame1.Text = ""
        Me.TabControl1.Controls.Add(Me.批注)
        Me.TabControl1.Controls.Add(Me.颜色)
        Me.TabControl1.Controls.Add(Me.超链接)
        Me.TabControl1.Controls.Add(Me.删除)
        Me.TabControl1.Controls.Add(Me.简繁)
        Me.TabControl1.Controls.Add(Me.其他)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl1.ItemSize = New System.Drawing.Size(60, 25)
        Me.TabControl1.Location = New System.Drawing.Point(9, 62)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(441, 198)
        Me.TabControl1.TabIndex = 158
        Me.批注.Controls.Add(Me.Button3)
        Me.批注.Controls.Add(Me.替换批注内容)
        Me.批注.Controls.Add(Me.Command45)
        Me.批注.Controls.Add(Me.Command111)
        Me.批注.Controls.Add(Me.Command102)
        Me.批注.Controls.Add(Me.Command109)
        Me.批注.Controls.Add(Me.Command110)
        Me.批注.Controls.Add(Me.Command84)
        Me.批注.Location = New System.Drawing.Point(4, 29)
        Me.批注.Margin = New System.Windows.Forms.Padding(2)
        Me.批注.Name = "批注"
        Me.批注.Padding = New System.Windows.Forms.Padding(2)
        Me.批注.Size = New System.Drawing.Size(433, 165)
        Me.批注.TabIndex = 0
        Me.批注.Text = "批注"
        Me.批注.UseVisualStyleBackColor = True
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(160, 115)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(111, 35)
        Me.Button3.TabIndex = 156
        Me.Button3.Tag = ""
        Me.Button3.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button3, "")
        Me.Button3.UseVisualStyleBackColor = False
        Me.替换批注内容.BackColor = System.Drawing.SystemColors.Control
        Me.替换批注内容.Cursor = System.Windows.Forms.Cursors.Hand
        Me.替换批注内容.ForeColor = System.Drawing.SystemColors.ControlText
        Me.替换批注内容.Location = New System.Drawing.Point(299, 15)
        Me.替换批注内容.Margin = New System.Windows.Forms.Padding(2)
        Me.替换批注内容.Name = "替换批注内容"
        Me.替换批注内容.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.替换批注内容.Size = New System.Drawing.Size(111, 35)
        Me.替换批注内容.TabIndex = 155
        Me.替换批注内容.Tag = ""
        Me.替换批注内容.Text = "替换批注内容"
        Me.ToolTip1.SetToolTip(Me.替换批注内容, "")
        Me.替换批注内容.UseVisualStyleBackColor = False
        Me.Command45.BackColor = System.Drawing.SystemColors.Control
        Me.Command45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command45.Location = New System.Drawing.Point(11, 67)
        Me.Command45.Margin = New System.Windows.Forms.Padding(2)
        Me.Command45.Name = "Command45"
        Me.Command45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command45.Size = New System.Drawing.Size(111, 35)
        Me.Command45.TabIndex = 138
        Me.Command45.Tag = ""
        Me.Command45.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command45, "")
        Me.Command45.UseVisualStyleBackColor = False
        Me.Command111.BackColor = System.Drawing.SystemColors.Control
        Me.Command111.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command111.Location = New System.Drawing.Point(160, 68)
        Me.Command111.Margin = New System.Windows.Forms.Padding(2)
        Me.Command111.Name = "Command111"
        Me.Command111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command111.Size = New System.Drawing.Size(111, 35)
        Me.Command111.TabIndex = 154
        Me.Command111.Tag = ""
        Me.Command111.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command111, "")
        Me.Command111.UseVisualStyleBackColor = False
        Me.Command102.BackColor = System.Drawing.SystemColors.Control
        Me.Command102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command102.Location = New System.Drawing.Point(160, 15)
        Me.Command102.Margin = New System.Windows.Forms.Padding(2)
        Me.Command102.Name = "Command102"
        Me.Command102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command102.Size = New System.Drawing.Size(111, 35)
        Me.Command102.TabIndex = 150
        Me.Command102.Tag = ""
        Me.Command102.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command102, "")
        Me.Command102.UseVisualStyleBackColor = False
        Me.Command109.BackColor = System.Drawing.SystemColors.Control
        Me.Command109.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command109.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command109.Location = New System.Drawing.Point(11, 15)
        Me.Command109.Margin = New System.Windows.Forms.Padding(2)
        Me.Command109.Name = "Command109"
        Me.Command109.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command109.Size = New System.Drawing.Size(111, 35)
        Me.Command109.TabIndex = 152
        Me.Command109.Tag = ""
        Me.Command109.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command109, "")
        Me.Command109.UseVisualStyleBackColor = False
        Me.Command110.BackColor = System.Drawing.SystemColors.Control
        Me.Command110.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command110.Location = New System.Drawing.Point(11, 116)
        Me.Command110.Margin = New System.Windows.Forms.Padding(2)
        Me.Command110.Name = "Command110"
        Me.Command110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command110.Size = New System.Drawing.Size(111, 35)
        Me.Command110.TabIndex = 153
        Me.Command110.Tag = ""
        Me.Command110.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command110, "")
        Me.Command110.UseVisualStyleBackColor = False
        Me.Command84.BackColor = System.Drawing.SystemColors.Control
        Me.Command84.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command84.Location = New System.Drawing.Point(299, 67)
        Me.Command84.Margin = New System.Windows.Forms.Padding(2)
        Me.Command84.Name = "Command84"
        Me.Command84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command84.Size = New System.Drawing.Size(111, 35)
        Me.Command84.TabIndex = 146
        Me.Command84.Tag = ""
        Me.Command84.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command84, "")
        Me.Command84.UseVisualStyleBackColor = False
        Me.颜色.Controls.Add(Me.Button5)
        Me.颜色.Controls.Add(Me.LinkLabel1)
        Me.颜色.Controls.Add(Me.Label2)
        Me.颜色.Controls.Add(Me.Command50)
        Me.颜色.Controls.Add(Me.Command49)
        Me.颜色.Location = New System.Drawing.Point(4, 29)
        Me.颜色.Margin = New System.Windows.Forms.Padding(2)
        Me.颜色.Name = "颜色"
        Me.颜色.Padding = New System.Windows.Forms.Padding(2)
        Me.颜色.Size = New System.Drawing.Size(433, 165)
        Me.颜色.TabIndex = 1
        Me.颜色.Text = "颜色"
        Me.颜色.UseVisualStyleBackColor = True
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button5.Location = New System.Drawing.Point(299, 39)
        Me.Button5.Margin = New System.Windows.Forms.Padding(2)
        Me.Button5.Name = "Button5"
        Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button5.Size = New System.Drawing.Size(109, 32)
        Me.Button5.TabIndex = 146
        Me.Button5.Tag = ""
        Me.Button5.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button5, "")
        Me.Button5.UseVisualStyleBackColor = False
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Location = New System.Drawing.Point(345, 104)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1.TabIndex = 145
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = ""
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(15, 104)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(317, 12)
        Me.Label2.TabIndex = 144
        Me.Label2.Text = ""
        Me.Command50.BackColor = System.Drawing.SystemColors.Control
        Me.Command50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command50.Location = New System.Drawing.Point(160, 39)
        Me.Command50.Margin = New System.Windows.Forms.Padding(2)
        Me.Command50.Name = "Command50"
        Me.Command50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command50.Size = New System.Drawing.Size(109, 32)
        Me.Command50.TabIndex = 143
        Me.Command50.Tag = ""
        Me.Command50.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command50, "")
        Me.Command50.UseVisualStyleBackColor = False
        Me.Command49.BackColor = System.Drawing.SystemColors.Control
        Me.Command49.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command49.Location = New System.Drawing.Point(17, 39)
        Me.Command49.Margin = New System.Windows.Forms.Padding(2)
        Me.Command49.Name = "Command49"
        Me.Command49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command49.Size = New System.Drawing.Size(109, 32)
        Me.Command49.TabIndex = 142
        Me.Command49.Tag = ""
        Me.Command49.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command49, "")
        Me.Command49.UseVisualStyleBackColor = False
        Me.超链接.Controls.Add(Me.Command103)
        Me.超链接.Controls.Add(Me.读取超链接内容)
        Me.超链接.Controls.Add(Me.Command46)
        Me.超链接.Controls.Add(Me.Button1)
        Me.超链接.Location = New System.Drawing.Point(4, 29)
        Me.超链接.Margin = New System.Windows.Forms.Padding(2)
        Me.超链接.Name = "超链接"
        Me.超链接.Size = New System.Drawing.Size(433, 165)
        Me.超链接.TabIndex = 3
        Me.超链接.Text = "超链接"
        Me.超链接.UseVisualStyleBackColor = True
        Me.Command103.BackColor = System.Drawing.SystemColors.Control
        Me.Command103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command103.Location = New System.Drawing.Point(154, 39)
        Me.Command103.Margin = New System.Windows.Forms.Padding(2)
        Me.Command103.Name = "Command103"
        Me.Command103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command103.Size = New System.Drawing.Size(118, 31)
        Me.Command103.TabIndex = 151
        Me.Command103.Tag = ""
        Me.Command103.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command103, "")
        Me.Command103.UseVisualStyleBackColor = False
        Me.读取超链接内容.BackColor = System.Drawing.SystemColors.Control
        Me.读取超链接内容.Cursor = System.Windows.Forms.Cursors.Hand
        Me.读取超链接内容.ForeColor = System.Drawing.SystemColors.ControlText
        Me.读取超链接内容.Location = New System.Drawing.Point(6, 39)
        Me.读取超链接内容.Margin = New System.Windows.Forms.Padding(2)
        Me.读取超链接内容.Name = "读取超链接内容"
        Me.读取超链接内容.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.读取超链接内容.Size = New System.Drawing.Size(129, 31)
        Me.读取超链接内容.TabIndex = 157
        Me.读取超链接内容.Tag = ""
        Me.读取超链接内容.Text = "读取超链接内容"
        Me.ToolTip1.SetToolTip(Me.读取超链接内容, "")
        Me.读取超链接内容.UseVisualStyleBackColor = False
        Me.Command46.BackColor = System.Drawing.SystemColors.Control
        Me.Command46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command46.Location = New System.Drawing.Point(298, 39)
        Me.Command46.Margin = New System.Windows.Forms.Padding(2)
        Me.Command46.Name = "Command46"
        Me.Command46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command46.Size = New System.Drawing.Size(118, 31)
        Me.Command46.TabIndex = 139
        Me.Command46.Tag = ""
        Me.Command46.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command46, "")
        Me.Command46.UseVisualStyleBackColor = False
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(6, 102)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(170, 31)
        Me.Button1.TabIndex = 156
        Me.Button1.Tag = ""
        Me.Button1.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button1, "")
        Me.Button1.UseVisualStyleBackColor = False
        Me.删除.Controls.Add(Me.Command81)
        Me.删除.Controls.Add(Me.Button2)
        Me.删除.Controls.Add(Me.Command83)
        Me.删除.Controls.Add(Me.Command47)
        Me.删除.Location = New System.Drawing.Point(4, 29)
        Me.删除.Margin = New System.Windows.Forms.Padding(2)
        Me.删除.Name = "删除"
        Me.删除.Size = New System.Drawing.Size(433, 165)
        Me.删除.TabIndex = 4
        Me.删除.Text = "删除"
        Me.删除.UseVisualStyleBackColor = True
        Me.Command81.BackColor = System.Drawing.SystemColors.Control
        Me.Command81.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command81.Location = New System.Drawing.Point(6, 31)
        Me.Command81.Margin = New System.Windows.Forms.Padding(2)
        Me.Command81.Name = "Command81"
        Me.Command81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command81.Size = New System.Drawing.Size(128, 35)
        Me.Command81.TabIndex = 144
        Me.Command81.Tag = ""
        Me.Command81.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command81, "")
        Me.Command81.UseVisualStyleBackColor = False
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(6, 90)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(128, 35)
        Me.Button2.TabIndex = 156
        Me.Button2.Tag = ""
        Me.Button2.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button2, "")
        Me.Button2.UseVisualStyleBackColor = False
        Me.Command83.BackColor = System.Drawing.SystemColors.Control
        Me.Command83.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command83.Location = New System.Drawing.Point(165, 31)
        Me.Command83.Margin = New System.Windows.Forms.Padding(2)
        Me.Command83.Name = "Command83"
        Me.Command83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command83.Size = New System.Drawing.Size(117, 35)
        Me.Command83.TabIndex = 145
        Me.Command83.Tag = ""
        Me.Command83.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command83, "")
        Me.Command83.UseVisualStyleBackColor = False
        Me.Command47.BackColor = System.Drawing.SystemColors.Control
        Me.Command47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command47.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Command47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command47.Location = New System.Drawing.Point(165, 90)
        Me.Command47.Margin = New System.Windows.Forms.Padding(2)
        Me.Command47.Name = "Command47"
        Me.Command47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command47.Size = New System.Drawing.Size(233, 35)
        Me.Command47.TabIndex = 140
        Me.Command47.Tag = ""
        Me.Command47.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command47, "")
        Me.Command47.UseVisualStyleBackColor = False
        Me.简繁.Controls.Add(Me.Command42)
        Me.简繁.Controls.Add(Me.Command43)
        Me.简繁.Location = New System.Drawing.Point(4, 29)
        Me.简繁.Margin = New System.Windows.Forms.Padding(2)
        Me.简繁.Name = "简繁"
        Me.简繁.Size = New System.Drawing.Size(433, 165)
        Me.简繁.TabIndex = 5
        Me.简繁.Text = "简繁"
        Me.简繁.UseVisualStyleBackColor = True
        Me.Command42.BackColor = System.Drawing.SystemColors.Control
        Me.Command42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command42.Location = New System.Drawing.Point(14, 67)
        Me.Command42.Margin = New System.Windows.Forms.Padding(2)
        Me.Command42.Name = "Command42"
        Me.Command42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command42.Size = New System.Drawing.Size(127, 32)
        Me.Command42.TabIndex = 135
        Me.Command42.Tag = ""
        Me.Command42.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command42, "")
        Me.Command42.UseVisualStyleBackColor = False
        Me.Command43.BackColor = System.Drawing.SystemColors.Control
        Me.Command43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command43.Location = New System.Drawing.Point(161, 67)
        Me.Command43.Margin = New System.Windows.Forms.Padding(2)
        Me.Command43.Name = "Command43"
        Me.Command43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command43.Size = New System.Drawing.Size(127, 32)
        Me.Command43.TabIndex = 136
        Me.Command43.Tag = ""
        Me.Command43.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command43, "")
        Me.Command43.UseVisualStyleBackColor = False
        Me.其他.Controls.Add(Me.Button7)
        Me.其他.Controls.Add(Me.Button6)
        Me.其他.Controls.Add(Me.Command101)
        Me.其他.Controls.Add(Me.Command113)
        Me.其他.Controls.Add(Me.Command100)
        Me.其他.Controls.Add(Me.Button4)
        Me.其他.Controls.Add(Me.Command48)
        Me.其他.Location = New System.Drawing.Point(4, 29)
        Me.其他.Margin = New System.Windows.Forms.Padding(2)
        Me.其他.Name = "其他"
        Me.其他.Size = New System.Drawing.Size(433, 165)
        Me.其他.TabIndex = 6
        Me.其他.Text = "其他"
        Me.其他.UseVisualStyleBackColor = True
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button7.Location = New System.Drawing.Point(10, 116)
        Me.Button7.Margin = New System.Windows.Forms.Padding(2)
        Me.Button7.Name = "Button7"
        Me.Button7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button7.Size = New System.Drawing.Size(152, 32)
        Me.Button7.TabIndex = 157
        Me.Button7.Tag = ""
        Me.Button7.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button7, "")
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button6.Location = New System.Drawing.Point(307, 20)
        Me.Button6.Margin = New System.Windows.Forms.Padding(2)
        Me.Button6.Name = "Button6"
        Me.Button6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button6.Size = New System.Drawing.Size(112, 32)
        Me.Button6.TabIndex = 156
        Me.Button6.Tag = ""
        Me.Button6.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button6, "")
        Me.Button6.UseVisualStyleBackColor = False
        Me.Command101.BackColor = System.Drawing.SystemColors.Control
        Me.Command101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command101.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Command101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command101.Location = New System.Drawing.Point(10, 69)
        Me.Command101.Margin = New System.Windows.Forms.Padding(2)
        Me.Command101.Name = "Command101"
        Me.Command101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command101.Size = New System.Drawing.Size(152, 32)
        Me.Command101.TabIndex = 149
        Me.Command101.Tag = ""
        Me.Command101.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command101, "")
        Me.Command101.UseVisualStyleBackColor = False
        Me.Command113.BackColor = System.Drawing.SystemColors.Control
        Me.Command113.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command113.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Command113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command113.Location = New System.Drawing.Point(10, 20)
        Me.Command113.Margin = New System.Windows.Forms.Padding(2)
        Me.Command113.Name = "Command113"
        Me.Command113.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command113.Size = New System.Drawing.Size(152, 32)
        Me.Command113.TabIndex = 155
        Me.Command113.Tag = ""
        Me.Command113.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command113, "")
        Me.Command113.UseVisualStyleBackColor = False
        Me.Command100.BackColor = System.Drawing.SystemColors.Control
        Me.Command100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command100.Location = New System.Drawing.Point(172, 20)
        Me.Command100.Margin = New System.Windows.Forms.Padding(2)
        Me.Command100.Name = "Command100"
        Me.Command100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command100.Size = New System.Drawing.Size(120, 32)
        Me.Command100.TabIndex = 148
        Me.Command100.Tag = ""
        Me.Command100.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command100, "")
        Me.Command100.UseVisualStyleBackColor = False
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(307, 70)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(112, 32)
        Me.Button4.TabIndex = 141
        Me.Button4.Tag = ""
        Me.Button4.Text = ""
        Me.ToolTip1.SetToolTip(Me.Button4, "")
        Me.Button4.UseVisualStyleBackColor = False
        Me.Command48.BackColor = System.Drawing.SystemColors.Control
        Me.Command48.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Command48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command48.Location = New System.Drawing.Point(172, 70)
        Me.Command48.Margin = New System.Windows.Forms.Padding(2)
        Me.Command48.Name = "Command48"
        Me.Command48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command48.Size = New System.Drawing.Size(120, 32)
        Me.Command48.TabIndex = 141
        Me.Command48.Tag = ""
        Me.Command48.Text = ""
        Me.ToolTip1.SetToolTip(Me.Command48, "")
        Me.Command48.UseVisualStyleBackColor = False
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.FW3)
        Me.Frame2.Controls.Add(Me.FW2)
        Me.Frame2.Controls.Add(Me.FW1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(9, 15)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(441, 41)
        Me.Frame2.TabIndex = 46
        Me.Frame2.TabStop = False
        Me.FW3.AutoSize = True
        Me.FW3.BackColor = System.Drawing.SystemColors.Control
        Me.FW3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW3.Location = New System.Drawing.Point(219, 17)
        Me.FW3.Margin = New System.Windows.Forms.Padding(2)
        Me.FW3.Name = "FW3"
        Me.FW3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW3.Size = New System.Drawing.Size(155, 16)
        Me.FW3.TabIndex = 87
        Me.FW3.TabStop = True
        Me.FW3.Text = ""
        Me.FW3.UseVisualStyleBackColor = False
        Me.FW2.AutoSize = True
        Me.FW2.BackColor = System.Drawing.SystemColors.Control
        Me.FW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW2.Location = New System.Drawing.Point(114, 17)
        Me.FW2.Margin = New System.Windows.Forms.Padding(2)
        Me.FW2.Name = "FW2"
        Me.FW2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW2.Size = New System.Drawing.Size(83, 16)
        Me.FW2.TabIndex = 86
        Me.FW2.TabStop = True
        Me.FW2.Text = ""
        Me.FW2.UseVisualStyleBackColor = False
        Me.FW1.AutoSize = True
        Me.FW1.BackColor = System.Drawing.SystemColors.Control
        Me.FW1.Checked = True
        Me.FW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FW1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FW1.Location = New System.Drawing.Point(9, 17)
        Me.FW1.Margin = New System.Windows.Forms.Padding(2)
        Me.FW1.Name = "FW1"
        Me.FW1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FW1.Size = New System.Drawing.Size(71, 16)
        Me.FW1.TabIndex = 85
        Me.FW1.TabStop = True
        Me.FW1.Text = ""
        Me.FW1.UseVisualStyleBackColor = False
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = ""
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(16, 312)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(395, 12)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = ""
        Me.chk_PLnotClosing.AutoSize = True
        Me.chk_PLnotClosing.Location = New System.Drawing.Point(18, 280)
        Me.chk_PLnotClosing.Margin = New System.Windows.Forms.Padding(2)
        Me.chk_PLnotClosing.Name = "chk_PLnotClosing"
        Me.chk_PLnotClosing.Size = New System.Drawing.Size(240, 16)
        Me.chk_PLnotClosing.TabIndex = 48
        Me.chk_PLnotClosing.Text = ""
        Me.chk_PLnotClosing.UseVisualStyleBackColor = True
        Me.Button8.Location = New System.Drawing.Point(276, 270)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(82, 31)
        Me.Button8.TabIndex = 49
        Me.Button8.Text = ""
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button9.Location = New System.Drawing.Point(363, 270)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(82, 31)
        Me.Button9.TabIndex = 50
        Me.Button9.Text = ""
        Me.Button9.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 337)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.chk_PLnotClosing)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.Frame1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.批注.ResumeLayout(False)
        Me.颜色.ResumeLayout(False)
        Me.颜色.PerformLayout()
        Me.超链接.ResumeLayout(False)
        Me.删除.ResumeLayout(False)
        Me.简繁.ResumeLayout(False)
        Me.其他.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
