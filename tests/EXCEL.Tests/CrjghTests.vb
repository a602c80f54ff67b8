Imports System.Reflection

Public Class CrjghTests

    Private Function Open(Optional restart As Boolean = False) As Crjgh
        ' restart passes keepSettings, so the values saved before survive, as after a real
        ' restart.
        Start(restart)
        Ribbon.Crjghbutton.PerformClick()
        Return Application.OpenForms.OfType(Of Crjgh)().Last()
    End Function

    <Fact>
    Public Sub SettingsAreSavedOnLeavingATabAndReadOnOpen()
        Dim f = Open()
        f.NumericUpDown1.Value = 5
        f.FLchk.Checked = True
        ' OnLeave is protected, so reflection raises Leave on the 插入间隔空行 page, as a tab switch
        ' would, and the page saves its settings.
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.插入间隔空行, {EventArgs.Empty})
        f.Button8.PerformClick()
        f = Open(restart:=True)
        Assert.Equal(5D, f.NumericUpDown1.Value)
        Assert.True(f.FLchk.Checked)
        ' Button13 puts both back to 1 and unchecked.
        f.Button13.PerformClick()
        Assert.Equal(1D, f.NumericUpDown1.Value)
        Assert.False(f.FLchk.Checked)
    End Sub

    <Fact>
    Public Sub HelpButtonShowsAMessage()
        Dim f = Open()
        Using a As New Answering()
            f.Button14.PerformClick()
            ' Any single message passes. Its text is not checked.
            Assert.Single(a.Seen)
        End Using
    End Sub
End Class
