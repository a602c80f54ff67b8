Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports System.Windows.Forms
Imports System.IO.Ports
Imports System.Media
Partial Public Class WSJT
    Inherits System.Windows.Forms.Form

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ShowClipboardImage() Handles Button4.Click
        Dim im As Image = Nothing
        If Clipboard.ContainsImage() Then
            im = Clipboard.GetImage()
        Else
            MsgBox("进行截图后，截图存放在系统粘贴板，点击此按钮，可以查看保存的截图。", MsgBoxStyle.Information, "提示")
            Exit Sub

        End If
        AddForUndo(im)
        ' The preview gets a clone because im is disposed two lines later; showing im itself would
        ' leave the PictureBox holding a disposed image.
        Me.PictureBox1.Image = im.Clone()
        im.Dispose()
        im = Nothing
    End Sub

    Private Sub EmptyHandler(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click

    End Sub

    Public Sub PrintScreen() Handles Button8.Click
        keybd_event(&H2C, 0, 0, 0)          ' PrtSc按下
        Application.DoEvents()
        ' Flag &H2 is the Win32 key-up flag; flag 0 sends key-down.
        keybd_event(&H2C, 0, &H2, 0)        ' PrtSc释放按键
        Application.DoEvents()
    End Sub
    Public Sub AltPrintScreen() Handles Button5.Click
        ' Alt must be held down before PrtSc goes down and released after PrtSc goes up, so
        ' Windows captures only the active window.
        keybd_event(&H12, 0, 0, 0)          ' Alt按下
        keybd_event(&H2C, 0, 0, 0)          ' PrtSc按下
        Application.DoEvents()
        Application.DoEvents()
        keybd_event(&H2C, 0, &H2, 0)        ' PrtSc释放按键
        keybd_event(&H12, 0, &H2, 0)        ' Alt释放按键
        Application.DoEvents()
        Application.DoEvents()
    End Sub

    Private Sub RunClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Call 工程计算.WSJT_Click(Me)
    End Sub

    ''' <summary>Keeps a copy of each picture shown, for going back to it.</summary>
    Private Sub AddForUndo(ByVal im As Image)
        BMP_ARRY.Add(New Bitmap(im))
    End Sub


End Class

Module 工程计算
    ''' <summary>
    ''' Screen capture for a dialog: hides it, shows the whole screen in the capture window, whose click hands the
    ''' picture to the dialog (截图窗体.Instance), and shows the dialog again.
    ''' </summary>
    Public Sub WSJT_Click(ByVal frm As Form)
        frm.Hide()
        Application.DoEvents()
        Dim 区域 As Rectangle = Screen.PrimaryScreen.Bounds
        Dim 图 As New Bitmap(区域.Width, 区域.Height)
        Using g As Graphics = Graphics.FromImage(图)
            g.CopyFromScreen(区域.Location, Point.Empty, 区域.Size)
        End Using
        Using 窗口 As New 截图窗体
            窗口.BackgroundImage = 图
            窗口.Instance(frm)
            窗口.ShowDialog()
        End Using
        frm.Show()
    End Sub
End Module
