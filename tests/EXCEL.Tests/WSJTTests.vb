Imports System.Drawing
Imports System.Reflection

Public Class WSJTTests

    ''' <summary>Mono's X11 clipboard hands back no image (it does not convert bitmaps), so only the empty case runs here.</summary>
    <Fact>
    Public Sub ClipboardButtonTellsHowToTakeAShotWhenTheClipboardHasNoImage()
        Start()
        Ribbon.WSJTButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of WSJT)().Single()
        ' With the clipboard emptied, Button4 has no image to show and must give only the hint
        ' message.
        Clipboard.Clear()
        Using answers As New Answering()
            frm.Button4.PerformClick()
            Assert.Equal({"提示|进行截图后，截图存放在系统粘贴板，点击此按钮，可以查看保存的截图。"}, answers.Seen)
        End Using
        Assert.Null(frm.PictureBox1.Image)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CaptureWindowHandsTheScreenToThePictureBox()
        Start()
        Ribbon.WSJTButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of WSJT)().Single()
        ' Passed to Answering, this plays a left press and then a click at (5,5) on the form it is
        ' handed. Both go through the protected handlers, since no real mouse input arrives in a
        ' test.
        Dim click = Sub(f As Form)
                        Raise(f, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                        Raise(f, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                    End Sub
        Using New Answering(click)
            frm.Button1.PerformClick()
        End Using
        ' After the capture the dialog must be shown again, holding an image the size of the whole
        ' primary screen.
        Assert.True(frm.Visible)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, frm.PictureBox1.Image.Size)
        frm.Close()
    End Sub

    ''' <summary>Raises a control's event as Windows would (its protected On… method).</summary>
    Friend Shared Sub Raise(c As Control, name As String, e As EventArgs)
        ' Finds the protected On<name> overload whose single parameter is exactly e's runtime
        ' type; for example, "MouseDown" with a MouseEventArgs resolves to OnMouseDown. If there
        ' is no match, GetMethod returns Nothing and the Invoke call throws.
        c.GetType().GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub
End Class
