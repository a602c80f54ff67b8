' Parses Excel address strings and fits selections to the data on a sheet. The address helpers
' split text at its last "!" to get or drop a sheet prefix, and at its last ":" to find the end of
' a range. Two checks look for "$1$1"-style row-one endings, and also accept "$1$" when the module
' flag rRbTezmxtyI is True. GetClippedSelection reads the selection through the shared
' ExcelApplication field, which must be set first, and trims whole-row or whole-column areas to
' the sheet's used range.
Imports EXCEL必备工具箱
Imports Excel = Microsoft.Office.Interop.Excel

Namespace Global.AddInShared
Partial Friend Module SharedHelpers

    ''' <summary>
    ''' Host application used by GetClippedSelection; it stays Nothing until some caller assigns it.
    ''' </summary>
    Public ExcelApplication As Excel.Application
    ''' <summary>
    ''' When True, hVXT3WrRtFd and Gk4T3y1ang1 also accept addresses ending in "$1$".
    ''' </summary>
    Public rRbTezmxtyI As Boolean

    ''' <summary>
    ''' Returns the text up to and including the last "!", e.g. "Sheet1!A1" gives "Sheet1!"; with no
    ''' "!" it returns an empty string.
    ''' </summary>
    Function GetSheetPrefix(ByVal a As String) As String
        Dim S As Integer
        Dim Re As String = ""
        Try
            If Len(a) = 0 Or InStr(a, "!") = 0 Then Return Re

            S = Len(a)
            ' Scanning from the end makes the last "!" win when a sheet name itself contains one.
            Do Until S < 1
                If Mid(a, S, 1) = "!" Then
                    Re = Left(a, S)
                    Exit Do
                End If
                S = S - 1
            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        GetSheetPrefix = Re
    End Function

    Function hVXT3WrRtFd(ByVal a As String) As String
        Dim S As String
        Dim Re As String
        S = UCase(a)
        Re = ""
        Try
            ' An address whose part after the sheet prefix starts with "R1" is rejected at once
            ' and returns an empty string.
            If Left(StripSheetPrefix(S), 2) = "R1" Then
                hVXT3WrRtFd = ""
                Exit Function
            End If

            If rRbTezmxtyI = True Then
                ' A match returns the caller's original text, not the upper-cased copy; input
                ' shorter than four characters makes Substring throw, and the empty catch leaves
                ' the result empty.
                If Right(S, 3) = "$1$" Or Right(S, 4) = "$1$1" Or Right(S, 5).Substring(0, 4) = "$1$1" Then
                    Re = a
                End If
            Else
                If Right(S, 4) = "$1$1" Or Right(S, 5).Substring(0, 4) = "$1$1" Then
                    Re = a
                End If
            End If
        Catch ex As Exception
        End Try
        hVXT3WrRtFd = Re
    End Function

    ''' <summary>
    ''' Returns True for "$1$1" endings, or "$1$1" followed by one more character; the result stays
    ''' False otherwise and after HandleError.
    ''' </summary>
    Function Gk4T3y1ang1(ByVal a As String) As Boolean
        Try
            a = a.ToUpper
            If Right(a, 4) = "$1$1" Then
                Gk4T3y1ang1 = True
                Exit Function
            End If

            If Right(a, 5).Substring(0, 4) = "$1$1" Then
                Gk4T3y1ang1 = True
                Exit Function
            End If

            If rRbTezmxtyI = False Then Exit Function
            If Right(a, 3) = "$1$" Then
                Gk4T3y1ang1 = True
            End If
        Catch ex As Exception
            HandleError()
        End Try
    End Function

    ''' <summary>
    ''' Example: "Sheet1!A1:B2" gives ":B2" when B is True and "B2" when False; without a ":" only
    ''' the sheet prefix is removed.
    ''' </summary>
    Function GetRangeEndAddress(ByVal a As String, Optional ByVal B As Boolean = True) As String
        Dim Re As String
        Dim i As Integer
        Dim k As Integer
        Re = a
        i = InStrRev(Re, "!")

        If i > 0 Then
            Re = Right(Re, Len(Re) - i)
        End If

        i = InStrRev(Re, ":")
        ' k keeps the colon in the result by taking one extra character from the right.
        k = IIf(B, 1, 0)

        If i > 0 Then
            Re = Right(Re, Len(Re) - i + k)
        End If

        GetRangeEndAddress = Re
    End Function

    Function StripSheetPrefix(ByVal a As String) As String
        Dim S As String
        Dim i As Integer
        S = a
        i = InStrRev(a, "!")
        If i > 0 Then
            S = Right(a, Len(a) - i)
        End If
        StripSheetPrefix = S
    End Function

    ''' <summary>The file name of a path, without its folder.</summary>
    Function FileNameFromPath(ByVal a As String) As String
        Return IO.Path.GetFileName(a)
    End Function

    ''' <summary>Selects every item of the lists on a form (全选).</summary>
    Sub SelectAllListItems(ByVal f As Control)
        ' Recurses into every child control, so lists inside panels or group boxes are selected
        ' too.
        For Each c As Control In f.Controls
            If TypeOf c Is ListBox Then
                For i = 0 To CType(c, ListBox).Items.Count - 1
                    CType(c, ListBox).SetSelected(i, True)
                Next
            End If
            SelectAllListItems(c)
        Next
    End Sub

    ''' <summary>The last row of a sheet that holds a value.</summary>
    Function GetLastUsedRow(ByVal ws As Excel.Worksheet) As Integer
        Return GetLastRow(ws, 0)
    End Function

    Function GetClippedSelection(Optional ByVal Rng As Excel.Worksheet = Nothing) As Excel.Range
        Dim S As Excel.Range
        Dim Ar As Excel.Range
        Dim Re As Excel.Range = Nothing
        Dim i As Integer, Rip As Integer, Cip As Integer
        Dim Rlimit As Integer, Climit As Integer
        Try
            With ExcelApplication
                If TypeName(.Selection) <> "Range" Then
                    GetClippedSelection = Nothing
                    Exit Function
                End If
                S = .Selection
                If Rng Is Nothing Then Rng = .ActiveSheet
                ' Each area is clipped on its own and the pieces are joined with Union.
                For i = 1 To S.Areas.Count
                    Rip = 0
                    Climit = 0
                    Rlimit = 0
                    Cip = 0
                    Ar = S.Areas(i)
                    ' An area spanning every row is cut to the used rows; e.g. column C with used
                    ' range A2:D10 becomes C2:C10.
                    If Ar.Rows.Count = Rng.Rows.Count Then
                        Rip = Rng.UsedRange.Cells(1).Row
                        Climit = 0
                        Rlimit = Rip + Rng.UsedRange.Rows.Count - 1
                    End If
                    If Ar.Columns.Count = Rng.Columns.Count Then
                        Cip = Rng.UsedRange.Cells(1).Column
                        Climit = Cip + Rng.UsedRange.Columns.Count - 1
                    End If
                    ' Any bound not set by clipping falls back to the area's own corners.
                    If Rip = 0 Then Rip = Ar.Cells(1).Row
                    If Cip = 0 Then Cip = Ar.Cells(1).Column
                    If Rlimit = 0 Then Rlimit = Rip + Ar.Rows.Count - 1
                    If Climit = 0 Then Climit = Cip + Ar.Columns.Count - 1
                    If Re Is Nothing Then
                        Re = .Range(.Cells(Rip, Cip), .Cells(Rlimit, Climit))
                    Else
                        Re = .Union(Re, .Range(.Cells(Rip, Cip), .Cells(Rlimit, Climit)))
                    End If
                Next
            End With
        Catch ex As Exception
            ' On any failure the user sees the message and the caller gets Nothing.
            GetClippedSelection = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Information, "已取消选中！")
            Exit Function
        End Try
        GetClippedSelection = Re
    End Function

End Module

End Namespace
