Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Win32
Public Class PLTJTP_TS
    Dim bz As Boolean
    Private Sub PLTJTP_TS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        bz = True
    End Sub

    Private Sub SetBusy(Optional ByVal busy As Boolean = False)
        GroupBox1.Enabled = Not busy
        GroupBox2.Enabled = Not busy
        GroupBox3.Enabled = Not busy
        GroupBox4.Enabled = Not busy
        Button5.Enabled = Not busy
        ProgressBar1.Visible = busy
        Button1.Enabled = Not busy
    End Sub

    Private Sub PLTJTP_TS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    Private Sub 添置的_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    Private Sub ChaoJinForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call ChaoJinForm(Me)
    End Sub
    Private Sub Radio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioFold.CheckedChanged, Radiofiles.CheckedChanged
        If RadioFold.Checked Then
            Czml.Enabled = True
        Else
            Czml.Enabled = False
        End If
    End Sub
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Me.Hide()
            ' InputBox needs an open workbook to pick a cell from.
            If ExcelApp.Workbooks.Count = 0 Then
                ExcelApp.Workbooks.Add()
            End If
            Dim rng As Object = Nothing
            ' Type 8 asks for a Range; on cancel a non-Range comes back and tQY is left unchanged.
            rng = ExcelApp.InputBox("请选择列标题单元格", "提示", Type:=8)
            If TypeName(rng) = "Range" Then
                tQY.Text = rng.Cells(1).Address(False, False)
            End If
            Me.Show()
        Catch ex As Exception
            Call HandleError()
        End Try
    End Sub
    Private Sub 批量导出YS_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If tQY.Text = "" Then
                MsgBox("请输入列标题！", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
            If FW3.Checked AndAlso tMC.Text = "" Then
                MsgBox("请输入匹配的工作表！", MsgBoxStyle.Information, "提示")
                tMC.Focus()
                Exit Sub
            End If
            If PictureBox1.Image Is Nothing Then
                MsgBox("请输入选择图片。", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
            Dim TPWZ As String = CStr(PictureBox1.Tag)

            Call SelectFiles(RadioFold.Checked, Czml.Checked, True, "", "仅下列出WordWe表格文档")

            ' SelectFiles leaves FileList as False on cancel. Otherwise it is 1-based, so an upper
            ' bound of 0 means no files.
            If TypeName(FileNames) = "Boolean" Then
                If FileNames = False Then
                    Me.Show()
                    Exit Sub
                End If
            End If

            If FileNames Is Nothing OrElse UBound(FileNames) = 0 Then
                MsgBox("未选择文档", MsgBoxStyle.Information, "提示")
                Me.Show()
                Exit Sub
            End If

            Dim PLGZB As Worksheet = ExcelApp.ActiveSheet
            Call IsProtec(PLGZB, True)
            With ExcelApp
                Dim AppsR As List(Of String) = GetOpenWorkbookNames()
                Dim FullName As String = ""
                Dim StrWBF As String = ""
                Dim WBF As Workbook = Nothing
                Dim WBFS As Boolean = False
                Dim Rng As Range = Nothing
                Dim SXH As Integer = CInt(NumericUpDown1.Value)
                Dim lRow As Integer = 0
                .ScreenUpdating = False
                .AskToUpdateLinks = False
                Call SetBusy(True)

                ProgressBar1.Value = 0
                ProgressBar1.Maximum = UBound(FileNames)
                For i As Integer = 1 To UBound(FileNames)
                    FullName = CStr(FileNames(i))
                    ProgressBar1.Value += 1
                    ' DoEvents lets a form close run FormClosing, which sets bz and stops the loop
                    ' here.
                    System.Windows.Forms.Application.DoEvents()
                    If bz Then
                        ExcelApp.ScreenUpdating = True
                        ExcelApp.DisplayAlerts = True
                        ExcelApp.AskToUpdateLinks = True
                        Exit Sub
                    End If

                    WBFS = False
                    StrWBF = PLTJTP.GetFileName(FullName)
                    ' Workbooks already open are reused and left open at the end. Others are
                    ' opened here and closed afterwards, saved only when WBFS shows a picture was
                    ' placed in them.
                    If AppsR.Contains(StrWBF) Then
                        WBF = .Workbooks(StrWBF)
                    Else
                        Try
                            WBF = .Workbooks.Open(FullName, False)
                        Catch ex As Exception
                            ' A failed open skips the file; this one message is skipped without a
                            ' report.
                            If Not ex.Message.Contains("保存的源值与目标值不相同") Then
                                Call HandleError()
                            End If
                            Continue For
                        End Try
                    End If
                    ' Toggling TopMost brings the dialog back in front after Excel opens a
                    ' workbook.
                    Me.TopMost = True
                    Me.Show()
                    TopMost = False
                    If FW1.Checked Then
                        For Each sht As Worksheet In WBF.Worksheets
                            If sht.ProtectContents Then Continue For
                            Rng = sht.Range(tQY.Text)
                            If 导入图片(Rng, TPWZ) Then lRow += 1 : WBFS = True
                        Next
                    End If

                    ' The numbered sheet is used only if it exists, is a worksheet rather than a
                    ' chart, and is unprotected.
                    If FW2.Checked AndAlso WBF.Sheets.Count >= SXH AndAlso TypeName(WBF.Sheets(SXH)) = "Worksheet" AndAlso WBF.Sheets(SXH).ProtectContents = False Then
                        Rng = WBF.Sheets(SXH).Range(tQY.Text)
                        If 导入图片(Rng, TPWZ) Then lRow += 1 : WBFS = True
                    End If

                    If FW3.Checked Then
                        Dim SXHF As Boolean = False
                        For Each sht As Worksheet In WBF.Worksheets
                            If sht.ProtectContents Then Continue For
                            SXHF = False
                            ' cMH selects a substring match; otherwise the sheet name must equal
                            ' tMC exactly.
                            If cMH.Checked Then
                                If sht.Name.Contains(tMC.Text) Then
                                    SXHF = True
                                End If
                            Else
                                If sht.Name = tMC.Text Then
                                    SXHF = True
                                End If
                            End If
                            If Not SXHF Then Continue For
                            Rng = sht.Range(tQY.Text)
                            If Not 导入图片(Rng, TPWZ) Then Continue For
                            lRow += 1
                            WBFS = True
                        Next
                    End If

                    If Not AppsR.Contains(WBF.Name) Then WBF.Close(WBFS)
                Next
                .ScreenUpdating = True
                .AskToUpdateLinks = True
                .DisplayAlerts = True
                .EnableEvents = True
                Call SetBusy(False)
                FileNames = Nothing
                Me.Close()
                Dim btm As String = "提示"
                MsgBox(String.Format("共导入图片{0}张！", lRow) + btm, MsgBoxStyle.Information, "提示")
            End With
        Catch ex As Exception
            Call HandleError()
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when a picture was added; any error is reported and the result stays
    ''' False.
    ''' </summary>
    Private Function 导入图片(ByRef R As Range, 图片全名 As String) As Boolean
        Dim 适应 As Integer
        导入图片 = False
        Try
            ' A merged cell is widened to its whole merge area so position and height cover all of
            ' it. R is ByRef, so the caller's Rng is replaced too.
            If R.MergeCells Then
                R = R.Cells(1).MergeArea
            End If
            Dim 工作表 As Worksheet = R.Parent
            Dim 单元格左边上边的位置 As Double = CDbl(R.Left)
            Dim 单元格宽度, 单元格长度 As Double
            Dim 单元格顶部位置 As Double = CDbl(R.Top)
            ' Excel sizes shapes in points, so pixels are divided by DPI/72. At 96 DPI a
            ' 400-pixel-wide image becomes 400 / (96/72) = 300 points. A zero DPI value falls back
            ' to 72, which leaves sizes unscaled.
            Dim 分辨率 As Integer = CInt(Registry.CurrentUser.OpenSubKey("Control Panel\Desktop")?.GetValue("LogPixels"))
            If 分辨率 = 0 Then 分辨率 = 72
            单元格宽度 = PictureBox1.Image.Width / (分辨率 / 72)
            单元格长度 = PictureBox1.Image.Height / (分辨率 / 72)
            Dim 图片比例 As Double
            Dim 所占行数 As Integer = R.Rows.Count
            图片比例 = 单元格宽度 / 单元格长度

            ' Excel allows row heights only up to 409 points, so the height is capped at 408 per
            ' row and the width shrinks with it. Example: a 600-point image over 2 rows stays 600
            ' high, but over 1 row it becomes 408 high.
            If 单元格长度 > 408 * 所占行数 Then
                单元格长度 = 408 * 所占行数
                单元格宽度 = 单元格长度 * 图片比例
            End If
            Dim Picheight As Integer = CInt(单元格长度)
            If Picheight > 408 * 所占行数 Then Picheight = 408 * 所占行数
            If Me.DRTP_Option1.Checked Then 适应 = 1
            If Me.DRTP_Option2.Checked Then 适应 = 2
            If 适应 = 1 Then
                ' In mode 1 the rows are resized to fit the picture. A merged area spanning
                ' several rows gets the height split evenly, then switches to mode 2 so the
                ' picture matches the merged area's resulting height.
                R.EntireRow.RowHeight = Picheight / 所占行数
                If 所占行数 > 1 Then
                    适应 = 2
                End If
            End If
            ' In mode 2 the rows stay as they are and the picture is scaled to the cell height,
            ' keeping its aspect ratio.
            If 适应 = 2 Then
                单元格长度 = CDbl(R.Height)
                单元格宽度 = 单元格长度 * 图片比例
            End If
            '插入图片
            工作表.Shapes.AddPicture(图片全名, MsoTriState.msoFalse, MsoTriState.msoTrue, CSng(单元格左边上边的位置), CSng(单元格顶部位置), CSng(单元格宽度), CSng(单元格长度)).Name = PLTJTP.GetFileName(图片全名)
            导入图片 = True
        Catch ex As Exception
            Call HandleError()
        End Try
    End Function

    Private Sub ChaoJinForm(ByVal f As Form)
        CloseForm(f)
    End Sub

    ''' <summary>Lifts the protection of a sheet when asked to.</summary>
    Private Sub IsProtec(ByVal ws As Worksheet, ByVal unprotect As Boolean)
        If unprotect AndAlso ws.ProtectContents Then ws.Unprotect()
    End Sub

    ''' <summary>
    ''' Editing the match text or toggling cMH selects the name-match scope.
    ''' </summary>
    Private Sub SelectFW3(ByVal sender As Object, ByVal e As EventArgs) Handles cMH.CheckedChanged, tMC.TextChanged
        FW3.Checked = True
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Try
            Dim OFd As New OpenFileDialog
            OFd.Multiselect = False

            With OFd
                .Title = "请选择一张图片"
                .Filter = "图片|*.BMP;*.bmp;*.jpe;*.tif;*.JPEG;*.jpg;*.PNG;*.gif;*.ico;*.png;*.jpeg;*.tiff"
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    PictureBox1.Image = System.Drawing.Image.FromFile(OFd.FileName)
                    PictureBox1.Tag = OFd.FileName
                End If
            End With
        Catch ex As Exception
            Call HandleError()
        End Try
    End Sub
End Class
