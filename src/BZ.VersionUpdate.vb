' Lays out a split-pane form and stores, under one setting key, whether a downloaded file is
' started right away. Resize sizes the controls to the right panel, Load opens an LXBZ form, and
' Button1 writes either a file name or an empty string to that key. A ComboBox change clears the
' key, and a link swaps this form for an MHCZGN form.
Partial Public Class BZ
    Inherits System.Windows.Forms.Form

    Private Sub 设置最新版本窗体_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            ' Fixing Panel1 lets only Panel2 grow on resize; PerformLayout updates Panel2's size
            ' before the lines below read it.
            Me.SplitContainer1.FixedPanel = FixedPanel.Panel1
            Me.SplitContainer1.PerformLayout()
            ' Example: a Panel2 width of 600 and a Label1 width of 80 give a text box width of
            ' 510.
            Me.TextBox1.Width = Me.SplitContainer1.Panel2.Width - Label1.Width - 10
            Me.WebBrowser1.Height = Me.SplitContainer1.Panel2.Height - Label1.Height
            Me.TreeView1.Height = Me.SplitContainer1.Panel2.Height - GroupBox1.Height - 10
            GroupBox1.Width = TreeView1.Width - 10
            Me.Label2.Location = New Point(Me.WebBrowser1.Location.X + 50, Me.WebBrowser1.Location.Y + 50)
            ' This overrides the width set two lines up, so the group box ends up exactly as wide
            ' as TreeView1.
            GroupBox1.Width = TreeView1.Width
        Catch ex As Exception
            If Err.Number <> 0 Then
                HandleError()
            End If
        End Try
    End Sub
    Private Sub 设置最新版本窗体_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call New LXBZ().Show()
    End Sub
    Private Sub 检测最新版本(sender As Object, e As EventArgs) Handles Button1.Click
        Dim 下载后另存为 As String
        Dim 马上启动 As Boolean
        下载后另存为 = CStr(ReadSetting("最新软件直接覆盖"))
        马上启动 = True
        Try
            If RadioButton2.Checked Then
                ' 马上启动 becomes False only if RadioButton2 is checked and either no folder is saved
                ' or Dir finds no "新版本" entry in it.
                If 下载后另存为 = "" Then
                    马上启动 = False
                ElseIf Dir(下载后另存为 & "\新版本", FileAttribute.Normal) = "" Then
                    马上启动 = False
                End If
            End If
            If 马上启动 Then
                WriteSetting("新版本.__-.-.exe", "新版本.exe")
            Else
                ' The code falls back to RadioButton1 and clears the key, so the key is empty
                ' whenever no save location is usable.
                RadioButton1.Checked = True
                WriteSetting("新版本.__-.-.exe", "")
                MsgBox("请选择保存位置", MsgBoxStyle.Information, "提示")
            End If
        Catch ex As Exception
            If Err.Number <> 0 Then
                HandleError()
            End If
        End Try
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        WriteSetting("新版本.__-.-.exe", "")
    End Sub
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim 窗体 As New MHCZGN
        Me.Close()
        窗体.Show()
    End Sub
    Private Sub LinkLabel2_DoubleClick(sender As Object, e As EventArgs) Handles LinkLabel2.DoubleClick
    End Sub

    ''' <summary>Links the gate to the form whose job it stands in for.</summary>
    Public Sub 联动主窗体(ByVal 主窗体 As Form)
        ' Setting Owner keeps this form above 主窗体 and minimizes and closes it along with 主窗体.
        Owner = 主窗体
    End Sub

    Private Sub WebBrowser1_VisibleChanged(sender As Object, e As EventArgs) Handles WebBrowser1.VisibleChanged
        WebBrowser1.Refresh()
    End Sub
End Class
