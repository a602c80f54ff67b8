''' <summary>
''' Drives a dialog whose check boxes show or hide option groups and whose buttons act on the
''' running Excel application. The constructor wires the Load and Command2 handlers, while the other
''' handlers bind through Handles clauses. On load the three font lists are filled from the
''' installed families, and both check-state handlers are then called directly so that the groups'
''' visibility matches the boxes' initial states.
''' </summary>
Public Class TYZJFG1

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf TYZJFG1_Load
        AddHandler Command2.Click, AddressOf Command2_Click
    End Sub

    Private Sub SZZT_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SZZT.CheckStateChanged
        ' Only Checked and Unchecked are matched, so an Indeterminate state leaves Frame1 and the
        ' caption as they were.
        Select Case SZZT.CheckState
            Case Windows.Forms.CheckState.Checked
                Frame1.Visible = True
                SZZT.Text = "设置标题"
            Case Windows.Forms.CheckState.Unchecked
                Frame1.Visible = False
                SZZT.Text = "设置标题"
        End Select
    End Sub
    Private Sub WKJC_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BK.CheckStateChanged
        Select Case BK.CheckState
            Case Windows.Forms.CheckState.Checked
                XXNK.Visible = True
                WKJC.Visible = True
            Case Windows.Forms.CheckState.Unchecked
                XXNK.Visible = False
                WKJC.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Fills the font lists (title, English and check fonts) and shows the option groups as their check boxes stand.
    ''' </summary>
    Private Sub TYZJFG1_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Icon = GetFormIcon(Me)
        For Each box In {ZT, YWZT, SHZT}
            box.Items.AddRange(FontFamily.Families.Select(Function(f) f.Name).ToArray())
            ' IndexOf gives -1 when the form's font name is not in the list, so Math.Max falls
            ' back to the first entry.
            box.SelectedIndex = Math.Max(0, box.Items.IndexOf(Me.Font.Name))
        Next
        SZZT_CheckStateChanged(SZZT, e)
        WKJC_CheckStateChanged(BK, e)
    End Sub

    ''' <summary>Hidden pages: shows the hidden sheets of the active workbook so that they are printed too.</summary>
    Private Sub Command2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim n As Integer = 0
        For Each ws As Excel.Worksheet In ExcelApp.ActiveWorkbook.Worksheets
            ' Hidden and very hidden sheets both differ from xlSheetVisible, so each kind is shown
            ' and counted in n.
            If ws.Visible <> Excel.XlSheetVisibility.xlSheetVisible Then
                ws.Visible = Excel.XlSheetVisibility.xlSheetVisible
                n += 1
            End If
        Next
        MsgBox("已显示 " & n & " 个隐藏工作表。", MsgBoxStyle.Information, "提示")
    End Sub

    Private Sub 关闭(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub
End Class
