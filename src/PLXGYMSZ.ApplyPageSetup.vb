' Applies page setup options chosen on this form to worksheets of the active Excel workbook
' through interop. XGYMSZ_button12 picks the sheets and calls SetPageSetup for each one.
' SetPageSetup writes only the checked options to the sheet's PageSetup and hands the six header
' and footer boxes to PageSetupMode. The change handlers keep the controls in step: typing a value
' ticks its checkbox, and zoom excludes fit-to-page. They act only while isSetting is True.
Imports VBA = Microsoft.Office.Interop.Excel
Imports EXCEL必备工具箱.PublicModule
Imports System.Drawing.Printing

Partial Public Class PLXGYMSZ
    Inherits System.Windows.Forms.Form

    Public WithEvents YJleft As System.Windows.Forms.TextBox
    Public WithEvents YMmiddle As System.Windows.Forms.TextBox
    Public WithEvents YMleft As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Every change handler except MH's checks this flag first, so control changes made while it is
    ''' False tick nothing and toggle no visibility.
    ''' </summary>
    Dim isSetting As Boolean

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Option1 and Option2 hide the sheet-name box and its match checkbox, and Option3 shows them
    ''' again.
    ''' </summary>
    Private Sub Option1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged
        If isSetting Then
            If Option1.Checked Then
                Me.Text2.Visible = False
                Me.MH.Visible = False
            End If
        End If
    End Sub

    Private Sub Option2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option2.CheckedChanged
        If isSetting Then
            If Option2.Checked Then
                Me.Text2.Visible = False
                Me.MH.Visible = False
            End If
        End If
    End Sub

    Private Sub Option4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option3.CheckedChanged
        If isSetting Then
            If Option3.Checked Then
                Me.Text2.Visible = True
                MH.Visible = True
            End If
        End If
    End Sub

    '在这里实现页面设置
    Private Sub SetPageSetup(ByRef sht As VBA.Worksheet)
        Dim PS As VBA.PageSetup
        Dim zoomValue As Integer
        Dim prntDoc As PrintDocument

        PS = sht.PageSetup

        If ZX.Checked Then
            PS.Orientation = VBA.XlPageOrientation.xlPortrait
        End If

        If HX.Checked Then
            PS.Orientation = VBA.XlPageOrientation.xlLandscape
        End If

        If cTOP.Checked Then
            ' Margins are typed in centimetres, divided by 2.54 to get inches, then converted to
            ' points. For example, 2 cm becomes 0.787 in, about 56.7 points. Val reads non-numeric
            ' text as 0, which gives a zero margin.
            PS.TopMargin = ExcelApp.InchesToPoints(Val(vTOP.Text) / 2.54)
        End If

        If cBOT.Checked Then
            PS.BottomMargin = ExcelApp.InchesToPoints(Val(vBOT.Text) / 2.54)
        End If

        If cLEFT.Checked Then
            PS.LeftMargin = ExcelApp.InchesToPoints(Val(vLEFT.Text) / 2.54)
        End If

        If cRIGHT.Checked Then
            PS.RightMargin = ExcelApp.InchesToPoints(Val(vRIGHT.Text) / 2.54)
        End If

        If YM.Checked Then
            PS.HeaderMargin = ExcelApp.InchesToPoints(Val(vYM.Text) / 2.54)
        End If

        If YJ.Checked Then
            PS.FooterMargin = ExcelApp.InchesToPoints(Val(vYJ.Text) / 2.54)
        End If

        If cSFBL.Checked Then
            ' CInt rounds the zoom control's value to a whole percent.
            zoomValue = CInt(vSFBL.Value)
            PS.Zoom = zoomValue
            If IsWPS Then
                zoomValue = CInt(PS.Zoom)
            End If
        End If

        ' Zoom must be False for the FitToPages values to take effect, and False in one direction
        ' means no page limit there. With width only, the sheet is one page wide and any number of
        ' pages tall. These blocks run after the zoom block, so fit-to-page wins if both are set.
        If SWK.Checked And Not SWG.Checked Then
            PS.Zoom = False
            PS.FitToPagesWide = 1
            PS.FitToPagesTall = False
        End If

        If Not SWK.Checked And SWG.Checked Then
            PS.Zoom = False
            PS.FitToPagesWide = False
            PS.FitToPagesTall = 1
        End If

        If SWK.Checked And SWG.Checked Then
            PS.Zoom = False
            PS.FitToPagesWide = 1
            PS.FitToPagesTall = 1
        End If

        ' Centring and black-and-white are always written, unlike the checked options, so they
        ' overwrite the sheet's current settings either way.
        If SPJZ.Checked Then
            PS.CenterHorizontally = True
        Else
            PS.CenterHorizontally = False
        End If

        If CZJZ.Checked Then
            PS.CenterVertically = True
        Else
            PS.CenterVertically = False
        End If

        If DS.Checked Then
            PS.BlackAndWhite = True
        Else
            PS.BlackAndWhite = False
        End If

        If ZDZZ.Checked Then
            prntDoc = New PrintDocument()

            ' The typed paper name is matched against the default printer's paper list, and the
            ' first match's RawKind is used. If nothing matches, the paper size is left unchanged.
            For Each size As PaperSize In prntDoc.PrinterSettings.PaperSizes

                If ZZLX.Text = size.PaperName Then
                    PS.PaperSize = size.RawKind
                    Exit For
                End If
            Next
            prntDoc = Nothing
        End If

        ' Each of the six boxes maps to one header or footer part, and each is handled on its own.
        PageSetupMode(sht, YMleft)
        PageSetupMode(sht, YMmiddle)
        PageSetupMode(sht, YMright)
        PageSetupMode(sht, YJleft)
        PageSetupMode(sht, YJmiddle)
        PageSetupMode(sht, YJright)

        If DYQY.Checked Then
            ' The print area and title rows are passed through as typed, as address strings for
            ' Excel to parse.
            PS.PrintArea = tDYQY.Text
        End If

        If cDDBT.Checked Then
            PS.PrintTitleRows = tDDBTH.Text
        End If
        PS = Nothing
    End Sub

    ''' <summary>
    ''' Applies the page setup to the chosen sheets of the active workbook: all of them (Option1), those from the
    ''' numbered one on (Option2), or the one named in Text2 (Option3; with MH, those whose name contains it).
    ''' </summary>
    Private Sub XGYMSZ_button12()
        ExcelApp.ScreenUpdating = False
        For Each sht As VBA.Worksheet In ExcelApp.ActiveWorkbook.Worksheets
            ' Index is the sheet's 1-based position, so a value of 3 selects the third sheet
            ' onward. With MH, any name containing Text2 (case-sensitive) matches. Otherwise only
            ' an exact name does.
            If Option1.Checked OrElse (Option2.Checked AndAlso sht.Index >= NumericUpDown1.Value) OrElse
               (Option3.Checked AndAlso If(MH.Checked, sht.Name.Contains(Text2.Text), sht.Name = Text2.Text)) Then SetPageSetup(sht)
        Next
        ' Screen updating is off during the loop so Excel does not redraw after each sheet, and it
        ' is turned back on before the message.
        ExcelApp.ScreenUpdating = True
        MsgBox("页面设置完成！", MsgBoxStyle.Information, "提示")
    End Sub

    ''' <summary>
    ''' Writes one header/footer box (YMleft … YJright) into the part of the sheet's header or footer it stands for;
    ''' a blank box leaves that part as it is, unless chkClearYMYJ asks to clear it.
    ''' </summary>
    Private Sub PageSetupMode(ByVal sht As VBA.Worksheet, ByVal box As TextBox)
        If box.Text = "" AndAlso Not chkClearYMYJ.Checked Then Exit Sub
        ' The property name comes from the box name. For example, "YMleft" gives "left", then
        ' "Left", then "LeftHeader", and "YJmiddle" gives "Middle", then "Center", then
        ' "CenterFooter". Renaming a box breaks this mapping. A blank box with chkClearYMYJ ticked
        ' writes an empty string.
        Dim side As String = StrConv(box.Name.Substring(2), VbStrConv.ProperCase).Replace("Middle", "Center")
        CallByName(sht.PageSetup, side & If(box.Name.StartsWith("YM"), "Header", "Footer"), CallType.Let, box.Text)
    End Sub

    Private ReadOnly Property IsWPS As Boolean
        Get
            ' True whenever the host application's name lacks "Excel".
            Return Not ExcelApp.Name.Contains("Excel")
        End Get
    End Property

    ''' <summary>
    ''' Only the caption changes here, and unlike the other handlers this one is not gated by
    ''' isSetting.
    ''' </summary>
    Private Sub MH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MH.CheckedChanged
        If MH.Checked Then
            Option3.Text = "页边距设置(&J)>>"
        Else
            Option3.Text = "页边距设置(&J)<<"
        End If
    End Sub

    Private Sub FitPage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SWK.CheckedChanged, SWG.CheckedChanged
        If isSetting Then
            ' Ticking either fit box turns zoom off and disables its value; unticking one does not
            ' re-enable zoom.
            If sender.Checked Then
                cSFBL.Checked = False
                vSFBL.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing SWK and SWG here raises FitPage_CheckedChanged, but with an unchecked sender, so it
    ''' does nothing.
    ''' </summary>
    Private Sub cSFBL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cSFBL.CheckedChanged
        If isSetting Then
            If cSFBL.Checked Then
                SWK.Checked = False
                SWG.Checked = False
                vSFBL.Enabled = True
            Else
                vSFBL.Enabled = False
            End If
        End If
    End Sub

    Private Sub vSFBL_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vSFBL.ValueChanged
        If isSetting Then
            ' Ticking cSFBL here also runs its handler, which clears both fit boxes and enables
            ' the zoom value.
            cSFBL.Checked = True
        End If
    End Sub

    Private Sub Option2Value_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If isSetting Then
            ' Changing the start number selects the "from this sheet on" mode.
            Option2.Checked = True
        End If
    End Sub

    Private Sub vTOP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vTOP.TextChanged
        If isSetting Then
            ' The same pattern holds for each margin box below: editing the value ticks its
            ' checkbox so SetPageSetup applies it.
            cTOP.Checked = True
        End If
    End Sub

    Private Sub vBOT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vBOT.TextChanged
        If isSetting Then
            cBOT.Checked = True
        End If
    End Sub

    Private Sub vLEFT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vLEFT.TextChanged
        If isSetting Then
            cLEFT.Checked = True
        End If
    End Sub

    Private Sub vRIGHT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vRIGHT.TextChanged
        If isSetting Then
            cRIGHT.Checked = True
        End If
    End Sub

    Private Sub YMtext_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vYM.TextChanged
        If isSetting Then
            YM.Checked = True
        End If
    End Sub

    Private Sub TextBoxATG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vYJ.TextChanged
        If isSetting Then
            YJ.Checked = True
        End If
    End Sub

End Class
