' Handles the link labels of the GSZS form. Nearly every handler reads the clicked control's Name
' through late-bound CallByName and passes that string to 菜单处理, so the designer Name of each
' LinkLabel is the key that selects its action. 获取当前工作表名称 is the exception: it picks a formula
' string from the Name itself, checks the active workbook's full name, backs up the active cell,
' writes the formula, records an undo step and closes the form. 跨多个工作表查找和条件求和 also dispatches,
' then asks a Yes/No question and on Yes calls 公式链接_LinkClicked.
Partial Class GSZS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unlike the other handlers, this one does not go through 菜单处理. It builds the formula locally
    ''' and writes it into the active Excel cell.
    ''' </summary>
    Private Sub 获取当前工作表名称_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 获取当前工作表名称.LinkClicked
        Dim 公式 As String = ""
        ' CallByName returns Object, so the comparisons below rely on late-bound Object-to-String
        ' conversion rather than on a typed property.
        Dim 名称 As Object = CallByName(sender, "Name", CallType.Get)
        If 名称 = "" Then
            公式 = ""
        ElseIf 名称 = "" Then
            公式 = ""
        End If
        ' Excel is only touched when one of the branches above assigned a formula. Otherwise
        ' control falls straight through to Close.
        If 公式 <> "" Then
            ' InStr returns 0 when the text is absent from the workbook's FullName. In that case a
            ' message is shown and Exit Sub leaves the form open, because it skips the Close at
            ' the end.
            If InStr(AddInShared.SharedHelpers.ExcelApplication.ActiveWorkbook.FullName, "", CompareMethod.Binary) = 0 Then
                MsgBox("", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' The target is whatever cell is active in Excel at click time, not a cell chosen on
            ' this form.
            Dim 单元格 As Microsoft.Office.Interop.Excel.Range = AddInShared.SharedHelpers.ExcelApplication.ActiveCell
            ' The backup must be taken before Formula is overwritten, and SaveUndo runs only after
            ' the write. Reordering these would make the saved state hold the new formula instead
            ' of the previous content.
            BackupRange(单元格)
            单元格.Formula = 公式
            SaveUndo("")
        End If
        ' Reached both when a formula was written and when none was chosen. It is never reached
        ' after the workbook-name check fails.
        Close()
    End Sub

    ''' <summary>
    ''' From here on, the handler method names (链接N and others) often differ from the control in
    ''' their Handles clause. The string that reaches 菜单处理 is the control's Name, so renaming a
    ''' control in the designer changes the key, while renaming the method does not.
    ''' </summary>
    Private Sub 链接1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 转换不规范的日期字符串.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 计算两个日期相差天数.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 日期所属季度.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 计算某日期到月底的天数_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 计算某日期到月底的天数.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 根据固定间隔符统计数量.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 从文本中逐个挑出数.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 根据固定间隔符取字符串.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 单行转多行.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 合并单元格查询.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Vloop逆向查找.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 多列转单列_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 多列转单列.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接10_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 中国式排名.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接11_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 单列转多列.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    ''' <summary>
    ''' The three tax-related links (this one, 个人所得税_2019年新版 and 个人所得税_2018年10至12月版) each pass their
    ''' own distinct Name. This lets 菜单处理 tell them apart.
    ''' </summary>
    Private Sub 个人所得税_2018年10月以前版_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 个人所得税_2018年10月以前版.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 小写金额转大写_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 小写金额转大写.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接12_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 双条件查找.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接13_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 根据简称查全称.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接14_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 提取唯一值.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接15_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 一对多查询.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 查找最后一个非空单元格的值_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 查找最后一个非空单元格的值.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 跨多个工作表查找和条件求和_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 跨多个工作表查找和条件求和.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
        ' 菜单处理 has already run before this prompt, whatever the answer. Answering No only skips
        ' the extra call below.
        If MsgBox("", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "") = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Me is passed as the sender, not the clicked link, so the callee reads the form's Tag.
        公式链接_LinkClicked(Me, e)
    End Sub

    Private Sub 链接16_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 获取唯一值的个数.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 生成下拉菜单_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 生成下拉菜单.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接17_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 银行卡号校验.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接18_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 个人所得税_2019年新版.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接19_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 个人所得税_2018年10至12月版.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接20_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 不足15分钟按15分钟计费.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 合并单元格求和_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 合并单元格求和.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 根据名称匹配图片_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 根据名称匹配图片.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接21_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 有错误值的数据求和.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接22_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 多列数据条件求和.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接23_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 只对可见值求和.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    Private Sub 链接24_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 获取当前工作簿名称.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub

    ''' <summary>
    ''' One method handles two links. Reading the Name from sender is what lets 菜单处理 distinguish
    ''' 身份证号15位升18位 from 从身份证提取信息.
    ''' </summary>
    Private Sub 链接25_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 身份证号15位升18位.LinkClicked, 从身份证提取信息.LinkClicked
        菜单处理(CallByName(sender, "Name", CallType.Get))
    End Sub
End Class
