' Lists a chosen folder tree either as an HTML page in each folder or as rows in the active Excel
' worksheet. The button handlers reset shared state, list the root folder, call MLs to fill the fs
' array with every subfolder path, then list each collected folder in turn. The fs array and the
' row counter X are fields shared across these calls, so each run must reset them first. HTML
' output goes through VB file number 1, which 写目录 opens before CreatML writes and closes
' afterwards.
Partial Public Class WJML

    ''' <summary>
    ''' X is the last worksheet row written; CreatMLxls increments it before each row, so after a
    ''' reset to 0 the first row is 1. Y is only read here: hyperlinks are added while it is 0.
    ''' </summary>
    Dim X, Y As Integer
    ''' <summary>
    ''' Collected folder paths sit from index 1 upward; index 0 stays an unused empty slot, which is
    ''' why the loops start at 1.
    ''' </summary>
    Dim fs(0) As String

    Public Sub New()
        InitializeComponent()
        ' Only these four buttons are wired here; Command2 and Button1 use Handles clauses further
        ' down.
        AddHandler Command4.Click, AddressOf Command4_Click
        AddHandler Command1.Click, AddressOf Command1_Click
        AddHandler Command5.Click, AddressOf Command5_Click
        AddHandler Command3.Click, AddressOf Command3_Click
    End Sub

    ''' <summary>
    ''' 遍历文件
    ''' </summary>
    Public Function MLs(ByVal strDirect As String)
        ' Appends every folder below strDirect to fs, all direct children first and then a
        ' recursive pass into each. For R holding A (which holds A1) and B, fs becomes "", A, B,
        ' A1. It adds to whatever fs already holds, so callers ReDim fs(0) first.
        Dim objThisfolder, objSubfolder As System.IO.DirectoryInfo

        objThisfolder = New System.IO.DirectoryInfo(strDirect)
        If strDirect IsNot Nothing Then
            ' A path ending in ":" or "\", such as a bare drive or drive root, is not walked, so
            ' choosing one yields no subfolders.
            If Microsoft.VisualBasic.Right(strDirect, 1) <> ":" And Microsoft.VisualBasic.Right(strDirect, 1) <> "\" Then
                For Each objSubfolder In objThisfolder.GetDirectories
                    ReDim Preserve fs(UBound(fs) + 1)
                    fs(UBound(fs)) = objSubfolder.FullName
                Next
                For Each objSubfolder In objThisfolder.GetDirectories
                    MLs(objSubfolder.FullName)
                Next
            End If
        End If
        ' The shared array itself is returned; the callers here ignore the value and read fs
        ' directly.
        MLs = fs
    End Function

    ''' <summary>
    ''' 目录
    ''' </summary>
    ''' <param name="strRootFolder">文件夹路径</param>
    Public Sub CreatML(ByRef strRootFolder As String)
        ' Writes one HTML link line per subfolder, then one per file, to file number 1, which must
        ' already be open. Links are relative to strRootFolder so the page works from inside that
        ' folder.
        Dim i As Integer
        Dim FIList As Object
        Dim fi As System.IO.DirectoryInfo
        Dim f As System.IO.FileInfo
        Dim tmpStr, str_size As String
        Dim str_path, str_root, str_file, str_time As String
        Dim dir As System.IO.DirectoryInfo
        dir = New System.IO.DirectoryInfo(strRootFolder)
        str_path = strRootFolder
        ' The trailing separator makes the stripped prefix include it, so with root "D:\Docs" the
        ' folder "D:\Docs\Sub\" becomes "Sub\".
        If Microsoft.VisualBasic.Right(str_path, 1) <> "\" Then str_path = str_path & "\"
        str_root = ""
        str_file = ""
        str_time = ""

        For Each fi In dir.GetDirectories
            tmpStr = fi.FullName
            ' Times are rendered as four-digit year, 年, two-digit month, 月, two-digit day, 日, then
            ' 24-hour HH:mm.
            str_file = Year(fi.CreationTime).ToString & "年" & Format(Month(fi.CreationTime), "00") & "月" & Format(DateAndTime.Day(fi.CreationTime), "00") & "日" & Format(fi.CreationTime, "HH:mm")
            str_time = Year(fi.LastWriteTime).ToString & "年" & Format(Month(fi.LastWriteTime), "00") & "月" & Format(DateAndTime.Day(fi.LastWriteTime), "00") & "日" & Format(fi.LastWriteTime, "HH:mm")
            If Microsoft.VisualBasic.Right(tmpStr, 1) <> "\" Then tmpStr = tmpStr & "\"
            str_root = tmpStr
            If Microsoft.VisualBasic.Left(tmpStr, Len(str_path)) = str_path Then
                str_root = Microsoft.VisualBasic.Right(tmpStr, Len(tmpStr) - Len(str_path))
            End If
            ' A folder line puts 14 spaces where a file line puts its 9-character size.
            PrintLine(1, "    <a href=""" & str_root & """ TITLE=""文件夹路径：" & str_root & """>" & StrDup(14, " ") & " " & str_file & " " & str_time & "</a><br>")
        Next fi

        ' 写目录 has already created 目录.htm in this folder, so the page lists itself among the files.
        FIList = My.Computer.FileSystem.GetFiles(strRootFolder)
        For Each tmpStr In FIList
            If Microsoft.VisualBasic.Right(tmpStr, Len(tmpStr) - InStrRev(tmpStr, "\")) <> "*.*" Then
                ' Size in KB rounded up: 1025 bytes gives 1 + 1 = 2, 2048 bytes gives 2 + 0 = 2,
                ' an empty file gives 0.
                str_size = Format(FileLen(tmpStr) \ 1024 + IIf(FileLen(tmpStr) Mod 1024 = 0, 0, 1), "")
                ' Left-pads the size with spaces to a width of 9.
                If Len(str_size) < 9 Then
                    For i = Len(str_size) + 1 To 9
                        str_size = " " & str_size
                    Next
                End If
                str_root = tmpStr
                If Microsoft.VisualBasic.Left(tmpStr, Len(str_path)) = str_path Then
                    str_root = Microsoft.VisualBasic.Right(tmpStr, Len(tmpStr) - Len(str_path))
                End If
                f = My.Computer.FileSystem.GetFileInfo(tmpStr)
                str_file = Year(f.CreationTime).ToString & "年" & Format(Month(f.CreationTime), "00") & "月" & Format(DateAndTime.Day(f.CreationTime), "00") & "日" & Format(f.CreationTime, "HH:mm")
                str_time = Year(f.LastWriteTime).ToString & "年" & Format(Month(f.LastWriteTime), "00") & "月" & Format(DateAndTime.Day(f.LastWriteTime), "00") & "日" & Format(f.LastWriteTime, "HH:mm")
                PrintLine(1, "    <a href=""" & str_root & """ TITLE=""" & str_root & """>" & str_size & " " & str_file & " " & str_time & "</a><br>")
            End If
        Next tmpStr
    End Sub

    ''' <summary>
    ''' 导出源文件目录(XLS)
    ''' </summary>
    ''' <param name="strRootFolder">文件夹路径</param>
    Public Sub CreatMLxls(ByRef strRootFolder As String)
        Dim FIList As Object
        Dim FIList2 As System.IO.FileInfo
        Dim FIndex As String
        Dim str_file As String
        Dim str_root As String
        Dim text_file As String
        Dim tmpStr As String
        Dim str_sharefile As Boolean
        Dim xlsapps As Microsoft.Office.Interop.Excel.Application
        Dim sheet2 As Microsoft.Office.Interop.Excel.Worksheet

        ' CheckBox1 selects relative-path mode; text_file is the root with a trailing separator,
        ' used as the prefix to strip.
        str_sharefile = CheckBox1.Checked
        text_file = Text1.Text
        If Microsoft.VisualBasic.Right(text_file, 1) <> "\" Then text_file = text_file & "\"
        FIndex = ""
        str_file = ""
        xlsapps = ExcelApp
        sheet2 = xlsapps.ActiveSheet
        ' The root itself gets no folder row, only its files; this is an exact text compare with
        ' Text1. Other folders get a row with their times, an empty size, and the path in columns
        ' 1 and 5.
        If strRootFolder <> Text1.Text Then
            X = X + 1
            xlsapps.Cells(X, 2).Value = My.Computer.FileSystem.GetDirectoryInfo(strRootFolder).CreationTime
            xlsapps.Cells(X, 3).Value = My.Computer.FileSystem.GetDirectoryInfo(strRootFolder).LastWriteTime
            xlsapps.Cells(X, 4).Value = ""
            If str_sharefile Then
                FIndex = strRootFolder
                ' With root "D:\Docs", folder "D:\Docs\A\B" is shown as "A\B".
                If Microsoft.VisualBasic.Left(FIndex, Len(text_file)) = text_file Then
                    FIndex = Microsoft.VisualBasic.Right(FIndex, Len(FIndex) - Len(text_file))
                End If
                xlsapps.Cells(X, 1).Value = FIndex
                If Y = 0 Then
                    sheet2.Hyperlinks.Add(Anchor:=xlsapps.Cells(X, 1), Address:=FIndex, TextToDisplay:=FIndex)
                End If
                xlsapps.Cells(X, 5).Value = FIndex
            Else
                xlsapps.Cells(X, 1).Value = strRootFolder
                If Y = 0 Then
                    sheet2.Hyperlinks.Add(Anchor:=xlsapps.Cells(X, 1), Address:=strRootFolder, TextToDisplay:=strRootFolder)
                End If
                xlsapps.Cells(X, 5).Value = strRootFolder
            End If
        End If

        FIList = My.Computer.FileSystem.GetFiles(strRootFolder)
        For Each tmpStr In FIList
            str_root = Microsoft.VisualBasic.Right(tmpStr, Len(tmpStr) - InStrRev(tmpStr, "\"))
            ' Names beginning with "~$" are skipped along with the literal "*.*".
            If str_root <> "*.*" And Microsoft.VisualBasic.Left(str_root, 2) <> "~$" Then
                X = X + 1
                xlsapps.Cells(X, 1).Value = str_root
                FIList2 = My.Computer.FileSystem.GetFileInfo(tmpStr)
                xlsapps.Cells(X, 2).Value = FIList2.CreationTime
                xlsapps.Cells(X, 3).Value = FIList2.LastWriteTime
                ' Same rounded-up KB as the HTML listing, computed through Excel's RoundUp.
                xlsapps.Cells(X, 4).Value = xlsapps.WorksheetFunction.RoundUp(FileLen(tmpStr) / 1024, 0)
                If str_sharefile Then
                    FIndex = strRootFolder
                    If Microsoft.VisualBasic.Left(tmpStr, Len(text_file)) = text_file Then
                        FIndex = Microsoft.VisualBasic.Right(tmpStr, Len(tmpStr) - Len(text_file))
                    End If
                    If Y = 0 Then
                        sheet2.Hyperlinks.Add(Anchor:=xlsapps.Cells(X, 1), Address:=FIndex, TextToDisplay:=str_root)
                    End If
                    str_file = strRootFolder
                    If Microsoft.VisualBasic.Right(str_file, 1) <> "\" Then str_file = str_file & "\"
                    ' Column 5 gets the folder's relative path without its trailing separator;
                    ' files directly in the root leave column 5 blank.
                    If str_file <> text_file Then
                        str_file = Microsoft.VisualBasic.Right(str_file, Len(str_file) - Len(text_file))
                        xlsapps.Cells(X, 5).Value = Microsoft.VisualBasic.Left(str_file, Len(str_file) - 1)
                    End If
                Else
                    If Y = 0 Then
                        sheet2.Hyperlinks.Add(Anchor:=xlsapps.Cells(X, 1), Address:=tmpStr, TextToDisplay:=str_root)
                    End If
                    ' In absolute mode the link targets the full file path and column 5 holds the
                    ' full folder path.
                    xlsapps.Cells(X, 5).Value = strRootFolder
                End If
            End If
        Next tmpStr
        ' This clears only the local reference; ExcelApp itself is untouched.
        xlsapps = Nothing
    End Sub

    ''' <summary>Picks the folder to list.</summary>
    Private Sub Command3_Click(sender As Object, e As EventArgs)
        ' An empty result leaves Text1 unchanged.
        Dim ml As String = GetFolder("", Text1.Text)
        If ml <> "" Then Text1.Text = ml
    End Sub

    ''' <summary>Lists the folder and all its subfolders into the active sheet, one row each, from row 1.</summary>
    Private Sub Command5_Click(sender As Object, e As EventArgs)
        ' Rows restart at 1 with no header row: the root's files come first, then each folder in
        ' fs order, with its own row followed by its files.
        X = 0
        ReDim fs(0)
        CreatMLxls(Text1.Text)
        MLs(Text1.Text)
        For i As Integer = 1 To UBound(fs)
            CreatMLxls(fs(i))
        Next
    End Sub

    ''' <summary>Writes the HTML list of the folder into the folder.</summary>
    Private Sub Command1_Click(sender As Object, e As EventArgs)
        写目录(Text1.Text)
    End Sub

    ''' <summary>Writes the HTML list into the folder and into each of its subfolders.</summary>
    Private Sub Command4_Click(sender As Object, e As EventArgs)
        ' Without this reset, repeated clicks would append the same folders again and rewrite
        ' their pages twice.
        ReDim fs(0)
        写目录(Text1.Text)
        MLs(Text1.Text)
        For i As Integer = 1 To UBound(fs)
            写目录(fs(i))
        Next
    End Sub

    Private Sub 写目录(ByVal ml As String)
        ' Output mode replaces any existing 目录.htm. CreatML writes to the fixed file number 1, so
        ' it must run between this open and the close below.
        FileOpen(1, IO.Path.Combine(ml, "目录.htm"), OpenMode.Output)
        PrintLine(1, "<html><body>")
        CreatML(ml)
        PrintLine(1, "</body></html>")
        FileClose(1)
    End Sub

    Private Sub Command2_Click(sender As Object, e As EventArgs) Handles Command2.Click
        ' Closes this form.
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Passes this form to ShowHelp.
        ShowHelp(Me)
    End Sub

End Class
