Imports Microsoft.Win32

Public Class DWDTHTests

    Private Function Open() As DWDTH
        Ribbon.DWDTHButton.PerformClick()
        Return Application.OpenForms.OfType(Of DWDTH).Last()
    End Function

    <Fact>
    Public Sub ReplacesWholeCellsInAllSheets()
        Start()
        Dim first = Sheet
        ' Both the first sheet and a new one after it hold an exact match in A1 and a longer text
        ' in A2.
        For Each ws In {first, App.ActiveWorkbook.Sheets.Add(After:=first)}
            ws.Range("A1").Value = "苹果"
            ws.Range("A2").Value = "苹果汁"
        Next
        Dim f = Open()
        f.sheetR2.Checked = True
        f.PP.Checked = True
        f.Text1.Text = "苹果"
        f.Text2.Text = "梨"
        f.Command2.PerformClick()
        For Each ws In App.ActiveWorkbook.Worksheets
            Assert.Equal("梨", ws.Range("A1").Value)
            ' A2 keeps 苹果汁: only cells equal to the whole search text are replaced.
            Assert.Equal("苹果汁", ws.Range("A2").Value)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub RegistersAnAddInFileForExcelToOpen()
        Start()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "dwdth.xlam")
        ' An empty file is enough, since only its path ends up in the registry.
        IO.File.WriteAllText(file, "")
        Dim keyName = "Software\Microsoft\Office\" & App.Version & "\Excel\Options"
        ' With throwOnMissing False, deleting a key that is not there does not throw, and the OPEN
        ' value read below can only come from this run.
        Registry.CurrentUser.DeleteSubKeyTree(keyName, False)
        Dim f = Open()
        Using New Answering(ChooseFile(file))
            f.Command3.PerformClick()
        End Using
        Using k = Registry.CurrentUser.OpenSubKey(keyName)
            ' The value is /R followed by the quoted path.
            Assert.Equal("/R """ & file & """", k.GetValue("OPEN"))
        End Using
        ' The Options key is removed again so that nothing is left in the user's Excel settings.
        Registry.CurrentUser.DeleteSubKeyTree(keyName, False)
        f.Close()
    End Sub
End Class
