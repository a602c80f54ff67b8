Imports System.Threading

Partial Public Class RegExTest
    Inherits System.Windows.Forms.Form

    'define thread. It will be used to solve the problem of thread
    Private threadGreatThread As Thread

    ''' <summary>
    ''' Writes the result list as tab-separated text, one line for the headers and one per row.
    ''' Nothing is written if the save dialog is cancelled.
    ''' </summary>
    Private Sub exportResultsButton_Click(sender As Object, e As System.EventArgs) Handles exportResultsButton.Click
        Dim writer As System.Text.StringBuilder
        Dim continueExport As Boolean
        Dim columnHeader As ColumnHeader
        Dim subItem As ListViewItem.ListViewSubItem

        'make sure we have results to export
        If resultListView.Items.Count < 1 Then
            ' With no rows there is nothing to save, so warn, reset the status and leave before
            ' the save dialog opens.
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            sbpStatus.Text = ""
            Return
        End If

        'show save file dialog
        If saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'create new string writer
            writer = New System.Text.StringBuilder
            ' True marks the first field of a line, so no tab goes before it; headers A, B, C give
            ' "A<tab>B<tab>C".
            continueExport = True

            'output column headers
            For Each columnHeader In resultListView.Columns
                If Not continueExport Then
                    writer.Append(vbTab)
                End If
                writer.AppendFormat("{0}", columnHeader.Text)
                continueExport = False
            Next
            writer.AppendLine()

            'write out Each row
            For Each item As ListViewItem In Me.resultListView.Items

                'add delimiter
                continueExport = True

                'write each field
                For Each subItem In item.SubItems
                    ' Same first-field rule as the headers, so each row holds one fewer tab than
                    ' fields.
                    If Not continueExport Then
                        writer.Append(vbTab)
                    End If
                    writer.AppendFormat("{0}", subItem.Text)
                    continueExport = False
                Next

                writer.AppendLine()

            Next

            'create new file
            System.IO.File.WriteAllText(saveFileDialog1.FileName, writer.ToString, System.Text.Encoding.GetEncoding("gb2312"))

            'let the user know we are done
            sbpStatus.Text = "等待执行导出结果命令..."
        End If

    End Sub

    Private Sub closeButton_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub RegExTest_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If threadGreatThread IsNot Nothing Then
            If threadGreatThread.IsAlive Then
                ' Stop a search still running so it does not outlive the closed window.
                threadGreatThread.Abort()
            End If
        End If
        If threadGreatThread IsNot Nothing Then
            threadGreatThread = Nothing
        End If
    End Sub

    Private Sub aboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start("http://www.codeproject.com/KB/string/regex_tester.aspx")
    End Sub

    ''' <summary>
    ''' The mode is read from the button captions; when neither matches, the click does nothing.
    ''' </summary>
    Private Sub replaceButton_Click(sender As Object, e As System.EventArgs) Handles replaceButton.Click
        If replaceButton.Text = "" Then
            Call replaceWith()
        ElseIf testButton.Text = "开始查找" Then
            Call replaceAll()
        End If
    End Sub

    ''' <summary>Replaces the match selected in the result list by the replacement pattern, in the text.</summary>
    Private Sub replaceWith()
        If resultListView.SelectedItems.Count = 0 Then Exit Sub
        highlightButton_Click(Nothing, Nothing)
        textRichTextBox.SelectedText = New System.Text.RegularExpressions.Regex(regExTextBox.Text).Match(textRichTextBox.SelectedText).Result(repExTextBox.Text)
    End Sub

    ''' <summary>Replaces every match of the pattern in the text by the replacement pattern.</summary>
    Private Sub replaceAll()
        textRichTextBox.Text = New System.Text.RegularExpressions.Regex(regExTextBox.Text).Replace(textRichTextBox.Text, repExTextBox.Text)
    End Sub

End Class
