Imports System.Reflection

Public Class KCHTests

    <Fact>
    Public Sub Command1LaysTheTextWatermarkOnTheSelectionInTheChosenColours()
        Start()
        Sheet.Range("B2:G10").Select()
        Ribbon.KCHButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of KCH)().Single()
        ' The color dialog runs inside a hidden owner form. The handler takes the dialog from that
        ' form's private owner field, sets red and returns OK, so Button2 colours tBKS.
        Using New Answering(Sub(f)
                                Dim d = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                                DirectCast(d, ColorDialog).Color = Drawing.Color.Red
                                f.DialogResult = DialogResult.OK
                            End Sub)
            frm.Button2.PerformClick()
        End Using
        frm.FW2.Checked = True
        frm.FS2.Checked = True
        ' The text colour is read before Command1, so each shape's font can be compared with it.
        Dim ink = Drawing.ColorTranslator.ToOle(frm.tYS.BackColor)
        frm.Command1.PerformClick()
        Dim marks = Sheet.Shapes.Cast(Of Excel.Shape)().ToList()
        ' B2:G10 yields nine shapes here, each holding 密封 with a red fill. The last sits two
        ' thirds of the range's width from B2's left edge, to six places.
        Assert.Equal(9, marks.Count)
        Assert.All(marks, Sub(s)
                              Assert.Equal("密封", s.TextFrame.Characters.Text)
                              Assert.Equal(Drawing.ColorTranslator.ToOle(Drawing.Color.Red), s.Fill.ForeColor.RGB)
                              Assert.Equal(ink, s.TextFrame.Characters.Font.Color)
                          End Sub)
        Assert.Equal(Sheet.Range("B2").Left + Sheet.Range("B2:G10").Width * 2 / 3, marks(8).Left, 6)
        ' Reopening shows the choices were kept: FW2, FS2 and the red in tBKS.
        Ribbon.KCHButton.PerformClick()
        frm = Application.OpenForms.OfType(Of KCH)().Single()
        Assert.True(frm.FW2.Checked AndAlso frm.FS2.Checked)
        Assert.Equal(Drawing.Color.Red.ToArgb(), frm.tBKS.BackColor.ToArgb())
        frm.Close()
    End Sub
End Class
