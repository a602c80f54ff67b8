' Form that builds a contents sheet for the active Excel workbook. Command3 and Button1 take the
' same path: with an empty RegCode the form closes and the ZCTIP dialog opens, otherwise 编制目录 runs
' on the active workbook if one is open. The remaining handlers close the form or adjust which
' controls are enabled or selected.
Partial Public Class ML

    Private MAPIpwd As String
    Private FileNames() As String
    Private FileCount As Integer

    Public Sub New()
        InitializeComponent()
        ' These three controls have no Handles clause, so they are wired here; adding one as well
        ' would run the handler twice.
        AddHandler Command2.Click, AddressOf Command2_Click
        AddHandler Check1.CheckedChanged, AddressOf Check1_CheckedChanged
        AddHandler Button1.Click, AddressOf Button1_Click
    End Sub

Private Sub ML_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Close()
  End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        MAPIpwd = "1"
        If RegCode = "" Then
            Me.Close()
            Dim nextFM As New ZCTIP
            nextFM.ShowDialog()
            Exit Sub
        End If
        If RegCode <> "" Then
            ' With no workbook open there is no ActiveWorkbook for 编制目录 to use, so it returns.
            If ExcelApp.Workbooks.Count = 0 Then Exit Sub
            Call 编制目录()
        End If
  End Sub

    Private Sub Text1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.Enter
        Option2.Checked = True
    End Sub

    Private Sub Text2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text2.Enter
        Option3.Checked = True
    End Sub

    Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Command3_Click(eventSender, eventArgs)
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Check1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Frame2.Enabled = Not Check1.Checked
    End Sub

    ''' <summary>
    ''' Puts a sheet "目录" before the active workbook's sheets (replacing an earlier one) that lists every other
    ''' sheet's name, each a link to its A1.
    ''' </summary>
    Private Sub 编制目录()
        Dim wb As Excel.Workbook = ExcelApp.ActiveWorkbook
        Dim ws As Excel.Worksheet
        ' Alerts are off only around the delete so Excel does not ask for confirmation.
        ExcelApp.DisplayAlerts = False
        For Each ws In wb.Worksheets
            ' The loop stops after the delete because only one sheet can bear this name.
            If ws.Name = "目录" Then ws.Delete() : Exit For
        Next
        ExcelApp.DisplayAlerts = True
        Dim ml As Excel.Worksheet = wb.Worksheets.Add(Before:=wb.Worksheets(1))
        ml.Name = "目录"
        Dim i As Integer = 0
        For Each ws In wb.Worksheets
            If ws IsNot ml Then
                i += 1
                ' Rows follow sheet order, so sheets "A" and "Q1 Data" give row 1 linking to
                ' 'A'!A1 and row 2 to 'Q1 Data'!A1; the quotes keep names with spaces valid.
                ml.Hyperlinks.Add(ml.Cells(i, 1), "", "'" & ws.Name & "'!A1", , ws.Name)
            End If
        Next
    End Sub

    Private Sub Button2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button2.Click
        Me.Tag = ""
        ShowHelp(Me)
    End Sub

End Class
