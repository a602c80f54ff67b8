' Fills the hidden comment boxes of the selected Excel cells with pictures and scales each box's
' height to the image's aspect ratio. After a rights check and a registration check, a Yes/No
' prompt chooses the mode. Yes picks a folder and matches each cell's text or number to an image
' file name. No picks files and assigns them to cells in order, cycling through them. At the end
' the form is either reactivated or closed, depending on the checkbox.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Partial Class PL
    Inherits System.Windows.Forms.Form

    Private Sub Command52_Click(ByVal a As System.Object, ByVal b As System.EventArgs) Handles Command111.Click
        ' A negative result from CheckRight(17) opens a BZ form carrying the sender's Tag instead
        ' of running the wizard.
        If CheckRight(17) < 0 Then GoTo 1
        GoTo 2
1:      Dim BzForm As New BZ : BzForm.Tag = a.Tag : BzForm.Show() : Exit Sub
2:
        Try
            Dim ShowWarning As Boolean = False : Dim t As Double = 0
            Dim bm As System.Drawing.Image = Nothing
            Dim myFileName As String
            Dim myExt As String

            If RegCode = "" Then
                Dim ZctipForm As New ZCTIP
                ZctipForm.ShowDialog()
                Exit Sub
            End If

            If RegCode = "" Then Exit Sub

            Dim Appc As Excel.Application = ExcelApp
            Dim ws As Excel.Worksheet = Appc.ActiveSheet

            If TypeName(Appc.Selection) <> "Range" Then Exit Sub

            Dim bzinRange As Excel.Range

            bzinRange = CType(Appc.Selection, Excel.Range)

            ' A very large selection, such as a whole column, is clipped to the sheet's used
            ' range. Intersect returns Nothing when the two don't overlap.
            If bzinRange.Rows.Count > 1000 Or bzinRange.Columns.Count > 100 Then
                bzinRange = Appc.Intersect(ws.UsedRange, Appc.Selection)
                If bzinRange Is Nothing Then Exit Sub
            End If

            ' Parent here is the worksheet, and its content protection would make AddComment fail.
            If bzinRange.Parent.ProtectContents Then
                MsgBox("该宏可能因工作表保护而无法修改工作表。", MsgBoxStyle.Critical, proname)
                Exit Sub
            End If


            Dim bz As Integer = MsgBox("若工作表或工作簿被保护，则该宏不能进行（向导目前不能让函数突破工作表保护）。" & vbCrLf & "当前向导仅能【添加】或者【修改】批注（已隐藏的批注）;如果先前批注已被删除，则将会添加新的批注。" & vbCrLf & "" & vbCrLf & "现在选择向导想要修改或者添加批注（单元格中已有的批注需要提前删除）的图片所在文件夹：（单击""是"",继续操作；单击""否"",再详细了解注意事项）", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, proname & ".向导")

            ' 6 and 7 are the Yes and No results of MsgBox.
            If bz = 6 Then

                Dim myFolderDialog As Microsoft.Office.Core.FileDialog = Appc.FileDialog(MsoFileDialogType.msoFileDialogFolderPicker)

                myFolderDialog.Title = "请选定包含本工作表所有图片的文件夹"
                myFolderDialog.ButtonName = "确定"

                myFolderDialog.Show() : Dim myPath As String

                If myFolderDialog.SelectedItems.Count > 0 Then myPath = myFolderDialog.SelectedItems.Item(1) Else Exit Sub

                myFolderDialog = Nothing

                ' Adds a trailing backslash so the folder can be joined directly with a file name.
                If Strings.Right(myPath, 1) <> "\" Then myPath = myPath & "\"

                For Each myRange As Excel.Range In bzinRange
                    ' Only String and Double values are used. Empty, Boolean and Date cells are
                    ' skipped, and a number such as 1001 becomes the name "1001".
                    If InStr("String Double", TypeName(myRange.Value), CompareMethod.Binary) <= 0 Then GoTo 4
                    myFileName = CStr(myRange.Value)
                    myExt = ""
                    ' Each later match overwrites the earlier one, so when several extensions
                    ' exist the priority is bmp, png, gif, jpeg, jpg.
                    If Dir(myPath & myFileName & ".jpg") <> "" Then myExt = ".jpg"
                    If Dir(myPath & myFileName & ".jpeg") <> "" Then myExt = ".jpeg"
                    If Dir(myPath & myFileName & ".gif") <> "" Then myExt = ".gif"
                    If Dir(myPath & myFileName & ".png") <> "" Then myExt = ".png"
                    If Dir(myPath & myFileName & ".bmp") <> "" Then myExt = ".bmp"
                    If myExt = "" Then GoTo 4
                    ' AddComment raises an error on a cell that already has a comment, so the old
                    ' one is removed first.
                    If Not myRange.Comment Is Nothing Then myRange.Comment.Delete()
                    With myRange
                        .AddComment("")
                        .Comment.Visible = False
                        .Comment.Shape.Fill.Transparency = 0
                        .Comment.Shape.Fill.UserPicture(myPath & myFileName & myExt)

                        ShowWarning = True
                        ' The file is read again only to get its pixel size. Disposing it
                        ' afterwards releases the file lock.
                        bm = System.Drawing.Image.FromFile(myPath & myFileName & myExt)
                        t = bm.Height / bm.Width
                        bm.Dispose()
                        ' For an 800×600 image, t = 0.75, so a box 100 wide becomes 75 high.
                        .Comment.Shape.Height = .Comment.Shape.Width * t
                    End With
