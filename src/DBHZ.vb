Imports System.Windows.Forms.Form
Imports Microsoft.Office.Interop

Partial Public Class DBHZ
    Public SelectedCount As Integer

    Public Sub New()
        InitializeComponent()
        ' These handlers are wired here, not by Handles; adding Handles as well would run them
        ' twice.
        AddHandler Load, AddressOf DBHZ_Load
        AddHandler CommandButton2.Click, AddressOf CommandButton2_Click
        AddHandler CommandButton1.Click, AddressOf CommandButton1_Click
        AddHandler OptionButton3.Click, AddressOf OptionButton3_Click
        AddHandler OptionButton2.Click, AddressOf OptionButton2_Click
        AddHandler OptionButton1.Click, AddressOf OptionButton1_Click
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Button1's DialogResult is Cancel, so a modal dialog closes with Cancel once DataFunction
        ' returns.
        DataFunction(Me)
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler; the GroupBox6 options apply only when each file gets
    ''' its own sheet.
    ''' </summary>
    Private Sub Option1_CheckedChanged(sender As Object, e As EventArgs) Handles Option2.CheckedChanged, Option1.CheckedChanged
        If Option1.Checked = True Then
            GroupBox6.Enabled = False
            LinkLabel3.Enabled = False
        Else
            GroupBox6.Enabled = True
            LinkLabel3.Enabled = True
        End If

    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        MsgBox("将代码列表中的数据当做是数据源，根据代码列表开始进行数据的搜索，自动建立表格转到数据表" & vbCrLf &
               "查找目录，第一行是标题行，定位到指定行，填写指定内容到指定的表格" & vbCrLf &
               "目录表格中的内容源自数据源中的第一行内容为表单之间的连接内容" & vbCrLf &
               "查找目录，第一行是标题行，定位到指定行，填写指定内容到指定的表格" & vbCrLf &
               "数据源中的数据来自于工作簿中的表名" & vbCrLf &
               "", MsgBoxStyle.OkOnly)
    End Sub

    ''' <summary>
    ''' Czml is usable only while cWJJ is checked.
    ''' </summary>
    Private Sub cWJJ_CheckedChanged(sender As Object, e As EventArgs) Handles cWJJ.CheckedChanged
        If cWJJ.Checked = True Then
            Czml.Enabled = True
        Else
            Czml.Enabled = False
        End If
    End Sub

End Class
