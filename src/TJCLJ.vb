' Turns each cell of the current Excel selection into a hyperlink from a form that is opened from
' a caller form FR. Instance must be called first to store FR, because Button1 uses it to return
' to or close the caller. Button3 takes each cell's link target either from the cell to its right
' (when RadioButton1 is checked) or from the cell itself. It then adds the target as an external
' address or as an in-workbook subaddress.
Imports Excel = Microsoft.Office.Interop.Excel

Public Class TJCLJ

    Dim FR As PL

    ''' <summary>
    ''' Keeps a reference to the caller form for Button1; the return value is always Nothing.
    ''' </summary>
    Public Function Instance(ByRef Frm As PL) As Object
        FR = Frm
        Return Nothing
    End Function

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ShowHelp(Me)
    End Sub

    ''' <summary>
    ''' This form closes first, then the caller is shown again or closed, depending on the caller's
    ''' own chk_PLnotClosing box.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
        If FR.chk_PLnotClosing.Checked Then
            FR.Show()
        Else
            FR.Close()
        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Try
            '
            Dim xlapp As Excel.Application = ExcelApp
            Dim SH As Excel.Worksheet, rng As Excel.Range
            Dim LJ As String, IP_MC As String, NR As String, TF As Boolean, ER As Boolean
            Dim MO As Boolean
            '
            If xlapp.Workbooks.Count = 0 Then Exit Sub
            LJ = xlapp.ActiveWorkbook.Path
            ' The trailing backslash lets LJ & IP_MC form a path beside the workbook, so "C:\Data"
            ' becomes "C:\Data\".
            If Strings.Right(LJ, 1) <> "\" Then LJ = LJ & "\"
            If TypeName(xlapp.Selection) <> "Range" Then Exit Sub
            rng = xlapp.Selection
            SH = xlapp.ActiveSheet
            MO = RadioButton1.Checked
            If MO = True Then
                ' In two-column mode only the first column is kept, because targets are read from
                ' the column to its right.
                If rng.Columns.Count > 1 Then
                    If MsgBox("检测到选中了多列,本程序将默认依次对第一列执行相同操作！", vbQuestion + vbYesNo, "提示") = vbYes Then
                        rng = rng.Columns(1)
                    Else
                        Exit Sub
                    End If
                End If
            End If
            '
            ER = False
            rng = 取有效区域(rng, 7)
            If rng Is Nothing Then Exit Sub
            BackupRange(rng, 0)
            For Each dx As Excel.Range In rng
                '
                TF = False
                NR = CStr(dx.Value)
                If MO Then
                    IP_MC = CStr(dx.Offset(0, 1).Value)
                Else
                    IP_MC = NR
                End If
                If IP_MC <> "" And Strings.Left(IP_MC, 5) <> "" Then
                    ' The "<A>" prefix is matched in any case and gets the "<连接/>" prefix, so that
                    ' target later falls to the Else branch and counts as valid.
                    If Strings.Left(IP_MC.ToUpper(), 3) = "<A>" Then
                        IP_MC = "<连接/>" & IP_MC
                    End If
                    ' Any backslash counts as a valid path without checking that it exists.
                    If InStr(IP_MC, "\") > 0 Then
                        TF = True
                    ElseIf Strings.Left(IP_MC.ToUpper(), 5) <> "<连接/>" AndAlso Strings.Left(IP_MC.ToUpper(), 9) <> "<URL/DOS=" Then
                        ' Dir returns only the file name, so "a.xlsx" in the workbook folder
                        ' matches through LJ & IP_MC.
                        If Dir(IP_MC, FileAttribute.Normal) = IP_MC Or Dir(LJ & IP_MC, FileAttribute.Normal) = IP_MC Then
                            TF = True
                        End If
                    Else
                        TF = True
                    End If
                    ' A cell with empty text is skipped, but only after its target has been
                    ' checked.
                    If NR = "" Then Continue For
                    '
                    If TF Then
                        SH.Hyperlinks.Add(dx, IP_MC, "")
                    Else
                        ' A failing target is stored as a subaddress instead, and ER makes the
                        ' warning appear after the loop.
                        SH.Hyperlinks.Add(dx, "", IP_MC)
                        ER = True
                    End If
                End If
            Next
            '
            ShowTip("全部导入完成")
            If ER Then
                MsgBox("由于不规范引起的警告", vbInformation, "提示")
            End If
            If chk_PLnotClosing.Checked Then
                Me.Show()
            Else
                Me.Close()
            End If
            xlapp = Nothing
        Catch ex As Exception
            HandleError()
        End Try
    End Sub
End Class
