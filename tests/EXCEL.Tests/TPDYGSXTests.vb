Imports Microsoft.Office.Core

''' <summary>
''' Selects the cells under the visible shapes inside the selection: of three rectangles one is
''' hidden and one sits 300 points down, so only the first one's cells, A1:B2, end up selected.
''' </summary>
Public Class TPDYGSXTests

    <Fact>
    Public Sub Button1SelectsTheCellsUnderVisibleShapesWithinTheSelection()
        Start()
        Sheet.Shapes.AddShape(MsoAutoShapeType.msoShapeRectangle, 10, 10, 60, 10)
        Sheet.Shapes.AddShape(MsoAutoShapeType.msoShapeRectangle, 100, 50, 20, 20).Visible = MsoTriState.msoFalse
        Sheet.Shapes.AddShape(MsoAutoShapeType.msoShapeRectangle, 0, 300, 20, 20)
        Sheet.Range("A1:D10").Select()
        Ribbon.TPDYGSXButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of TPDYGSX)().Single()
        frm.FS1.Checked = True
        frm.FW1.Checked = True
        frm.Button1.PerformClick()
        Assert.Equal("$A$1:$B$2", App.Selection.Address)
    End Sub
End Class
