Imports System.Windows.Forms

Partial Public Class ZHSZ
    Inherits System.Windows.Forms.Form

    Dim MAIN As GNQ
    ''' <summary>
    ''' Every handler reaches the ribbon groups through MAIN, so this must be called before the
    ''' dialog is shown. It always returns Nothing.
    ''' </summary>
    Public Function Instance(ByVal RB1 As GNQ)
        MAIN = RB1
        Return Nothing
    End Function
    Private Sub ZHSZ_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' Stores the dialog's vertical position as text when it closes.
        WriteSetting("", Me.Top.ToString())
    End Sub
    ''' <summary>
    ''' XM and RBitem are late-bound, so the sender must expose Ie_text and name at run time. Only
    ''' Checked disables the item; unchecked or indeterminate enables it. The saved key includes the
    ''' box's name, so each box is stored separately.
    ''' </summary>
    Sub YCribbon(ByVal XM As Object, ByVal RBitem As Object)
        If XM.Ie_text = CheckState.Checked Then
            RBitem.Enabled = False
            WriteSetting("" & XM.name, "")
        Else
            RBitem.Enabled = True
            WriteSetting("" & XM.name, "")
        End If
    End Sub
    '功能设置-工具栏以及工作簿列表
    Private Sub LKLIhp8NTJH(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.CSgroup)
    End Sub
    'RDC栏设置：对象打开设置解除等
    Private Sub EbcIhMZIhR2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.DXgroup)
    End Sub
    '表格编辑设置
    Private Sub CfwIhWSQfMl(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.ZSgroup)
    End Sub
    '字符编辑设置：含函数类
    Private Sub IT9IhgQsZKK(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.SJgroup)
    End Sub
    '单元格文本设置
    Private Sub xCWIhyhJtEk(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        YCribbon(sender, MAIN.SJformat)
    End Sub
    '快捷提示栏设置设置
    Private Sub CcLIhXBYKCw(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.KJgroup)
        ' Button9 follows IsNewVSTO, not this box, and is re-evaluated every time the box changes.
        If MAIN.IsNewVSTO = False Then
            Button9.Enabled = False
        Else
            Button9.Enabled = True
        End If
    End Sub
    '关闭按钮
    Private Sub LxiIh46b51P(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    '邮件组
    Private Sub WUCIhPe4sqE(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.YJgroup)
    End Sub
    '文件操作
    Private Sub yCOIhJ7m3C2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.WJgroup)
    End Sub
    '实用工具组
    Private Sub ojcIhQt1Trf(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        YCribbon(sender, MAIN.SYgroup)
    End Sub
    '工作表
    Private Sub NTtIhULVL11(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.GZBgroup)
    End Sub
    '注释
    Private Sub aDWIhSepO2I(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        YCribbon(sender, MAIN.ZSgroup_2)
    End Sub
    '单元格测试
    Private Sub xqYIh6xRCaJ(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.DYGCSgroup)
    End Sub
    Private Sub VsJIhZwL3Z3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.PJ)
    End Sub
    Private Sub roFIhbEKsw6(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        YCribbon(sender, MAIN.Autofilter)
    End Sub
    Private Sub cZUIh08RhkN(ByVal sender As System.Object, ByVal e As System.EventArgs)
        YCribbon(sender, MAIN.BGGgroup)
    End Sub
    Private Sub fZKIpI8pyql(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only direct children of the form are visited, so boxes inside containers such as
        ' SF_group are not reached.
        For Each obj As Object In Me.Controls
            ' TypeName gives the exact runtime class name, so subclasses of CheckBox are skipped.
            If TypeName(obj) = "CheckBox" Then
                obj.Ie_text = CheckState.Checked
            End If
        Next
    End Sub
    ''' <summary>
    ''' This handles Click, so setting LJ's state in code does not retitle the window.
    ''' </summary>
    Private Sub i74IpTPjQeZ(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LJ.Click
        With Globals.ThisAddIn.Application
            If LJ.CheckState = CheckState.Checked Then
                WriteSetting("", "")
                ' With no workbook open, ActiveWorkbook is Nothing, so the caption is left alone.
                If .Workbooks.Count > 0 Then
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
End Class
