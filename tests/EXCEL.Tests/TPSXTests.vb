Imports Microsoft.Office.Core

Public Class TPSXTests

    <Fact>
    Public Sub TypingANameListsTheShapesOfTheTickedTypes()
        Start()
        Dim pic = Sheet.Shapes.AddPicture(NewPng(), MsoTriState.msoFalse, MsoTriState.msoTrue, 0, 0, -1, -1)
        Sheet.Shapes.AddLine(0, 0, 50, 50)
        Sheet.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 0, 0, 20, 20)
        Ribbon.TPSXButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of TPSX)().Single()
        ' C13 and C9 tick the shape types, and typing Pic into TextBox1 filters by name; only the
        ' picture is listed, already checked, while the line and the oval are left out.
        frm.C13.Checked = True
        frm.C9.Checked = True
        frm.TextBox1.Text = "Pic"
        Assert.Equal({pic.Name}, frm.PicListBox.CheckedItems.Cast(Of String)())
        Assert.Equal(1, frm.PicListBox.Items.Count)
        frm.Close()
    End Sub
End Class
