''' <summary>
''' Round-trips text through QRTXM: Button12 renders the typed text into PicSB's image, and ticking
''' txmCheckBox1 opens a form that, given that image as background and a left click, writes the text
''' back.
''' </summary>
Public Class QRTXMTests

    <Fact>
    Public Sub CodeIsWrittenAndReadBackFromTheScreen()
        Start()
        Ribbon.QRTXMButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of QRTXM)().Single()
        frm.txmTextBox1.Text = "QRTXM 测试"
        frm.Button12.PerformClick()
        Dim code = frm.PicSB.Image
        ' Cleared so the final assertion can pass only if the text came back from the image.
        frm.txmTextBox1.Text = ""
        Dim click = Sub(f As Form)
                        f.BackgroundImage = code
                        WSJTTests.Raise(f, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                    End Sub
        Using New Answering(click)
            WSJTTests.Raise(frm.txmCheckBox1, "Click", EventArgs.Empty)
        End Using
        Assert.Equal("QRTXM 测试", frm.txmTextBox1.Text)
        Assert.True(frm.Visible)
        frm.Close()
    End Sub
End Class
