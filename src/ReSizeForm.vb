' Scales a form and every nested control by a single factor, using a font-name setting to choose
' what gets scaled. AutoResizeForm first records the form's bounds, then SaveControls walks the
' control tree and records each control's bounds, font size and tab item size in the shared
' dictionary. The form is then resized, and ResizeControls walks the same tree, setting each
' control from its recorded values times the factor.
Option Explicit On
Option Infer On
Imports System.Windows.Forms

Public Class ReSizeForm
    ''' <summary>
    ''' Keys are form and control Name values, shared across all forms, so a later entry with the
    ''' same name replaces an earlier one.
    ''' </summary>
    Private Shared ControlInfos As New Dictionary(Of String, ControlInfo)
    Private Shared S_Font As String = ""

    Private Structure ControlInfo  '创建表示窗体和控件的位置、大小等信息的结构。
        Dim Left As Integer    '窗体对象的左边界
        Dim Top As Integer    '顶边界
        Dim Width As Integer    '宽度
        Dim Height As Integer    '高度
        Dim FontSize As Integer    '字体大小
        Dim ItemWidth As Integer    '分页标签的宽度
        Dim ItemHeight As Integer    '分页标签的高度
    End Structure

    ''' <summary>
    ''' Sizes are captured fresh on each call, so two calls with Scale 1.5 leave controls at 2.25
    ''' times their first size.
    ''' </summary>
    Public Shared Sub AutoResizeForm(ByRef mForm As Form, ByVal Scale As Single)  '这里MForm的值是窗体对象的引用（类似于指针），所以为了使得该子程序对父程序中窗体的初始值有效，所以这里需要引用传递。
        Dim info As ControlInfo
        ' "Tahoma" scales only bounds, "微软雅黑" scales only fonts, and "宋体" scales both; any other
        ' value scales neither.
        S_Font = ReadSetting("ResizeFont")
        If S_Font = "" Then S_Font = "宋体"  '默认设置
        Try
            info.Left = mForm.Left   '窗体左边界
            info.Top = mForm.Top  '窗体上边界
            info.Width = mForm.Width    '宽度
            info.Height = mForm.Height
            ControlInfos(mForm.Name) = info '将窗体的各属性以窗体的名字存入到Dictionary中
            SaveControls(mForm)
            If S_Font = "Tahoma" OrElse S_Font = "宋体" Then
                mForm.Width = mForm.Width * Scale   '窗体的宽度和大小乘以比例差得到调整后的大小
                mForm.Height = mForm.Height * Scale
            End If
            ResizeControls(mForm, Scale)
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    Private Shared Sub SaveControls(ByVal A As Control)
        Dim info As ControlInfo
        For Each ctl As Control In A.Controls  '遍历窗体中的控件
            info.Left = ctl.Left '控件的左边界
            info.Top = ctl.Top    '上边界
            info.Width = ctl.Width    '宽度
            info.Height = ctl.Height    '高度
            ' Font.Size is converted to Integer here, so a 9.75 font is stored as 10.
            info.FontSize = ctl.Font.Size    '字体大小
            If TypeName(ctl) = "TabControl" Then  '如果控件为分页控件
                Dim tab As TabControl
                tab = ctl
                info.ItemWidth = tab.ItemSize.Width  '获取分页标签的宽度
                info.ItemHeight = tab.ItemSize.Height  '获取分页标签的高度
            End If
            ControlInfos(ctl.Name) = info   '将控件的所有信息以控件的名字存入Dictionary中
            If ctl.Controls.Count > 0 Then  '如果当前控件中有其他控件，则递归调用当前子程序
                SaveControls(ctl)
            End If
        Next
    End Sub

    Private Shared Sub ResizeControls(ByVal A As Control, ByVal b As Single)
        Dim info As ControlInfo
        For Each ctl As Control In A.Controls  '遍历窗体中的控件
            ' This lookup relies on SaveControls having stored every nested name earlier in the
            ' same call. For example, Left 100 with b 1.2 becomes 120.
            info = ControlInfos(ctl.Name) '将存在Dictionary中的信息取到结构info中
            If S_Font = "Tahoma" OrElse S_Font = "宋体" Then
                ctl.Left = info.Left * b     '重新调整控件的位置
                ctl.Top = info.Top * b
                ctl.Width = info.Width * b
                ctl.Height = info.Height * b
                If TypeName(ctl) = "TabControl" AndAlso info.ItemWidth <> 0 AndAlso info.ItemHeight <> 0 Then '分页标签的大小不为0，就进行放大处理
                    Dim tab As TabControl
                    tab = ctl    '放大分页标签
                    tab.ItemSize = New Size(info.ItemWidth * b, info.ItemHeight * b)
                End If
            End If
            If S_Font = "微软雅黑" OrElse S_Font = "宋体" Then
                ctl.Font = New Font(ctl.Font.Name, info.FontSize * b) '设置控件的字体
            End If
            If ctl.Controls.Count > 0 Then  '如果控件中还有控件，如分页控件内部，继续这种处理
                ResizeControls(ctl, b)
            End If
        Next
    End Sub
End Class
