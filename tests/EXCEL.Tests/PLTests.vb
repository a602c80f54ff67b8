''' <summary>
''' Drives the PL panel opened from the ribbon under a test registration, clicking its buttons and
''' checking the sheet and the prompts each command leaves. Click selects a button's tab first,
''' because a button on a hidden tab takes no PerformClick. chk_PLnotClosing decides whether the
''' panel is visible after a command, and FW2 or FW3 widen the scope from the selection to the sheet
''' or the workbook. Dispose clears Registration and closes every open form, so each test starts
''' without a leftover panel or sub-dialog.
''' </summary>
Public Class PLTests
    Implements IDisposable

    ''' <summary>PL opened from its GNQ button, behind the licence check.</summary>
    Private Function OpenPL() As PL
        Start()
        ' Registration is read when a command runs, not when the panel opens, as the unregistered
        ' test shows by clearing it afterwards.
        Registration = "test"
        Ribbon.PLButton.PerformClick()
        Return Application.OpenForms.OfType(Of PL)().Single()
    End Function

    ''' <summary>Clicks a button of the panel on its own tab (a button on a hidden tab takes no click).</summary>
    Private Sub Click(p As PL, b As Button)
        If TypeOf b.Parent Is TabPage Then p.TabControl1.SelectedTab = b.Parent
        b.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registration = ""
        ' ToList copies the list first, because closing a form changes OpenForms while it is being
        ' enumerated.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub DeleteCommentsClearsTheSelectionsComments()
        Dim p = OpenPL()
        Sheet.Range("A1").AddComment("a")
        Sheet.Range("B2").AddComment("b")
        Sheet.Range("A1:A2").Select()
        Click(p, p.Command45)
        Assert.Null(Sheet.Range("A1").Comment)
        Assert.NotNull(Sheet.Range("B2").Comment)
        ' Without chk_PLnotClosing the panel hides after the command.
        Assert.False(p.Visible)
    End Sub

    <Fact>
    Public Sub DeleteHyperlinksOfTheSheet()
        Dim p = OpenPL()
        Sheet.Hyperlinks.Add(Sheet.Range("A1"), "http://a.example")
        ' The second link has only an in-book subaddress; with FW2 both links on the sheet are
        ' removed.
        Sheet.Hyperlinks.Add(Sheet.Range("C3"), "", "Sheet1!A1")
        p.FW2.Checked = True
        p.chk_PLnotClosing.Checked = True
        Using answers As New Answering()
            Click(p, p.Command46)
            Assert.Equal({"提示|完成！"}, answers.Seen)
        End Using
        Assert.Equal(0, Sheet.Hyperlinks.Count)
        Assert.True(p.Visible)
    End Sub

    <Fact>
    Public Sub TraditionalAndBackToSimplifiedOnTextCellsOnly()
        Dim p = OpenPL()
        Sheet.Range("A1").Value = "简体中文转换"
        Sheet.Range("A2").Value = 12
        Sheet.Range("A1:A2").Select()
        Using New Answering()
            Click(p, p.Command42)
        End Using
        Assert.Equal("簡體中文轉換", Sheet.Range("A1").Value)
        Assert.Equal(12.0, Sheet.Range("A2").Value)
        ' The panel hides after Command42, so it is reopened from the ribbon, without Start, to
        ' reach Command43 on the same sheet.
        p = OpenPLAgain()
        Using New Answering()
            Click(p, p.Command43)
        End Using
        Assert.Equal("简体中文转换", Sheet.Range("A1").Value)
    End Sub

    <Fact>
    Public Sub CommentsFromTheNextColumn()
        Dim p = OpenPL()
        Sheet.Range("B1").Value = "note"
        ' The test expects A1's comment to come from B1, and no comment on A2, whose right-hand
        ' text is 口98B#skip.
        Sheet.Range("B2").Value = "口98B#skip"
        Sheet.Range("A2").Value = 1
        Sheet.Range("A1:A2").Select()
        Using answers As New Answering()
            Click(p, p.Command109)
            Assert.Equal("提示|操作完成！", answers.Seen.Last())
        End Using
        Assert.Equal("note", Sheet.Range("A1").Comment.Text())
        Assert.Equal(108 * 2.7, Sheet.Range("A1").Comment.Shape.Width, 3)
        Assert.Null(Sheet.Range("A2").Comment)
    End Sub

    <Fact>
    Public Sub CommentTextIntoTheCellAboveOrRight()
        Dim p = OpenPL()
        Sheet.Range("A1").AddComment("top")
        Sheet.Range("B3").AddComment("low")
        p.FW2.Checked = True
        ' Answering No to the prompt, with FW2, is expected to put A1's comment in B1 to its right
        ' and B3's comment in B2 above it.
        Using New Answering(Reply(DialogResult.No))
            Click(p, p.Command102)
        End Using
        Assert.Equal("top", Sheet.Range("B1").Value)
        Assert.Equal("low", Sheet.Range("B2").Value)
    End Sub

    <Fact>
    Public Sub PictureCommentsFromPickedFiles()
        Dim p = OpenPL()
        Dim pic = IO.Path.Combine(IO.Path.GetTempPath(), "pl-comment.png")
        Using b As New System.Drawing.Bitmap(40, 20)
            b.Save(pic)
        End Using
        Sheet.Range("A1:A2").Select()
        ' The picture is 40 by 20, so the comment's height is expected to be half its width, and
        ' the comment stays hidden.
        Using New Answering(Reply(DialogResult.No), ChooseFile(pic))
            Click(p, p.Command111)
        End Using
        Dim c = Sheet.Range("A2").Comment
        Assert.False(c.Visible)
        Assert.Equal(c.Shape.Width / 2, c.Shape.Height, 3)
    End Sub

    <Fact>
    Public Sub ChangeCommentShapeByNumber()
        Dim p = OpenPL()
        Sheet.Range("A1").AddComment("a")
        Sheet.Range("A1").Select()
        ' The typed number 9 is expected to give an oval.
        Using New Answering(Type("9"))
            Click(p, p.Command110)
        End Using
        Assert.Equal(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, Sheet.Range("A1").Comment.Shape.AutoShapeType)
    End Sub

    ''' <summary>
    ''' Fills THPZ's find and replace boxes and confirms; Note note becomes Note memo, so the match
    ''' is case-sensitive.
    ''' </summary>
    Private Shared Sub ReplaceNoteWithMemo(f As Form)
        Dim t = DirectCast(f, THPZ)
        t.TextBox1.Text = "note" : t.TextBox2.Text = "memo"
        t.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub ReplaceTextInCommentsAskedByThpz()
        Dim p = OpenPL()
        Sheet.Range("A1").AddComment("Note note")
        Sheet.Range("C5").AddComment("none")
        p.FW2.Checked = True
        Using answers As New Answering(AddressOf ReplaceNoteWithMemo)
            Click(p, p.Button3)
            Assert.Equal({"替换批注内容|", "提示|替换完成"}, answers.Seen)
        End Using
        Assert.Equal("Note memo", Sheet.Range("A1").Comment.Text())
        Assert.Equal("none", Sheet.Range("C5").Comment.Text())
    End Sub

    <Fact>
    Public Sub ReplaceInTheWorkbooksCommentsStopsAtAProtectedSheetAndShowsThePanelAgain()
        Dim p = OpenPL()
        ' The protected sheet is inserted before the active one; the workbook-wide replace is
        ' expected to stop there after two prompts and show the panel again.
        App.ActiveWorkbook.Worksheets.Add().Protect()
        p.FW3.Checked = True
        p.chk_PLnotClosing.Checked = True
        Using answers As New Answering(AddressOf ReplaceNoteWithMemo)
            Click(p, p.Button3)
            Assert.Equal(2, answers.Seen.Count)
        End Using
        Assert.True(p.Visible)
    End Sub

    <Fact>
    Public Sub HyperlinkAddressesIntoTheRightHandCell()
        Dim p = OpenPL()
        Sheet.Hyperlinks.Add(Sheet.Range("A1"), "book.xlsx", "Sheet1!A1")
        Sheet.Hyperlinks.Add(Sheet.Range("A2"), "http://a.example")
        p.FW2.Checked = True
        Using answers As New Answering()
            Click(p, p.读取超链接内容)
            Assert.Equal({"提示|恢复完成"}, answers.Seen)
        End Using
        ' An in-book subaddress is written after the address, joined by #.
        Assert.Equal("book.xlsx#Sheet1!A1", Sheet.Range("B1").Value)
        Assert.Equal("http://a.example", Sheet.Range("B2").Value)
    End Sub

    <Fact>
    Public Sub FillBlanksUpwardsFromTheCellBelow()
        Dim p = OpenPL()
        Sheet.Range("A3").Value = "x"
        Sheet.Range("A1:A3").Select()
        Using answers As New Answering(Reply(DialogResult.No))
            Click(p, p.Command100)
            ' With No answered, blanks A1 and A2 are filled upward from A3.
            Assert.Equal("注意|...向上填充填充完成", answers.Seen.Last())
        End Using
        Assert.Equal({"x", "x", "x"}, Enumerable.Range(1, 3).Select(Function(r) CStr(Sheet.Cells(r, 1).Value)))
    End Sub

    <Fact>
    Public Sub CountCharactersOfTheSelection()
        Dim p = OpenPL()
        Sheet.Range("A1").Value = "a1中!"
        Sheet.Range("A2").Value = "汉字"
        Sheet.Range("A1:A2").Select()
        Using answers As New Answering()
            Click(p, p.Command48)
            ' For a1中! and 汉字 the counts are 1 digit, 1 letter, 3 Chinese characters and 1 other,
            ' and the first figure is their sum, 6.
            Assert.Equal("提示|所选择的区域内字节易失:6" & vbCrLf & "所有数字个数为:1" & vbCrLf & "英文字母个数为:1" & vbCrLf &
                         "汉字个数为:3" & vbCrLf & "其他字符个数为:1", answers.Seen.Single())
        End Using
    End Sub

    <Fact>
    Public Sub SubDialogsGetTheScopeAndGiveThePanelBack()
        Dim p = OpenPL()
        p.FW3.Checked = True
        p.chk_PLnotClosing.Checked = True
        ' The sub-dialog takes FW3 and chk_PLnotClosing from the panel; the panel hides while it
        ' is open and returns when its Button1 runs.
        Click(p, p.Command84)
        Dim d = Application.OpenForms.OfType(Of PLTZPZ)().Single()
        Assert.True(d.FW3.Checked AndAlso d.chk_PLnotClosing.Checked)
        Assert.False(p.Visible)
        d.Button1.PerformClick()
        Assert.True(p.Visible)
        Click(p, p.Command101)
        Dim z = Application.OpenForms.OfType(Of ZJDYGNR)().Single()
        Assert.True(z.FW3.Checked AndAlso z.全工作表.Checked)
        ' Unchecking chk_PLnotClosing before z's Button1 makes the panel close altogether instead
        ' of coming back.
        p.chk_PLnotClosing.Checked = False
        z.Button1.PerformClick()
        Assert.False(Application.OpenForms.OfType(Of PL)().Any())
    End Sub

    <Fact>
    Public Sub TheOpenTabIsSaved()
        Dim p = OpenPL()
        p.TabControl1.SelectedTab = p.简繁
        Assert.Equal("4", Setting(""))
    End Sub

    <Fact>
    Public Sub UnregisteredTheGateOpensAndNothingChanges()
        Dim p = OpenPL()
        ' Clearing Registration after the panel opened makes the command show BZ and leave the
        ' comment in place.
        Registration = ""
        Sheet.Range("A1").AddComment("a")
        Sheet.Range("A1").Select()
        Click(p, p.Command45)
        Assert.NotNull(Sheet.Range("A1").Comment)
        Assert.True(Application.OpenForms.OfType(Of BZ)().Any())
    End Sub

    Private Function OpenPLAgain() As PL
        Ribbon.PLButton.PerformClick()
        Return Application.OpenForms.OfType(Of PL)().Single()
    End Function
End Class
