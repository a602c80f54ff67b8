''' <summary>
''' Gathers spreadsheet-type files from a picked folder and moves them into one target folder.
''' Clicking Command2 clears the shared strArray field, TransFiles fills it by scanning the folder
''' (and its subfolders when SubFolder is checked), and the click handler then moves each collected
''' file. strArray carries state across the recursive calls, so it must be cleared before every
''' scan. The radio buttons switch which of NewML and SubFolder can be used.
''' </summary>
Public Class PLZHWJBB
    Dim strArray() As String = Nothing
    Dim blnStop As Boolean

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf PLZHWJBB_Load
        AddHandler Command2.Click, AddressOf Command2_Click
    End Sub

    Private Sub PLZHWJBB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Icon = GetFormIcon(Me)
    End Sub

    ''' <summary>
    ''' Moves the workbook files that TransFiles finds in a chosen folder into one folder: a new folder
    ''' inside it (RadioButton1 with NewML, named when asked) or the chosen folder itself.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim ml As String = GetFolder(Label1.Text)
            If ml = "" Then Exit Sub
            Dim mb As String = ml
            If RadioButton1.Checked AndAlso NewML.Checked Then
                ' The new folder is named through an InputBox captioned with NewML's text, and
                ' CreateDirectory does nothing if it already exists.
                mb = IO.Path.Combine(ml, InputBox(NewML.Text))
                IO.Directory.CreateDirectory(mb)
            End If
            ' TransFiles appends to this field rather than to a local list, so without this reset
            ' the paths from an earlier click would be moved again.
            strArray = Nothing
            ' Nothing means no file matched anywhere in the scanned folders.
            If TransFiles(ml) Is Nothing Then Exit Sub
            For Each f As String In strArray
                ' Only files whose folder differs from the target are moved.
                If IO.Path.GetDirectoryName(f) <> mb Then IO.File.Move(f, IO.Path.Combine(mb, IO.Path.GetFileName(f)))
            Next
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub

    Function TransFiles(ByVal strDirect As String)
        Dim fil As IO.FileInfo
        Dim Dir As IO.DirectoryInfo
        Dir = New IO.DirectoryInfo(strDirect)
        Dim IsHave As Boolean = False
        Dim Fils() As IO.FileInfo
        Dim strDir() As IO.DirectoryInfo
        Dim j As Integer
        If strDirect Is Nothing Then GoTo aa
        Fils = Dir.GetFiles()
        For Each fil In Fils
            '获取后缀为工作簿的文件
            IsHave = False
            ' The test uses the upper-cased extension, so .xlsx becomes .XLSX and matches *XL*,
            ' .et matches *ET*, and .txt matches neither.
            If fil.Extension.ToUpper Like "*XL*" Or fil.Extension.ToUpper Like "*ET*" Or fil.Extension.ToUpper Like "*XL*" Then
                IsHave = True
            End If
            If blnStop = True Then
                ' When blnStop is set, a file whose extension is empty also counts.
                If fil.Extension.ToUpper Like "" Then
                    IsHave = True
                End If
            End If
            If IsHave = True Then
                If strArray Is Nothing Then
                    ' The array grows by one slot per match, and the path goes into the new last
                    ' slot.
                    ReDim strArray(0)
                Else
                    ReDim Preserve strArray(UBound(strArray) + 1)
                End If
                strArray(UBound(strArray)) = fil.FullName
            End If
        Next
        If SubFolder.Checked = True Then
            strDir = Dir.GetDirectories()
            j = 0

            Do While j < strDir.Length
                ' Each recursive call appends to the same strArray, so its return value is not
                ' needed here.
                Call TransFiles(strDir(j).FullName)
                j = j + 1
            Loop
        End If
aa:
        Return strArray
    End Function

    Private Sub NewML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewML.Click
        If NewML.Checked = True Then
            WriteSetting("", "")
        Else
            WriteSetting("", "")
        End If
    End Sub

    Private Sub SubFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFolder.Click
        If SubFolder.Checked = True Then
            WriteSetting("", "")
        Else
            WriteSetting("", "")
        End If
    End Sub

    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click, RadioButton2.Click
        ' RadioButton1 allows a new target folder but no subfolder scan, and RadioButton2 allows
        ' the reverse.
        If RadioButton1.Checked = True Then
            NewML.Enabled = True
            SubFolder.Enabled = False
        Else
            NewML.Enabled = False
            SubFolder.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowHelp(Me)
    End Sub

End Class
