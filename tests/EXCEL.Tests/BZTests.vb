''' <summary>
''' Three tests around the BZ form, each from a fresh Start: the unregistered case, the saved update
''' option, and HQ on a TreeView filled by hand.
''' </summary>
Public Class BZTests

    <Fact>
    Public Sub UnregisteredGateRefusesAndBzOpensWithLxbz()
        Start()
        Registration = ""
        ' With an empty registration code, CheckRight has to answer below zero before the form is
        ' shown.
        Assert.True(LicenceAnswer < 0)
        Dim frm As New BZ With {.Tag = "PL"}
        frm.Show()
        ' The test expects exactly one LXBZ to be open once BZ is shown, and it closes that window
        ' itself.
        Dim lx = Application.OpenForms.OfType(Of LXBZ)().Single()
        Assert.True(frm.Visible AndAlso lx.Visible)
        Assert.Null(Sheet.UsedRange.Value)
        lx.Close()
        frm.Close()
    End Sub

    <Fact>
    Public Sub UpdateOptionButtonSavesTheSetting()
        Start()
        Setting("最新软件直接覆盖") = ""
        Using frm As New BZ, answers As New Answering()
            frm.Show()
            Application.OpenForms.OfType(Of LXBZ)().Single().Close()
            frm.RadioButton2.Checked = True
            frm.Button1.PerformClick()
            ' On the first press with RadioButton2, the setting stays empty, the choice falls back
            ' to RadioButton1, and the only prompt asks where to save.
            Assert.Equal("", Setting("新版本.__-.-.exe"))
            Assert.True(frm.RadioButton1.Checked)
            Assert.Equal({"提示|请选择保存位置"}, answers.Seen)
            frm.Button1.PerformClick()
            ' The second press, now with RadioButton1 checked, stores "新版本.exe".
            Assert.Equal("新版本.exe", Setting("新版本.__-.-.exe"))
        End Using
    End Sub

    <Fact>
    Public Sub HQWritesTheTreeDownFromTheActiveCell()
        Start()
        Sheet.Range("B3").Select()
        Using frm As New BZ
            Dim a = frm.TreeView1.Nodes.Add("A")
            a.Nodes.Add("A1").Nodes.Add("A1x")
            a.Nodes.Add("A2")
            frm.TreeView1.Nodes.Add("B")
            frm.HQ()
        End Using
        ' B3 is active, yet the five texts land in A4:A8 in depth-first order: A, A1, A1x, A2,
        ' then B.
        Assert.Equal({"A", "A1", "A1x", "A2", "B"}, Enumerable.Range(4, 5).Select(Function(r) CStr(Sheet.Cells(r, 1).Value)))
    End Sub
End Class
