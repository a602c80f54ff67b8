Imports System.IO
Imports NPOI.XWPF.UserModel

Public Class PLDYwordTests

    ''' <summary>
    ''' Opens the .docx with NPOI and returns each paragraph's text; stream and document are both
    ''' disposed when the Using ends.
    ''' </summary>
    Private Shared Function Paragraphs(name As String) As String()
        Using s = File.OpenRead(name), d As New XWPFDocument(s)
            Return d.Paragraphs.Select(Function(p) p.Text).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub Button3SplitsEachListedDocumentIntoSinglePages()
        Start()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim out = Directory.CreateDirectory(Path.Combine(dir, "out")).FullName
        Try
            Using d As New XWPFDocument()
                Dim r = d.CreateParagraph().CreateRun()
                r.SetText("one")
                ' The page break sits inside the first paragraph's run, so the split has to cut
                ' mid-paragraph: r_1 holds one, and r_2 holds two followed by the second paragraph
                ' three.
                r.AddBreak(BreakType.PAGE)
                r.AppendText("two")
                d.CreateParagraph().CreateRun().SetText("three")
                Using s = File.Create(Path.Combine(dir, "r.docx"))
                    d.Write(s)
                End Using
            End Using
            Ribbon.PLDYwordButton.PerformClick()
            Dim frm = Application.OpenForms.OfType(Of PLDYword)().Single()
            frm.FileMask_Box.Text = Path.Combine(dir, "*.docx")
            ' Output files are named from the source name plus _1, _2 for each page.
            frm.TextBox1.Text = out
            Using a As New Answering()
                frm.Button3.PerformClick()
                Assert.Equal("提示|完成！", a.Seen.Single())
            End Using
            Assert.Equal({"one"}, Paragraphs(Path.Combine(out, "r_1.docx")))
            Assert.Equal({"two", "three"}, Paragraphs(Path.Combine(out, "r_2.docx")))
            ' A current cell is set first so 清除 has a row to act on; afterwards only the new-row
            ' placeholder may remain.
            frm.DG.CurrentCell = frm.DG.Rows(0).Cells(0)
            frm.清除.PerformClick()
            Assert.Equal(0, frm.DG.Rows.Cast(Of DataGridViewRow).Count(Function(x) Not x.IsNewRow))
            frm.Close()
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
