Public Class TYRQTests

    <Fact>
    Public Sub ConvertsDateTextAndDigitsIntoDates()
        Start()
        Sheet.Range("A1").Value = "2023年5月12日"
        Sheet.Range("A2").Value = "'20230601"
        Sheet.Range("A3").Value = "abc"
        Sheet.Range("A1:A3").Select()
        Ribbon.TYRQButton.PerformClick()
        Dim f = Application.OpenForms.OfType(Of TYRQ).Single()
        f.RadioButton2.Checked = True
        Using New Answering()
            f.Button1.PerformClick()
        End Using
        Assert.Equal(#5/12/2023#, Sheet.Range("A1").Value)
        Assert.Equal(#6/1/2023#, Sheet.Range("A2").Value)
        Assert.Equal("yyyy-mm-dd", Sheet.Range("A1").NumberFormat)
        Assert.Equal("abc", Sheet.Range("A3").Value)
    End Sub
End Class
