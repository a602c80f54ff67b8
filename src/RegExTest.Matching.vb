' Builds regex options from the check boxes, matches the pattern against the input text, and can
' also fill the results box with a replacement of the whole text. It then rebuilds the result list
' with one column per numbered group and highlights each non-empty match in yellow. The 1-based
' position and the length written into each list row are read back by the selection handler to
' reselect that match. The other handlers switch the pattern boxes to multi-line editing, show or
' hide the replacement panes by resizing the pattern and text boxes, and copy the pattern,
' optionally HTML-encoded.
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading

Partial Public Class RegExTest
  Inherits Form

  ''' <summary>
  ''' Widths and location put back when replace mode is switched on; if never assigned they stay at
  ''' their defaults of zero and an empty point.
  ''' </summary>
  Private origRegExTextBoxWidth As Integer
  Private origTextBoxWidth As Integer
  Private origTextBoxLocation As Point

  Private Sub RunMatches()

    ' Integer.MinValue marks the selection as not yet saved, so Finally leaves it alone if an
    ' error comes first; startLine holds SelectionStart and startChar holds SelectionLength.
    Dim startLine As Integer = Integer.MinValue
    Dim startChar As Integer = Integer.MinValue
    Dim num As Integer = 0
    Dim numOutOf As Integer = 0
    ' Set only after every match is listed, so Finally can tell a full run from an interrupted
    ' one.
    Dim completed As Boolean = False
    Dim t As Date
    t = Date.Now
    Try
      Me.sbpStatus.Text = "Matching..."

      Me.testButton.Text = "运行中"
      Me.sbpMatches.Text = String.Empty
      Me.sbpExecutionTime.Text = String.Empty
      Me.sbpStatus.Text = "Getting regex options..."
      ' Starts as RegexOptions.None; each checked box ORs in one flag.
      Dim opt As RegexOptions = New RegexOptions()
      If Me.ignoreCaseCheckBox.Checked Then
        opt = opt Or RegexOptions.IgnoreCase
      End If
      If Me.cultureInvariantCheckBox.Checked Then
        opt = opt Or RegexOptions.CultureInvariant
      End If
      If Me.multilineCheckBox.Checked Then
        opt = opt Or RegexOptions.Multiline
      End If
      If Me.singlelineCheckBox.Checked Then
        opt = opt Or RegexOptions.Singleline
      End If
      If Me.indentedInputCheckBox.Checked Then
        opt = opt Or RegexOptions.IgnorePatternWhitespace
      End If

      Me.sbpStatus.Text = "Creating regex object..."
      ' An invalid pattern throws here and reaches the general Catch, which shows the message box.
      Dim rx As New Regex(Me.regExTextBox.Text, opt)
      Me.sbpStatus.Text = "Getting resulting matches collection..."
      Dim ms As MatchCollection = rx.Matches(Me.textRichTextBox.Text)
      ' Count forces the whole collection to be evaluated, so most of the matching time is spent
      ' here.
      numOutOf = ms.Count
      If Me.replaceModeCheckBox.Checked Then
        Me.sbpStatus.Text = "Finding replacements..."
        Me.resultsRichTextBox.Text = rx.Replace(Me.textRichTextBox.Text, Me.repExTextBox.Text)
      End If
      Me.sbpStatus.Text = "Listing matches..."

      Me.resultListView.Items.Clear()
      ' Keeps the first three columns (Match, Position, Length) and drops group columns from the
      ' last run; with 6 columns it removes indexes 5, 4 and 3.
      Dim cols As Integer = Me.resultListView.Columns.Count
      While cols >= 4
        Me.resultListView.Columns.RemoveAt(cols - 1)
        cols = cols - 1
      End While
      Dim groupNames As String() = rx.GetGroupNames()

      Dim groupName As String = Nothing
      For Each i As Integer In rx.GetGroupNumbers()
        ' Group 0 is the whole match and already has its own columns. For an unnamed group 2 the
        ' header is " 2"; for a group named year with number 3 it is " 3 (year)".
        If i > 0 Then
          groupName = " " & i
          If groupNames(i) <> i.ToString Then
            groupName = groupName & " (" & groupNames(i) & ")"
          End If
          Me.resultListView.Columns.Add(groupName, 100, HorizontalAlignment.Left)
        End If
      Next

      ' Saves the user's selection before highlighting changes it.
      startLine = Me.textRichTextBox.SelectionStart
      startChar = Me.textRichTextBox.SelectionLength

      Me.textRichTextBox.SuspendLayout()
      Me.resultListView.SuspendLayout()
      Me.resultListView.BeginUpdate()
      ' Clears old highlights by resetting the whole text's background first.
      Me.textRichTextBox.SelectAll()
      Me.textRichTextBox.SelectionBackColor = SystemColors.Info

      Me.sbpStatus.Text = "Found " & numOutOf & " matches"

      For Each m As Match In ms
        ' Empty matches are neither listed, highlighted nor counted, so num can be less than
        ' numOutOf even when the run finishes.
        If m.Value <> "" Then
          Dim r As ListViewItem = Me.resultListView.Items.Add(m.ToString)
          ' Stored 1-based; the selection handler subtracts 1 again.
          r.SubItems.Add(CStr(m.Index + 1))
          r.SubItems.Add(CStr(m.Length))

          Dim groupCount As Integer = m.Groups.Count
          For i As Integer = 1 To groupCount - 1
            Dim grp As Group = m.Groups(i)
            ' A quantified group holds several captures, joined with ", ": (\d)+ on "123" gives
            ' "1, 2, 3". A group that took no part has zero captures and gives an empty cell.
            If grp.Captures.Count = 1 Then
              r.SubItems.Add(grp.ToString)
            Else
              Dim sb As New StringBuilder
              For Each cap As Capture In grp.Captures
                If sb.Length > 0 Then
                  sb.Append(", ")
                End If
                sb.Append(cap.ToString())
              Next
              r.SubItems.Add(sb.ToString)
            End If
          Next

          Me.textRichTextBox.Select(m.Index, m.Length)
          Me.textRichTextBox.SelectionBackColor = Color.Yellow
          num = num + 1
        End If
      Next

      completed = True
      Me.sbpStatus.Text = "Highlighted matches"

    Catch ex As ThreadAbortException
      Me.sbpStatus.Text = "Aborted matching..."

    Catch ex As Exception
      Me.sbpStatus.Text = "Error in matching..."
      MessageBox.Show(ex.ToString, "Is this a bug?", MessageBoxButtons.OK, MessageBoxIcon.Error)

    Finally
      Me.testButton.Text = "开始查找"
      If startLine <> Integer.MinValue And startChar <> Integer.MinValue Then
        Me.textRichTextBox.Select(startLine, startChar)
      End If
      ' An empty list means the run failed before listing anything, so it is not reported as
      ' interrupted.
      If completed OrElse num = numOutOf Then
        Me.sbpMatches.Text = String.Format("Found {0} matches", num)
      Else

        If Me.resultListView.Items.Count = 0 Then
          Me.sbpMatches.Text = String.Format("Found {0} matches", num)
        Else
          Me.sbpMatches.Text = String.Format("Interupted after finding {0} matches out of {1}", num, numOutOf)
        End If
      End If

      Dim offset As TimeSpan = Date.Now.Subtract(t)
      ' Shows the largest unit that exceeds 1: 90 seconds gives TotalMinutes 1.5, shown as "1.50
      ' minute(s)". Under one millisecond the cleared text stays empty.
      If offset.TotalHours > 1 Then
        Me.sbpExecutionTime.Text = String.Format("Matched in {0} hour(s)", offset.TotalHours.ToString("n2"))
      ElseIf offset.TotalMinutes > 1 Then
        Me.sbpExecutionTime.Text = String.Format("Matched in {0} minute(s)", offset.TotalMinutes.ToString("n2"))
      ElseIf offset.TotalSeconds > 1 Then
        Me.sbpExecutionTime.Text = String.Format("Matched in {0} second(s)", offset.TotalSeconds.ToString("n2"))
      ElseIf offset.TotalMilliseconds > 1 Then
        Me.sbpExecutionTime.Text = String.Format("Matched in {0} milliseconds", offset.TotalMilliseconds.ToString("n2"))
      End If

      ' Paired with the SuspendLayout and BeginUpdate calls above.
      Me.resultListView.EndUpdate()
      Me.resultListView.ResumeLayout()
      Me.textRichTextBox.ResumeLayout()
    End Try

  End Sub


  Private Sub highlightButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles resultListView.SelectedIndexChanged

    Dim selStart As Integer
    Dim selLength As Integer
    If Me.resultListView.SelectedItems.Count <> 0 Then
      Me.textRichTextBox.Select(0, 0)
      ' Subitem 1 is the 1-based position and subitem 2 the length, as written by RunMatches.
      selStart = CInt(Me.resultListView.SelectedItems(0).SubItems.Item(1).Text) - 1
      selLength = CInt(Me.resultListView.SelectedItems(0).SubItems.Item(2).Text)
      Me.textRichTextBox.Select(selStart, selLength)
    End If

  End Sub


  Private Sub ignoreWhitespaceCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles indentedInputCheckBox.CheckedChanged

    ' With IgnorePatternWhitespace a pattern can span lines and use tabs, so both pattern boxes
    ' switch to multi-line entry.
    If Me.indentedInputCheckBox.Checked Then
      Me.regExTextBox.Multiline = True
      Me.regExTextBox.AcceptsTab = True
      Me.regExTextBox.ScrollBars = ScrollBars.Vertical
      Me.repExTextBox.Multiline = True
      Me.repExTextBox.AcceptsTab = True
      Me.repExTextBox.ScrollBars = ScrollBars.Vertical
    Else
      Me.regExTextBox.Multiline = False
      Me.regExTextBox.AcceptsTab = False
      Me.regExTextBox.ScrollBars = ScrollBars.None
      Me.repExTextBox.Multiline = False
      Me.repExTextBox.AcceptsTab = False
      Me.repExTextBox.ScrollBars = ScrollBars.None
    End If
  End Sub

  'Columns: Match, Position, Length, Group/Caputures

  Private Sub replaceModeCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles replaceModeCheckBox.CheckedChanged

    Try
      Dim isShowReplacement As Boolean = Me.replaceModeCheckBox.Checked

      Me.repExLabel.Visible = isShowReplacement
      Me.repExTextBox.Visible = isShowReplacement
      Me.resultsLabel.Visible = isShowReplacement
      Me.resultsRichTextBox.Visible = isShowReplacement

      If isShowReplacement Then
        Me.regExTextBox.Width = Me.origRegExTextBoxWidth
        Me.textRichTextBox.Width = Me.origTextBoxWidth
        Me.textRichTextBox.Location = Me.origTextBoxLocation
      Else
        ' With the replacement panes hidden, each box stretches to the right edge of the box
        ' beside it. Regex box at X=10 and replacement box at X=300, 200 wide, gives width 490.
        Me.regExTextBox.Width = Me.repExTextBox.Location.X - Me.regExTextBox.Location.X + Me.repExTextBox.Width
        Me.textRichTextBox.Width = Me.resultsRichTextBox.Location.X - Me.textRichTextBox.Location.X + Me.resultsRichTextBox.Width
      End If

    Catch ex As Exception

    End Try

  End Sub


  Private Sub usagesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usagesButton.Click
    ' Opens the menu just below the button's bottom edge.
    UsagesContextMenuStrip.Show(Me.usagesButton, New System.Drawing.Point(0, Me.usagesButton.Height))
  End Sub


  Private Sub copyMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles copyGeneric1MenuItem.Click, copyGeneric2MenuItem.Click
    Dim sCopy As String
    sCopy = Me.regExTextBox.Text
    ' The Tag of the clicked item picks the format; "Html" encodes the pattern, and any other tag
    ' copies it as is.
    Select Case CType(sender, ToolStripMenuItem).Tag.ToString()
      Case "Html"
        sCopy = System.Net.WebUtility.HtmlEncode(sCopy)
    End Select

    ' Clipboard.SetText throws on an empty string, so an empty pattern copies nothing.
    If Not String.IsNullOrEmpty(sCopy) Then
      Clipboard.SetText(sCopy)
    End If
  End Sub
End Class
