' Exports every embedded or linked picture in a batch of chosen Excel workbooks to image files in
' a user-picked folder. The button handler collects the files, asks for the output folder, and
' opens each workbook or reuses one already open. It then hands the workbook to getSHP, which
' walks every sheet and passes each picture to CopyShapeToFile. CopyShapeToFile pastes the picture
' into a temporary chart and exports that chart. The shared ChartSheet, set before each workbook
' opens, marks the sheet that hosts these charts so its own shapes are skipped. The running count
' Q numbers the files across the whole batch.
Partial Public Class DCTP
    Inherits System.Windows.Forms.Form

    Private IN1 As String

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim APP As Microsoft.Office.Interop.Excel.Application

        Dim wBName As List(Of String)

        Dim fName As String

        Dim sN As String

        Dim Q As Integer

        Dim fP As String

        Dim FBD As System.Windows.Forms.FolderBrowserDialog

        Dim wS As Microsoft.Office.Interop.Excel.Worksheet

        Dim wBk As Microsoft.Office.Interop.Excel.Workbook

        Try

            SelectFiles(RadioFold.Checked, Czml.Checked, True, "", "")

            ' A Boolean False in FileNames is treated as a cancelled selection, so the form is
            ' reactivated and nothing else runs.
            If TypeName(FileNames) = "Boolean" Then

                If FileNames = False Then

                    Me.Activate()

                    Exit Sub

                End If

            End If

            ' Items are read from index 1, so an upper bound of 0 means no usable file; the
            ' message tells the user none of the selection is a workbook.
            If FileNames Is Nothing OrElse UBound(FileNames, 1) = 0 Then

                MsgBox("选择的文件没有任何一个是Excel工作簿。", MsgBoxStyle.Information, "")

                Me.Activate()

                Exit Sub

            End If

            APP = ExcelApp

            wBName = GetOpenWorkbookNames()

            fName = ""

            wBk = Nothing

            With APP

                ' Ensures a workbook exists so that the active sheet, read before each file opens,
                ' can host the export charts.
                If .Workbooks.Count = 0 Then

                    .Workbooks.Add()

                End If

            End With

            sN = ""

            If P0.Checked Then

                sN = ""

            End If

            If P1.Checked Then

                sN = ""

            End If

            If P2.Checked Then

                sN = ""

            End If

            If P3.Checked Then

                sN = ""

            End If

            If P4.Checked Then

                sN = ""

            End If

            If P5.Checked Then

                sN = ""

            End If

            Q = 0

            fP = ""

            FBD = New System.Windows.Forms.FolderBrowserDialog

            ' The dialog starts in the last saved folder only if that folder still exists; the
            ' choice is saved again after OK.
            If My.Computer.FileSystem.DirectoryExists(ReadSetting("")) Then

                FBD.SelectedPath = ReadSetting("")

            End If

            With FBD

                .Description = ""

                .ShowNewFolderButton = True

            End With

            If FBD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                fP = FBD.SelectedPath

                WriteSetting("", fP)

            End If

            ' Cancelling the folder dialog returns here, before screen updating is turned off, so
            ' no Excel state needs restoring.
            If fP = "" Then Exit Sub

            ' Drops one trailing backslash, e.g. "D:\Out\" becomes "D:\Out".
            If Strings.Right(fP, 1) = "\" Then

                fP = Strings.Left(fP, Len(fP) - 1)

            End If

            APP.ScreenUpdating = False

            APP.AskToUpdateLinks = False

            SetControlsBusy(True)

            ProgressBar2.Value = 0

            ' Value is raised before each file, so it reaches Maximum on the last one.
            ProgressBar2.Maximum = UBound(FileNames, 1)

            For i As Integer = 1 To UBound(FileNames, 1)

                fName = CStr(FileNames(i))

                ProgressBar2.Value += 1

                ' Processes pending clicks so closing the form can set formClosed. The flag is only checked
                ' between files.
                Application.DoEvents()

                If formClosed Then

                    ExcelApp.ScreenUpdating = True

                    ExcelApp.DisplayAlerts = True

                    ExcelApp.AskToUpdateLinks = True

                    Exit Sub

                End If

                CheckFile(fName)

                ' A workbook that was already open is reused rather than reopened, and the check
                ' below keeps it open afterwards.
                If wBName.Contains(System.IO.Path.GetFileName(fName)) Then

                    wBk = ExcelApp.Workbooks(System.IO.Path.GetFileName(fName))

                Else

                    ' The sheet active before opening becomes ChartSheet, the chart host whose
                    ' shapes getSHP skips.
                    wS = ExcelApp.ActiveSheet

                    SetSheet(wS, True)

                    ' The second argument passes False for UpdateLinks.
                    wBk = ExcelApp.Workbooks.Open(fName, False)

                End If

                ' Q is passed ByRef, so numbering continues across workbooks: two pictures in the
                ' first file give 1 and 2, and the next file starts at 3.
                getSHP(wBk, sN, fP, Q)

                If wBName.Contains(wBk.Name) = False Then

                    wBk.Close(False)

                End If

            Next

            With APP

                .ScreenUpdating = True

                .AskToUpdateLinks = True

                .DisplayAlerts = True

            End With

            SetControlsBusy(False)

            FileNames = Nothing

            Me.Refresh()

            ' Clears Excel's copy mode left by the CopyPicture calls.
            ExcelApp.CutCopyMode = False

            If Q > 0 Then

                MsgBox(String.Format("", Q), MsgBoxStyle.Information, "")

            Else

                Dim tip As String = ""

                MsgBox("" & tip, MsgBoxStyle.Information, "")

            End If

            If Q > 0 Then

                OpenFolder(fP)

            End If

            APP = Nothing

        Catch ex As Exception

            ' On failure, Excel settings and the busy controls are restored before the error is
            ' reported.
            RestoreExcelState()

            ExcelApp.AskToUpdateLinks = True

            SetControlsBusy(False)

            HandleError()

        End Try

    End Sub

    ''' <summary>
    ''' Errors here are caught and reported inside the method, so they do not reach the handler's
    ''' own Catch.
    ''' </summary>
    Private Sub getSHP(ByRef sWB As Microsoft.Office.Interop.Excel.Workbook, ByVal sN As String, ByVal fP As String, ByRef Q As Integer)

        Dim WS As Microsoft.Office.Interop.Excel.Worksheet

        Dim SP As Integer

        Dim ns As Integer

        Try

            ' IN1 is reset for each workbook; if the sheet-name option is off, it stays at this
            ' value for every picture.
            IN1 = ""

            Dim WBN As String

            WBN = ""

            If HasFNname.Checked = True Then

                ' The workbook's file name without extension is used only when that option is
                ' checked.
                WBN = System.IO.Path.GetFileNameWithoutExtension(sWB.FullName) & ""

            End If

            For Each WS In sWB.Worksheets

                WS.Activate()

                SP = WS.Shapes.Count

                For ns = 1 To SP

                    ' Shapes on the chart-host sheet are never exported; the check runs per shape.
                    If acs(WS) Then Continue For

                    If HasSheetName.Checked = True Then

                        IN1 = WBN & WS.Name & ""

                    End If

                    If pic(WS.Shapes(ns)) = True Then

                        ' The file number is Q + 1 before Q is raised, so the first picture of the
                        ' batch is number 1.
                        CopyShapeToFile(sN, WS.Shapes(ns), fP, Q + 1, Nothing)

                        Q += 1

                    End If

                Next

            Next

        Catch ex As Exception

            HandleError()

        End Try

    End Sub

    ''' <summary>The sheet that holds the chart through which CopyShapeToFile writes a picture.</summary>
    Private ChartSheet As Microsoft.Office.Interop.Excel.Worksheet

    Private Sub SetSheet(ByVal ws As Microsoft.Office.Interop.Excel.Worksheet, ByVal use As Boolean)
        ChartSheet = If(use, ws, Nothing)
    End Sub

    ''' <summary>Whether the sheet is the one holding the export chart, whose shapes are not exported.</summary>
    Private Function acs(ByVal ws As Microsoft.Office.Interop.Excel.Worksheet) As Boolean
        Return ws Is ChartSheet
    End Function

    Private Function pic(ByVal shp As Microsoft.Office.Interop.Excel.Shape) As Boolean
        ' Only embedded and linked pictures qualify; charts, autoshapes and other shape types are
        ' skipped.
        Return shp.Type = Office.MsoShapeType.msoPicture OrElse shp.Type = Office.MsoShapeType.msoLinkedPicture
    End Function

    ''' <summary>
    ''' Writes the shape as picture file n in folder fP, named IN1, n and sN: it is copied as a picture into a chart
    ''' of its size on host (ChartSheet, or the shape's own sheet when none), which is exported and deleted.
    ''' </summary>
    Private Sub CopyShapeToFile(ByVal sN As String, ByVal shp As Microsoft.Office.Interop.Excel.Shape, ByVal fP As String, ByVal n As Integer, ByVal host As Microsoft.Office.Interop.Excel.Worksheet)
        ' An explicit host wins, then ChartSheet, then the sheet the shape sits on.
        If host Is Nothing Then host = If(ChartSheet, shp.Parent)
        ' The chart matches the shape's width and height, so the exported image keeps the shape's
        ' size.
        Dim co As Microsoft.Office.Interop.Excel.ChartObject = host.ChartObjects.Add(0, 0, shp.Width, shp.Height)
        ' The picture goes through the clipboard and is pasted into the empty chart.
        shp.CopyPicture()
        co.Chart.Paste()
        ' The file path joins fP with IN1, the number n and sN.
        co.Chart.Export(System.IO.Path.Combine(fP, IN1 & n & sN))
        ' Deleting the chart stops temporary charts from piling up on the host sheet.
        co.Delete()
    End Sub

    Private Sub OpenFolder(ByVal path As String)
        ' Starting a process with a folder path opens that folder in the Windows shell; the
        ' handler calls this only when at least one picture was written.
        Process.Start(path)
    End Sub
End Class
