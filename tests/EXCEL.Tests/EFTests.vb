''' <summary>
''' Opens EF from the register tab of ZHSZ, checks the machine id it shows, and checks that a failed
''' registration leaves the add-in unregistered.
''' </summary>
Public Class EFTests

    <Fact>
    Public Sub RegisterTabOpensEFWhichShowsTheMachineIdAndRefuses()
        Start()
        Ribbon.ZHSZbutton.PerformClick()
        ZHSZTests.Clicks(Application.OpenForms.OfType(Of ZHSZ)().Last().ZCHE)
        Dim f = Application.OpenForms.OfType(Of EF)().Single()
        Assert.Equal(SharedHelpers.eVRTexOOhp8(), f.TextBox13.Text)
        Using a As New Answering()
            ZHSZTests.Clicks(f.Button4)
            ' Cutting f.Text.Length characters leaves "|" and the message, so the caption has the
            ' form title's length.
            Assert.Equal("|注册失败。", a.Seen.Single().Substring(f.Text.Length))
        End Using
        Assert.Equal("", PublicModule.RegCode)
        ' The failed attempt leaves RegCode empty and CheckRight below zero.
        Assert.True(CheckRight(17) < 0)
        f.Button2.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
