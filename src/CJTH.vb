Imports System.Text.RegularExpressions
Imports Microsoft.VisualBasic.Strings

Public Class CJTH

    Dim 列号 As String
    Dim 最后单元格 As String
    Dim 处理 As Boolean
    Dim 多文本组合 As System.Text.RegularExpressions.Regex
    Dim 可以关闭 As Boolean

    Public Sub New()
        InitializeComponent()
        ' These handlers are wired here rather than with Handles; adding a Handles clause as well
        ' would run each twice.
        AddHandler Button1.Click, AddressOf Button1_Click
        AddHandler Button3.Click, AddressOf Button3_Click
        AddHandler RadioButton2.Click, AddressOf RadioButton_Click
        AddHandler RadioButton1.Click, AddressOf RadioButton_Click
        AddHandler 增加行ToolStripMenuItem.Click, AddressOf 增加行ToolStripMenuItem_Click
        AddHandler 删除当前行ToolStripMenuItem.Click, AddressOf 删除当前行ToolStripMenuItem_Click
    End Sub

    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        可以关闭 = True
    End Sub

    ''' <summary>
    ''' True locks the inputs and shows the progress bar during a run; calling with no argument
    ''' restores them.
    ''' </summary>
    Private Sub 超级导入页面(Optional TF As Boolean = False)
        TabControl1.Enabled = Not TF
        FW.Enabled = Not TF
        ProgressBar1.Visible = TF
        Button1.Enabled = Not TF
    End Sub

    Private Sub 对照表_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
        DataGridView1.AllowUserToAddRows = True
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.RowHeadersWidth = 20
        DataGridView1.AllowUserToOrderColumns = False

        FW.SelectedIndex = 0
    End Sub

    Private Sub 重定向XLS(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(TypeName(ExcelApp.ActiveCell.Value))
    End Sub

    Private Sub 多文本处理(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

    End Sub

    ''' <summary>
    ''' Column scope ("按列") is offered only on the lookup-table tab. The index is read before the
    ''' item is removed, and 3 falls back to 0 because the list shrinks back to three entries.
    ''' </summary>
    Private Sub 多文本组合_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim index As Integer
        If TabControl1.SelectedIndex = 0 Then
            index = FW.SelectedIndex
            If index = 3 Then
                index = 0
            End If
            ' The count checks keep repeated tab switches from removing or adding the item twice.
            If FW.Items.Count = 4 Then
                FW.Items.Remove("按列")
                FW.SelectedIndex = index
            End If
        Else
            If FW.Items.Count = 3 Then
                FW.Items.Add("按列")
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ZenZi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZenZi.Click
        If ZenZi.Checked Then
            cDYG.Checked = False
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ShowHelp(Me)
    End Sub

    ''' <summary>
    ''' This option is refused while RadioButton2 is checked, and it clears ZenZi, just as
    ''' ZenZi_Click clears it.
    ''' </summary>
    Private Sub cDYG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cDYG.Click
        If RadioButton2.Checked Then
            MsgBox("在主界面，请您选择【连续类型】", vbInformation, "提示")
            cDYG.Checked = False
        End If
        If cDYG.Checked Then
            ZenZi.Checked = False
        End If
    End Sub
End Class
