' Applies superscript or subscript to part of the text in the selected spreadsheet cells. Four
' scroll bars hold the start position and the character count for each mode, and each bar is
' mirrored in a text box. Scrolling writes the bar's value into its box, and typing an in-range
' number into a box moves the bar back. Both action buttons pass the current bar values to one
' shared routine, which formats the selection cell by cell.
Partial Public Class DDBT_1
    Dim Msg As Integer

    Public Structure RV
        Public Column As Integer
        Public Value As Object
    End Structure

    ''' <summary>
    ''' The handlers without a Handles clause are attached here, after InitializeComponent has
    ''' created the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf DDBT_1_Load
        AddHandler Command1.Click, AddressOf Command1_Click
        AddHandler B1.TextChanged, AddressOf B1_TextChanged
        AddHandler B2.TextChanged, AddressOf B2_TextChanged
        AddHandler T1.TextChanged, AddressOf T1_TextChanged
        AddHandler T2.TextChanged, AddressOf T2_TextChanged
        AddHandler Command3.Click, AddressOf Command3_Click
    End Sub

    Private Sub Check1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check1.CheckStateChanged
        ' CheckState 0 is Unchecked; Indeterminate matches neither test and leaves the caption
        ' unchanged.
        If Check1.CheckState = 0 Then
            Command1.Text = "平方处理"
        End If
        If Check1.CheckState = CheckState.Checked Then
            Command1.Text = ""
        End If
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Ts1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Ts1.Scroll
        ' Setting the box raises T1_TextChanged, which writes the same value back to the bar, so
        ' the pair stays in step without a loop.
        T1.Text = CStr(sender.Value)
    End Sub

    Private Sub Ts2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Ts2.Scroll
        T2.Text = CStr(sender.Value)
    End Sub

    Private Sub Bs1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Bs1.Scroll
        B1.Text = CStr(sender.Value)
    End Sub

    Private Sub Bs2_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Bs2.Scroll
        B2.Text = CStr(sender.Value)
    End Sub

    Private Sub DDBT_1_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Icon = GetFormIcon(Me)
        ' Boxes start with the bars' initial values instead of empty text.
        T1.Text = CStr(Ts1.Value)
        T2.Text = CStr(Ts2.Value)
        B1.Text = CStr(Bs1.Value)
        B2.Text = CStr(Bs2.Value)
    End Sub

    ' A number typed into a box moves its scroll bar, as the scroll bar fills the box.
    Private Sub T1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ToBar(T1, Ts1)
    End Sub

    Private Sub T2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ToBar(T2, Ts2)
    End Sub

    Private Sub B1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ToBar(B1, Bs1)
    End Sub

    Private Sub B2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ToBar(B2, Bs2)
    End Sub

    Private Sub ToBar(ByVal box As TextBox, ByVal bar As ScrollBar)
        ' Text that is not numeric or lies outside Minimum..Maximum leaves the bar untouched; with
        ' a range of 1 to 10, "12" is ignored, while "3.6" moves the bar to 4 because CInt rounds.
        If IsNumeric(box.Text) AndAlso Val(box.Text) >= bar.Minimum AndAlso Val(box.Text) <= bar.Maximum Then bar.Value = CInt(Val(box.Text))
    End Sub

    ''' <summary>平方处理: in each text of the selection, the T2 characters from position T1 become superscript (m2 → m²).</summary>
    Private Sub Command1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        标注(Ts1.Value, Ts2.Value, True)
    End Sub

    ''' <summary>The B2 characters from position B1 become subscript (H2O → H₂O).</summary>
    Private Sub Command3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        标注(Bs1.Value, Bs2.Value, False)
    End Sub

    ''' <summary>
    ''' start counts from 1, so for "m2", start 2 and length 1 marks only the "2".
    ''' </summary>
    Private Sub 标注(ByVal start As Integer, ByVal length As Integer, ByVal up As Boolean)
        Dim rng As Excel.Range = 取有效区域(GetSelection(Nothing))
        If rng Is Nothing Then Exit Sub
        For Each R As Excel.Range In rng
            ' Empty cells, numbers and formula cells are skipped; only typed text is formatted.
            If TypeName(R.Value) = "String" AndAlso Not R.HasFormula Then
                If up Then R.Characters(start, length).Font.Superscript = True Else R.Characters(start, length).Font.Subscript = True
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Disposing the shown form also closes it.
        Me.Dispose()
    End Sub
End Class