4:              Next

            ElseIf bz = 7 Then

                Dim myFileDialog As Microsoft.Office.Core.FileDialog = Appc.FileDialog(MsoFileDialogType.msoFileDialogFilePicker)

                myFileDialog.Filters.Add("图片", "*.jpg; *.jpeg; *.gif; *.png", 1)
                myFileDialog.Title = "请选定包含工作表中所有图片的文件"
                myFileDialog.AllowMultiSelect = True
                myFileDialog.ButtonName = "确定"

                myFileDialog.Show() : Dim myCount As Integer = myFileDialog.SelectedItems.Count

                If myCount = 0 Then Exit Sub

                ' Sized myCount+1 so the array can be indexed from 1 like SelectedItems, leaving
                ' slot 0 unused.
                Dim myFilePath(myCount) As String
                For n As Integer = 1 To myCount
                    myFilePath(n) = myFileDialog.SelectedItems.Item(n)
                Next

                myFileDialog = Nothing : Dim myIndex As Integer = 1

                ' In this mode every cell gets a picture, blank cells included.
                For Each myRange As Excel.Range In bzinRange
                    If Not myRange.Comment Is Nothing Then myRange.Comment.Delete()
                    With myRange
                        .AddComment("")
                        .Comment.Visible = False
                        .Comment.Shape.Fill.Transparency = 0
                        .Comment.Shape.Fill.UserPicture(myFilePath(myIndex))

                        ShowWarning = True
                        bm = System.Drawing.Image.FromFile(myFilePath(myIndex))
                        t = bm.Height / bm.Width
                        bm.Dispose()
                        .Comment.Shape.Height = .Comment.Shape.Width * t
                    End With

                    ' Wraps the index around, so 3 files across 5 cells give 1, 2, 3, 1, 2.
                    If myIndex = myCount Then myIndex = 1 Else myIndex = myIndex + 1
                Next

            End If

            Appc = Nothing
            bm = Nothing

            ' Shown only when at least one picture was added.
            If ShowWarning = True Then MsgBox("批注中图片大小若需保持一致，请执行工具箱的单元格操作-调整为正方形或者长方形。", MsgBoxStyle.Information, proname)
            If chk_PLnotClosing.Checked Then Me.Activate() Else Me.Close()
        Catch ex As Exception
            ' Every exception raised in the wizard is passed to HandleError.
            HandleError()
        End Try
    End Sub

End Class
