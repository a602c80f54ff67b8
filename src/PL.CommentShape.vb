' Changes the AutoShape outline of cell comments, either inside the selection clipped to the used
' range or across used ranges, for a shape number the user types in, and opens a second form for
' related settings. The click handler checks the sheet and the CheckRight result, then reads the
' FW1/FW2/FW3 scope options. It hides the form, asks for a number from 0 to 22, and calls the
' backup routine before anything changes. It then hands each cell to 改变批注形状, which maps the number
' to one shape, and finally records an undo entry and reports. Both handlers share the same gate:
' if CheckRight(17) is negative, a BZ form carrying the sender's Tag opens instead of the action.
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Core

Partial Public Class PL
    Inherits System.Windows.Forms.Form

    ' 批注形状改变
    Private Sub ChangeCommentShape_Click(sender As Object, e As EventArgs) Handles Command110.Click
        Dim c As Range
        If NoActiveSheet Then
            MsgBox("请选择要改变批注形状的单元格区域。",
           MsgBoxStyle.Information, Title:=Globals.ThisAddIn.GetType().Name)
            Exit Sub
        End If
        ' A negative CheckRight result blocks the action and opens BZ with the button's Tag.
        If CheckRight(17) < 0 Then
            Dim frm As BZ = New BZ()
            frm.Tag = sender.Tag
            frm.Show()
            Exit Sub
        End If
        Try
            Dim R As Range
            Dim ash As Worksheet = CType(ExcelApp.ActiveSheet, Worksheet)
            ' When more than one scope option is checked, the last checked one in FW1, FW2, FW3
            ' order names the scope in the final message.
            Dim strMsg As String = ""
            If FW1.Checked Then
                strMsg = "当前工作表"
            End If
            If FW2.Checked Then
                strMsg = "当前工作簿"
            End If
            If FW3.Checked Then
                strMsg = "所有工作簿"
            End If
            Me.Hide()
            ' The default answer is 17, which 改变批注形状 maps to a vertical scroll. Cancel returns an
            ' empty string, which fails IsNumeric and re-shows the form.
            Dim IV As Object = InputBox("请输入批注形状编号（0-22）：", "改变批注形状", CStr(17), -1, -1)
            Dim ir As Integer
            If IsNumeric(IV) Then
                ' For example, an input of 5 gives ir = 5, a plaque shape. An input of 23 or -1
                ' re-shows the form without changing anything.
                If IV >= 0 And IV <= 22 Then
                    ir = CInt(IV)
                Else
                    Me.Show()
                    Exit Sub
                End If
            Else
                MyBase.Show()
                Exit Sub
            End If
            Dim App As Microsoft.Office.Interop.Excel.Application = ExcelApp
            If FW1.Checked Then
                If TypeName(App.Selection) <> "Range" Then
                    Exit Sub
                End If
                ' Intersecting with UsedRange keeps a whole-column selection from walking a
                ' million empty cells. Nothing is returned when the selection lies outside the
                ' used range.
                R = App.Intersect(CType(App.Selection, Range), ash.UsedRange)
                If R Is Nothing Then
                    Me.Show()
                    Exit Sub
                End If
                If ash.ProtectContents Then
                    MsgBox("工作表受保护。",
           MsgBoxStyle.Information, Title:=Globals.ThisAddIn.GetType().Name)
                    Me.Show()
                    Exit Sub
                End If
                ' The backup runs before the loop, so it sees the comments in their unchanged
                ' shape.
                BackupRange(R, 0)
                For Each c In R
                    改变批注形状(c, ir)
                Next
                c = Nothing
            End If
            If FW2.Checked Then
                If ash.ProtectContents Then
                    MsgBox("工作表受保护。",
           MsgBoxStyle.Information, Title:=Globals.ThisAddIn.GetType().Name)
                    Me.Show()
                    Exit Sub
                End If
                BackupRange(ash.UsedRange, 0)
                ' Only the active sheet's used range is walked here.
                For Each c In ash.UsedRange
                    改变批注形状(c, ir)
                Next
            End If
            If FW3.Checked Then
                BackupWorkbook(App.ActiveWorkbook, 1)
                ' The ash variable is reused as the loop variable, so after this loop it no longer
                ' points at the sheet that was active at the start.
                For Each ash In App.ActiveWorkbook.Worksheets
                    If ash.ProtectContents Then
                        MsgBox(ash.Name & "工作表受保护。",
           MsgBoxStyle.Information, Title:=Globals.ThisAddIn.GetType().Name)
                        Me.Show()
                        Exit Sub
                    End If
                    ' Activation is needed because the helper calls Range.Select, which only works
                    ' on cells of the active sheet.
                    ash.Activate()
                    For Each c In ash.UsedRange
                        改变批注形状(c, ir)
                    Next
                Next
            End If
            App = Nothing
            ' The undo entry is saved only after every cell has been processed, so a failure
            ' partway through never reaches this line.
            SaveUndo("改变批注形状")
            ' Shape 0 is the plain rectangle, and it gets its own message text.
            If ir <> 0 Then
                MsgBox(strMsg & "的批注测试晃动",
           MsgBoxStyle.Information, Title:=Globals.ThisAddIn.GetType().Name)
            Else
                MsgBox(strMsg & "的批注码字成功。",
           MsgBoxStyle.Information, Title:=Globals.ThisAddIn.GetType().Name)
            End If
            ' The checkbox decides whether the form reappears for another run or closes.
            If chk_PLnotClosing.Checked Then
                MyBase.Show()
            Else
                Me.Close()
            End If
        Catch ex As Exception
            ' Any COM or conversion error ends the run here, after Excel's state is restored, and
            ' no message is shown.
            RestoreExcelState()
        End Try
    End Sub


    ''' <summary>
    ''' Cells without a comment are skipped. A number outside 0 to 22 falls through the Select Case
    ''' and leaves the shape unchanged. Neither parameter is reassigned despite ByRef.
    ''' </summary>
    Public Sub 改变批注形状(ByRef R As Range, ByRef XZ As Integer)
        Dim cmt As Comment = R.Comment
        If cmt IsNot Nothing Then
            R.Select()
            ' Visible holds an MsoTriState value, and 0 means hidden. The original value is kept
            ' in n so it can be put back after the change.
            Dim n As Integer = cmt.Shape.Visible
            If n = 0 Then
                ' A hidden comment is shown first, so the cell and shape selection below act on a
                ' visible shape.
                cmt.Shape.Visible = MsoTriState.msoCTrue
            End If
            cmt.Shape.Select()
            Select Case XZ
                Case 0
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeRectangle
                Case 1
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeFlowchartSequentialAccessStorage
                Case 2
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeFoldedCorner
                Case 3
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeRightArrow
                Case 4
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeRoundedRectangularCallout
                Case 5
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapePlaque
                Case 6
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeDiamond
                Case 7
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShape5pointStar
                Case 8
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeCloudCallout
                Case 9
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeOval
                Case 10
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeHexagon
                Case 11
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeOctagon
                Case 12
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeCan
                Case 13
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeSmileyFace
                Case 14
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeHeart
                Case 15
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShape8pointStar
                Case 16
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeHorizontalScroll
                Case 17
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeVerticalScroll
                Case 18
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeWave
                Case 19
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeDoubleWave
                Case 20
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShape16pointStar
                Case 21
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShape24pointStar
                Case 22
                    cmt.Shape.AutoShapeType = MsoAutoShapeType.msoShapeFlowchartDocument
            End Select
            ' Restores the original visibility, so a comment that was hidden becomes hidden again.
            cmt.Shape.Visible = n
        End If
    End Sub

    Private Sub ShowPLTZPZ_Click(sender As Object, e As EventArgs) Handles Command84.Click
        If NoActiveSheet Then
            MsgBox("请先选择要设置批注的工作表。", MsgBoxStyle.Information, Globals.ThisAddIn.GetType().Name)
            Exit Sub
        End If
        If CheckRight(17) < 0 Then
            Dim frm As BZ = New BZ()
            frm.Tag = sender.Tag
            frm.Show()
            Exit Sub
        End If
        Try
            ' The new form receives the same Tag as the clicked button.
            Dim F As New PLTZPZ With {.Tag = sender.Tag}
            ' Copies the scope choices and the keep-open flag, so the second form starts with this
            ' form's settings.
            F.FW1.Checked = FW1.Checked
            F.FW2.Checked = FW2.Checked
            F.FW3.Checked = FW3.Checked
            F.chk_PLnotClosing.Checked = chk_PLnotClosing.Checked
            Me.Hide()
            ' This form is passed to F before F is shown.
            F.Instance(Me)
            F.Show()
        Catch ex As Exception
            RestoreExcelState()
        End Try
    End Sub


End Class
