Partial Class GSZS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a formula from the clicked link's property and writes it into the active cell. The
    ''' dialog closes after every click that gets past the workbook check, whether or not a formula
    ''' was written.
    ''' </summary>
    Private Sub 获取当前工作表名称_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 获取当前工作表名称.LinkClicked
        Dim 公式 As String = ""
        ' CallByName reads the property late-bound, so any sender that exposes it works. A sender
        ' without that property fails at run time, not at compile time.
        Dim 名称 As Object = CallByName(sender, "", CallType.Get)
        If 名称 = "" Then
            公式 = ""
        ElseIf 名称 = "" Then
            公式 = ""
        End If
        ' When neither branch matches, 公式 stays empty, so the workbook is left untouched and the
        ' dialog just closes.
        If 公式 <> "" Then
            ' InStr returns 0 when the text does not occur in the active workbook's full name. The
            ' user is told why and the cell is not touched. Exit Sub also skips Close, so the
            ' dialog stays open.
            If InStr(bycVUlwyQ7Qr44j3E1.sU6CKg6GoUbGaPjEw2.IFSTe0gn5vi.ActiveWorkbook.FullName, "", CompareMethod.Binary) = 0 Then
                MsgBox("", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Dim 单元格 As Microsoft.Office.Interop.Excel.Range = bycVUlwyQ7Qr44j3E1.sU6CKg6GoUbGaPjEw2.IFSTe0gn5vi.ActiveCell
            ' This runs before Formula is assigned, so it sees the cell as it was before the
            ' write.
            BackupRange(单元格)
            单元格.Formula = 公式
            ' This runs only after the formula has been written to the cell.
            QAnrUyeKWET4RQd1vPti("")
        End If
        Close()
    End Sub

    ''' <summary>
    ''' Each link handler passes the same property of its own sender to 菜单处理, so the clicked control
    ''' decides what opens. The handlers differ only in which control they serve.
    ''' </summary>
    Private Sub 链接1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 计算某日期到月底的天数_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 计算某日期到月底的天数.LinkClicked
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 多列转单列_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 多列转单列.LinkClicked
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接10_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接11_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 个人所得税_2018年10月以前版_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 个人所得税_2018年10月以前版.LinkClicked
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 小写金额转大写_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 小写金额转大写.LinkClicked
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接12_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接13_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接14_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接15_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 查找最后一个非空单元格的值_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 查找最后一个非空单元格的值.LinkClicked
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 跨多个工作表查找和条件求和_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 跨多个工作表查找和条件求和.LinkClicked
        菜单处理(CallByName(sender, "", CallType.Get))
        ' The example has already been opened by this point. Answering No stops there, and only
        ' Yes goes on to the extra step.
        If MsgBox("", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "") = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Me is passed as the sender, not the clicked link, so the callee cannot read the link
        ' from its first argument.
        DLFXiqcVnh(Me, e)
    End Sub

    Private Sub 链接16_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 生成下拉菜单_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 生成下拉菜单.LinkClicked
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接17_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接18_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接19_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接20_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 合并单元格求和_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 合并单元格求和.LinkClicked
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 根据名称匹配图片_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 根据名称匹配图片.LinkClicked
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接21_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接22_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接23_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接24_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub

    Private Sub 链接25_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        菜单处理(CallByName(sender, "", CallType.Get))
    End Sub
End Class
