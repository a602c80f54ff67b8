''' <summary>
''' With RadioButton2, TYRQ turns 年月日 date text and eight-digit text into real dates formatted
''' yyyy-mm-dd, even with a leading apostrophe. Other text and the plain number 12345678 are left
''' unchanged.
''' </summary>
Public Class TYRQTests

    <Fact>
    Public Sub ConvertsDateTextAndDigitsIntoDates()
        Start()
        Sheet.Range("A1").Value = "2023年5月12日"
        Sheet.Range("A2").Value = "'20230601"
        Sheet.Range("A3").Value = "abc"
        Sheet.Range("A4").Value = 12345678
        Sheet.Range("A5").Value = "'2024年1月2日"
        Sheet.Range("A1:A5").Select()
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
        Assert.Equal(12345678.0, Sheet.Range("A4").Value)
        Assert.Equal(#1/2/2024#, Sheet.Range("A5").Value)
    End Sub
End Class
