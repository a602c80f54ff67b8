' A settings dialog that shows or hides groups on the ribbon object held in MAIN and saves each
' choice through WriteSetting. Instance must run before any handler that reads MAIN. Every group
' check box goes through YCribbon, which turns its check state into the group's visibility. Other
' controls change the active window caption, disconnect the add-in, toggle the task pane and save
' scaling and miscellaneous options.
Imports System.Windows.Forms

Partial Public Class ZHSZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only by Instance. Until then it is Nothing, and every handler that reads it throws
    ''' NullReferenceException.
    ''' </summary>
    Dim MAIN As GNQ
    ''' <summary>
    ''' Only stores the ribbon reference. The value returned is always Nothing.
    ''' </summary>
    Public Function Instance(ByVal RB1 As GNQ)
        MAIN = RB1
        Return Nothing
    End Function
    ''' <summary>
    ''' Saves the form's current Top position as text each time the dialog closes.
    ''' </summary>
    Private Sub ZHSZ_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteSetting("", Me.Top.ToString())
    End Sub
    ''' <summary>
    ''' Both parameters are late-bound Objects, so any object with CheckState, name and Visible
    ''' works here. Checked hides the item, while Unchecked and Indeterminate both show it. For
    ''' example, ticking CheckBox1 sets MAIN.CSgroup.Visible to False and writes a setting whose key
    ''' ends in "CheckBox1".
    ''' </summary>
    Sub YCribbon(ByVal XM As Object, ByVal RBitem As Object)
        If XM.CheckState = CheckState.Checked Then
            RBitem.Visible = False
            WriteSetting("" & XM.name, "")
        Else
            RBitem.Visible = True
            WriteSetting("" & XM.name, "")
        End If
    End Sub
    '功能设置-工具栏以及工作簿列表
    Private Sub ToggleCSgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        YCribbon(sender, MAIN.CSgroup)
    End Sub
    'RDC栏设置：对象打开设置解除等
    Private Sub ToggleDXgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        YCribbon(sender, MAIN.DXgroup)
    End Sub
    '表格编辑设置
    Private Sub ToggleZSgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        YCribbon(sender, MAIN.ZSgroup)
    End Sub
    '字符编辑设置：含函数类
    Private Sub ToggleSJgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        YCribbon(sender, MAIN.SJgroup)
    End Sub
    '单元格文本设置
    Private Sub ToggleSJformat(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        YCribbon(sender, MAIN.SJformat)
    End Sub
    '快捷提示栏设置设置
    Private Sub ToggleKJgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        YCribbon(sender, MAIN.KJgroup)
        ' Runs on every change of CheckBox7, whether ticked or not, so Button9 simply follows
        ' MAIN.IsNewVSTO at that moment.
        If MAIN.IsNewVSTO = False Then
            Button9.Enabled = False
        Else
            Button9.Enabled = True
        End If
    End Sub
    '关闭按钮
    Private Sub CloseDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    '邮件组
    Private Sub ToggleYJgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        YCribbon(sender, MAIN.YJgroup)
    End Sub
    '文件操作
    Private Sub ToggleWJgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        YCribbon(sender, MAIN.WJgroup)
    End Sub
    '实用工具组
    Private Sub ToggleSYgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        YCribbon(sender, MAIN.SYgroup)
    End Sub
    '工作表
    Private Sub ToggleGZBgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        YCribbon(sender, MAIN.GZBgroup)
    End Sub
    '注释
    Private Sub ToggleZSgroup2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        YCribbon(sender, MAIN.ZSgroup_2)
    End Sub
    '单元格测试
    Private Sub ToggleDYGCSgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        YCribbon(sender, MAIN.DYGCSgroup)
    End Sub
    Private Sub TogglePJ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        YCribbon(sender, MAIN.PJ)
    End Sub
    Private Sub ToggleAutofilter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        YCribbon(sender, MAIN.Autofilter)
    End Sub
    Private Sub ToggleBGGgroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        YCribbon(sender, MAIN.BGGgroup)
    End Sub
    Private Sub HFMR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HFMR.Click
        ' Me.Controls holds only the form's direct children, so check boxes inside a container sit
        ' in that container's collection and are not visited.
        For Each obj As Object In Me.Controls
            ' TypeName must be exactly "CheckBox", so a control whose runtime type has any other
            ' name is skipped.
            If TypeName(obj) = "CheckBox" Then
                ' Setting the state raises CheckedChanged, so each matching group check box runs
                ' its handler and hides its group.
                obj.CheckState = CheckState.Checked
            End If
        Next
    End Sub
    Private Sub LJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LJ.Click
        With Globals.ThisAddIn.Application
            If LJ.CheckState = CheckState.Checked Then
                WriteSetting("", "")
                ' With no workbook open, ActiveWindow and ActiveWorkbook are not available, so the
                ' caption is left alone. Only the window active at the moment of the click is
                ' renamed.
                If .Workbooks.Count > 0 Then
                    ' FullName includes the folder path, while Name in the other branch is only
                    ' the file name.
                    .ActiveWindow.Caption = .ActiveWorkbook.FullName
                End If
            Else
                WriteSetting("", "")
                If .Workbooks.Count > 0 Then
                    .ActiveWindow.Caption = .ActiveWorkbook.Name
                End If
            End If
        End With
    End Sub

    Private Sub CheckBox20_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox20.CheckedChanged
        YCribbon(sender, MAIN.GrpGJX)
    End Sub

    '临时隐藏工具组: hides GNQ's tab until unticked, saving nothing
    Private Sub LSYCGJZ_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LSYCGJZ.CheckedChanged
        MAIN.Tab1.Visible = Not LSYCGJZ.Checked
    End Sub

    '其他: keeps the tab's check boxes
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Each value is stored as "True" or "False" under the control's own name.
        WriteSetting(CheckBox16.Name, CStr(CheckBox16.Checked))
        WriteSetting(chkKCX.Name, CStr(chkKCX.Checked))
    End Sub

    '卸载: disconnects the add-in from Excel
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        ' The add-in finds itself by comparing each ProgId with the full type name of ThisAddIn,
        ' and setting Connect to False unloads the match.
        For Each a As Office.COMAddIn In Globals.ThisAddIn.Application.COMAddIns
            If a.ProgId = GetType(ThisAddIn).FullName Then a.Connect = False
        Next
        Me.Close()
    End Sub

    'The task pane needs the newer VSTO runtime (IsNewVSTO)
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        TaskPane.Visible = Not TaskPane.Visible
    End Sub

    Private Sub CHKwpsMB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CHKwpsMB.Click
        WriteSetting(CHKwpsMB.Name, CStr(CHKwpsMB.Checked))
    End Sub

    '自适应分辨率 replaces the chosen scale
    Private Sub ChkZTBL_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkZTBL.CheckedChanged
        ' While automatic scaling is on, the manual scale control cZTBL cannot be changed.
        cZTBL.Enabled = Not ChkZTBL.Checked
        WriteSetting(ChkZTBL.Name, CStr(ChkZTBL.Checked))
    End Sub

    '缩放比例: what ReSizeForm scales ("ResizeFont": Tahoma = sizes, 微软雅黑 = fonts, 宋体 = both)
    Private Sub SF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SF1.CheckedChanged, SF2.CheckedChanged, SF3.CheckedChanged
        ' Turning one option on also raises this event for the option being turned off, so only
        ' the one that became checked writes. Created skips writes during construction, when saved
        ' states are first applied. Picking SF2, for example, writes "微软雅黑".
        If sender.Checked AndAlso Created Then WriteSetting("ResizeFont", If(sender Is SF1, "Tahoma", If(sender Is SF2, "微软雅黑", "宋体")))
    End Sub

    '注册: the registration form
    Private Sub ZCHE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ZCHE.Click
        ' Each click creates and shows a new modeless instance.
        Dim f As New EF
        f.Show()
    End Sub

    Private Sub TabControl1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TabControl1.MouseMove
        For i = 0 To TabControl1.TabCount - 1
            ' GetTabRect and e.Location are both in TabControl1's client coordinates, so hovering
            ' over a tab header selects that tab without a click.
            If TabControl1.GetTabRect(i).Contains(e.Location) Then TabControl1.SelectedIndex = i
        Next
    End Sub
End Class
