''' <summary>
''' Restores watermark options from saved settings, lets the user adjust them, and on Command1 saves
''' them back and adds text watermarks to the active Excel sheet. Load restores each setting,
''' falling back to a default where needed, and only then clears UserUnLoad. Command1_Click picks
''' the text, grid and target range, then calls AddWatermark once per grid cell. AddWatermark reads
''' the style and colour controls directly, so the two colour swatches are state shared with the
''' drawing code.
''' </summary>
Public Class KCH
    ''' <summary>
    ''' True while the form loads, so CheckHLBJS_CheckedChanged ignores changes made by restoring
    ''' settings; if Load fails before clearing it, it stays True.
    ''' </summary>
    Private UserUnLoad As Boolean = True

    Private Sub KCH_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.TopMost = False
            Dim STemp As Double
            Dim sValue As String
            Dim STemp2 As Double

            Me.Icon = GetFormIcon(Me)

            ' Excel 15 or later shows FW2 and its label and enables grpBK; older versions only
            ' disable grpBK.
            If ExcelVersion >= 15 Then
                FW2.Visible = True
                Label3.Visible = True
                Me.grpBK.Enabled = True
            Else
                Me.grpBK.Enabled = False
            End If

            ' Val gives 0 both for an empty or non-numeric setting and for a stored "0", so the
            ' string check tells them apart: only a stored "0" is kept, anything else falls back
            ' to the default OLE colour.
            STemp = Val(ReadSetting("KCH_tYS"))
            If STemp = 0 AndAlso ReadSetting("KCH_tYS") <> "0" Then
                STemp = 15853276
            End If
            tYS.BackColor = ColorTranslator.FromOle(CInt(STemp))

            sValue = ReadSetting("KCH_Mode")
            If sValue = "排列" Then
                FW1.Checked = True
                Option1.Checked = True
            End If
            If sValue = "密封" Then
                FW2.Checked = True
                ' With no active workbook the property check is skipped, so the settings below
                ' are still restored.
                If ExcelApp.ActiveWorkbook IsNot Nothing AndAlso ExcelApp.ActiveWorkbook.BuiltinDocumentProperties("Author").Value = "密封" Then
                    Option1.Checked = True
                End If
            End If

            sValue = ReadSetting("KCH_FS")
            If sValue = "平铺" Then
                FS1.Checked = True
            End If
            If sValue = "艺术字" Then
                FS2.Checked = True
            End If
            If sValue = "未命名" Then
                FS3.Checked = True
            End If

            sValue = ReadSetting("KCH_BKstyle")
            If sValue = "" Then
                comBKstyle.SelectedIndex = 0
            Else
                comBKstyle.Text = sValue
            End If

            sValue = ReadSetting("KCH_HLBJS")
            ' Any non-empty value, such as the "1" written by Command1, counts as checked.
            If sValue = "" Then
                CheckHLBJS.Checked = False
            Else
                CheckHLBJS.Checked = True
            End If

            sValue = ReadSetting("KCH_DHBJS")
            ' This flag is stored inverted: only "D" unchecks it, so a missing setting leaves it
            ' checked.
            If sValue <> "D" Then
                checkDHBJS.Checked = True
            Else
                checkDHBJS.Checked = False
            End If

            STemp2 = Val(ReadSetting("KCH_tBKS"))
            If STemp2 = 0 AndAlso ReadSetting("KCH_tBKS") <> "0" Then
                STemp2 = 3394611
            End If
            tBKS.BackColor = ColorTranslator.FromOle(CInt(STemp2))

            ' UserUnLoad is still True here, so the CheckedChanged handler skipped this rule and
            ' Load applies it itself.
            If CheckHLBJS.Checked Then
                checkDHBJS.Enabled = False
            End If

            UserUnLoad = False
            Try
                TopMost = True
                MyBase.Show()
            Catch ex As Exception
            End Try
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    '窗口关闭
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
        Me.Tag = "Button1"
        CloseForm(Me)
    End Sub

    Private Sub grpBK_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grpBK.Enter
    End Sub

    Private Sub CheckHLBJS_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckHLBJS.CheckedChanged
        If UserUnLoad = True Then
            Exit Sub
        End If
        If CheckHLBJS.Checked = True Then
            checkDHBJS.Enabled = False
        Else
            checkDHBJS.Enabled = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
        ' Seeds the dialog with the current colour; cancelling leaves tBKS unchanged.
        ColorDialog1.Color = tBKS.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then tBKS.BackColor = ColorDialog1.Color
    End Sub

    '添加文本水印：记下设置，把所选文字（金额/密封）按布局铺在选区（或整张已用区域）上
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Try
            ' Settings are saved first, so they persist even if the watermarking below fails.
            WriteSetting("KCH_tYS", CStr(ColorTranslator.ToOle(tYS.BackColor)))
            WriteSetting("KCH_Mode", If(FW2.Checked, "密封", "排列"))
            WriteSetting("KCH_FS", If(FS2.Checked, "艺术字", If(FS3.Checked, "未命名", "平铺")))
            WriteSetting("KCH_BKstyle", comBKstyle.Text)
            WriteSetting("KCH_HLBJS", If(CheckHLBJS.Checked, "1", ""))
            WriteSetting("KCH_DHBJS", If(checkDHBJS.Checked, "", "D"))
            WriteSetting("KCH_tBKS", CStr(ColorTranslator.ToOle(tBKS.BackColor)))
            Dim text As String = If(Option1.Checked, Option1.Text, Option2.Text)
            ' 九宫格 is 3 x 3; 排列 follows 水印分布: one row of 1, 3 or 6.
            Dim cols As Integer = If(FW2.Checked, 3, {1, 3, 6}(Math.Max(comBKstyle.SelectedIndex, 0)))
            Dim rows As Integer = If(FW2.Checked, 3, 1)
            Dim ws As Excel.Worksheet = ExcelApp.ActiveSheet
            Dim area As Excel.Range = If(CheckHLBJS.Checked, ws.UsedRange, ExcelApp.Selection)
            ' A 300-point-wide area split into 6 columns gives 50-point cells at offsets 0, 50 …
            ' 250 from area.Left.
            Dim w As Double = area.Width / cols, h As Double = area.Height / rows
            For r = 0 To rows - 1
                For c = 0 To cols - 1
                    AddWatermark(ws, text, area.Left + c * w, area.Top + r * h, w, h)
                Next
            Next
            Me.Close()
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    ''' <summary>One watermark in the box given in points: a picture of the text (图片水印), a text box (文字水印) or WordArt (艺术字水印), text in tYS's colour on tBKS's.</summary>
    Private Sub AddWatermark(ByVal ws As Excel.Worksheet, ByVal text As String, ByVal l As Double, ByVal t As Double, ByVal w As Double, ByVal h As Double)
        Dim shp As Excel.Shape
        If FS1.Checked Then
            Dim f As String = IO.Path.GetTempFileName()
            ' Dividing by 0.75 converts points to pixels at 96 DPI, so a 150-point cell becomes a
            ' 200-pixel bitmap; the background is painted before the text.
            Using bmp As New Bitmap(CInt(w / 0.75), CInt(h / 0.75)), g = Graphics.FromImage(bmp), br As New SolidBrush(tYS.BackColor)
                g.Clear(tBKS.BackColor)
                g.DrawString(text, Me.Font, br, 0, 0)
                bmp.Save(f, Imaging.ImageFormat.Png)
            End Using
            ' The picture is embedded rather than linked, so the temporary file can be deleted;
            ' Return skips the colour lines because the colours are already in the image.
            ws.Shapes.AddPicture(f, Office.MsoTriState.msoFalse, Office.MsoTriState.msoTrue, l, t, w, h)
            IO.File.Delete(f)
            Return
        End If
        If FS3.Checked Then
            ' Only the top-left corner is passed here, so the cell width and height do not size
            ' this shape.
            shp = ws.Shapes.AddTextEffect(Office.MsoPresetTextEffect.msoTextEffect1, text, "宋体", 36, Office.MsoTriState.msoFalse, Office.MsoTriState.msoFalse, l, t)
        Else
            shp = ws.Shapes.AddTextbox(Office.MsoTextOrientation.msoTextOrientationHorizontal, l, t, w, h)
            shp.TextFrame.Characters.Text = text
        End If
        ' ToOle gives the BGR integer that Excel colour properties expect.
        shp.TextFrame.Characters.Font.Color = ColorTranslator.ToOle(tYS.BackColor)
        shp.Fill.ForeColor.RGB = ColorTranslator.ToOle(tBKS.BackColor)
    End Sub
End Class
