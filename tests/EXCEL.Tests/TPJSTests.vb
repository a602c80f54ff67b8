Imports System.IO
Imports Microsoft.Office.Core

Friend Module PictureFiles
    ''' <summary>A small PNG file written to the temp folder.</summary>
    Friend Function NewPng(Optional colour As Drawing.Color = Nothing) As String
        Dim f = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Using bmp As New Drawing.Bitmap(40, 20)
            Drawing.Graphics.FromImage(bmp).Clear(If(colour.IsEmpty, Drawing.Color.Red, colour))
            bmp.Save(f, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return f
    End Function
End Module

Public Class TPJSTests

    <Fact>
    Public Sub Button1CountsTheShapesOfTheWorkbookByType()
        Start()
        Sheet.Shapes.AddShape(MsoAutoShapeType.msoShapeRectangle, 0, 0, 20, 20)
        ' -1 for width and height keeps the picture's own size.
        Sheet.Shapes.AddPicture(NewPng(), MsoTriState.msoFalse, MsoTriState.msoTrue, 50, 0, -1, -1)
        Sheet.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, 0, 50, 40, 20)
        ' Five shapes in all over two sheets: three on Sheet, and a chart plus an oval on the new
        ' sheet.
        Dim ws2 As Excel.Worksheet = App.ActiveWorkbook.Worksheets.Add()
        ws2.Shapes.AddChart()
        ws2.Shapes.AddShape(MsoAutoShapeType.msoShapeOval, 0, 0, 20, 20)
        Ribbon.TPJSButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of TPJS)().Single()
        frm.FW3.Checked = True
        ' With Registration empty the press opens exactly one BZ form, which is closed before the
        ' retry.
        frm.Button1.PerformClick()
        Assert.Single(Application.OpenForms.OfType(Of BZ)()).Close()
        ' With Registration set the press reports the count; the per-line figures 1, 2, 1, 1 and 0
        ' sum to the total of 5.
        Registration = "test"
        Try
            Using a As New Answering()
                frm.Button1.PerformClick()
                Assert.EndsWith("|活动工作簿内所有图5个；" & vbCrLf & vbCrLf & vbTab & "1个；" & vbCrLf & vbTab & "2个；" & vbCrLf & vbTab & "1个；" & vbCrLf & vbTab & "1个；" & vbCrLf & vbTab & "0个；", a.Seen.Single())
            End Using
        Finally
            ' Reset in Finally so later tests start from the empty value even if an assertion
            ' fails.
            Registration = ""
        End Try
    End Sub
End Class
