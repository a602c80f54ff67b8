Imports System.IO
Imports System.Drawing

Public Class PLTJTPTests

    <Fact>
    Public Sub OptionIsStoredUnderItsKey()
        Start()
        Ribbon.PLTJTPButton.PerformClick()
        Dim frm = Application.OpenForms.OfType(Of PLTJTP)().Single()
        ' The key is cleared first so the value checked below can only come from checking
        ' DRTP_MHPP.
        Setting("359802") = ""
        frm.DRTP_MHPP.Checked = True
        Assert.Equal("35362", Setting("359802"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub StartImportsThePictureIntoTheChosenWorkbooks()
        Start()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim book = Path.Combine(dir, "a.xlsx"), pic = Path.Combine(dir, "p.png")
        ' The book is closed so the import has to open it from disk.
        App.Workbooks.Add().SaveAs(book) : App.ActiveWorkbook.Close()
        Using bmp As New Bitmap(40, 20) : bmp.Save(pic, Imaging.ImageFormat.Png) : End Using
        Ribbon.PLTJTPButton.PerformClick()
        ' The callback gets the PLTJTP_TS form when it appears, loads the picture and its path,
        ' sets B2 as the target and posts Button1's click through BeginInvoke, so the click runs
        ' later on the form's message loop instead of inside the callback.
        Dim drive = Sub(f As Form)
                        Dim ts = DirectCast(f, PLTJTP_TS)
                        ts.PictureBox1.Image = Image.FromFile(pic) : ts.PictureBox1.Tag = pic
                        ts.tQY.Text = "B2"
                        ts.BeginInvoke(New Action(AddressOf ts.Button1.PerformClick))
                    End Sub
        ' The three answers cover the PLTJTP_TS form, the workbook pick and an OK reply.
        Using answers As New Answering(drive, ChooseFile(book), Reply(DialogResult.OK))
            Application.OpenForms.OfType(Of PLTJTP)().Single().Button1.PerformClick()
            Assert.Contains("提示|共导入图片1张！提示", answers.Seen)
        End Using
        Dim ws As Excel.Worksheet = App.Workbooks.Open(book).Sheets(1)
        Assert.Equal(1, ws.Shapes.Count)
        ' TopLeftCell at $B$2 ties the placement to the range typed into tQY.
        Assert.Equal("$B$2", ws.Shapes.Item(1).TopLeftCell.Address)
    End Sub
End Class
