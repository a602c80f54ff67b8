Imports System.Reflection

Public Class RegExTestTests

    ''' <summary>
    ''' Searches the whole control tree; Single throws unless exactly one control has the name.
    ''' </summary>
    Private Function Find(Of T As Control)(f As Form, name As String) As T
        Return DirectCast(f.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Opens the tester, types the pattern and text, and presses F5 (the run goes on a thread).</summary>
    Private Function RunOn(pattern As String, text As String) As RegExTest
        Start()
        Ribbon.RegExTestButton.PerformClick()
        Dim f = Application.OpenForms.OfType(Of RegExTest).Last()
        Find(Of TextBox)(f, "regExTextBox").Text = pattern
        Find(Of RichTextBox)(f, "textRichTextBox").Text = text
        ' Form.OnKeyDown is protected, so F5 is delivered by reflection.
        GetType(Form).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.F5)})
        ' The run's thread comes from the private field mythread1, and DoEvents keeps the UI
        ' thread handling messages until that thread ends, so the results are in place when the
        ' form is returned.
        Dim worker = DirectCast(GetType(RegExTest).GetField("mythread1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Threading.Thread)
        Do While worker.IsAlive
            Application.DoEvents()
        Loop
        Return f
    End Function

    <Fact>
    Public Sub ListsMatchesWithTheirGroups()
        Dim f = RunOn("(\d+)-(?<m>\d+)", "a 2023-05 b 7-8")
        Dim rows = Find(Of ListView)(f, "resultListView").Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
        ' Columns are the match, its 1-based position, its length, then each group: 2023-05 starts
        ' at index 2 of the text, shown as 3, and 7-8 at index 12, shown as 13.
        Assert.Equal({"2023-05|3|7|2023|05", "7-8|13|3|7|8"}, rows)
        f.Close()
    End Sub

    <Fact>
    Public Sub SavesTheResultListAsTabSeparatedGb2312Text()
        Dim f = RunOn("世界", "你好世界")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "regex.csv")
        ' Any earlier file is removed so the lines read below come from this export.
        IO.File.Delete(file)
        Using New Answering(ChooseFile(file))
            Find(Of Button)(f, "exportResultsButton").PerformClick()
        End Using
        Dim lines = IO.File.ReadAllLines(file, Text.Encoding.GetEncoding(936))
        ' The line after the first holds 世界 at 1-based position 3 with length 2, tab-separated;
        ' code page 936 matches the GB2312 export.
        Assert.Equal("世界" & vbTab & "3" & vbTab & "2", lines(1))
        f.Close()
    End Sub
End Class
