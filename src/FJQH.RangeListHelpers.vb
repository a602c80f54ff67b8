' Converts between comma-separated lists and compact dash ranges. MergeStr joins runs of
' consecutive numbers into dash ranges. ExpandCol expands column ranges into single column letters
' through the active Excel sheet. PrefixColumn puts an uppercase letter in front of each entry.
' The two buttons close the form through CloseForm.
Imports System.Runtime.InteropServices
Imports System.Threading.Thread
Imports System.Security.Cryptography
Imports System.Management
Imports ZXing
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class FJQH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on ascending input only: each number extends the last range when it is exactly one
    ''' more than that range's end. For example, "1,2,3,5" becomes "1", then "1-2", then "1-3", then
    ''' "1-3,5".
    ''' </summary>
    Public Shared Function MergeStr(ByVal S As String) As String
        Dim sR As String, CC As String, E As String, F As Integer, I As Integer, A As String(), J As Integer
        CC = ""
        E = ""
        F = 0
        If (S = "") Or (S = ",") Then
            MergeStr = ""
            Exit Function
        End If
        A = S.Split(",")
        J = A.Length - 1
        For I = 0 To J
            ' Empty items, as from doubled commas, are skipped and do not break a run.
            If A(I) = "" Then GoTo 200
            E = CC
            F = InStrRev(E, ",")
            If F > 0 Then
                E = Strings.Right(E, Len(E) - F)
            End If
            If InStr(E, "-") = 0 Then
                If E <> "" Then
                    If CDbl(A(I)) = CDbl(E) + 1 Then
                        CC = CC & "-" & A(I)
                    Else
                        CC = CC & "," & A(I)
                    End If
                Else
                    CC = A(I)
                End If
            Else
                ' Takes the part after the dash, which is the current end of the range.
                E = Strings.Right(E, Len(E) - InStr(E, "-"))
                If CDbl(A(I)) = Val(E) + 1 Then
                    F = InStrRev(CC, "-")
                    ' Cuts CC back to the last dash, so the new number replaces the old end of the
                    ' range.
                    CC = Strings.Left(CC, F) & A(I)
                Else
                    CC = CC & "," & A(I)
                End If
            End If
200:    Next I
        sR = CC
        MergeStr = sR
    End Function

    ''' <summary>
    ''' Needs ExcelApp to have an active sheet. For example, "A-C,E" becomes "A,B,C,E".
    ''' </summary>
    Public Shared Function ExpandCol(ByVal S As String) As String
        Dim sR As String, CC As String, D As Excel.Worksheet, E As String, I As Integer, A As String(), J As Integer
        If S = "" Then
            ExpandCol = ""
            Exit Function
        End If
        CC = ""
        E = ""
        D = ExcelApp.ActiveSheet
        A = S.Split(",")
        J = A.Length - 1
        For I = 0 To J
            E = A(I)
            If E = "" Then GoTo 100
            If InStr(E, "-") = 0 Then
                If CC = "" Then
                    CC = E
                Else
                    CC = CC & "," & E
                End If
            Else
                For Each Cell As Excel.Range In D.Columns(Replace(E, "-", ":"))
                    ' A column's address looks like "B:B", so the text before the colon is the
                    ' letter.
                    E = Cell.Address(False, False, Excel.XlReferenceStyle.xlA1)
                    E = Strings.Left(E, InStr(E, ":") - 1)
                    If CC <> "" Then
                        CC = CC & "," & E
                    Else
                        CC = E
                    End If
                Next Cell
            End If
100:    Next I
        sR = CC
        ExpandCol = sR
    End Function

    ''' <summary>
    ''' For example, ("1-3,5", "c") gives "C1-C3,C5,". The result always ends with a comma unless a
    ''' is empty.
    ''' </summary>
    Private Function PrefixColumn(ByVal a As String, ByVal b As String) As String
        Dim s As String, C() As String, I As Integer, M As Integer
        If a = "" Then
            s = ""
        Else
            b = b.ToUpper()
            C = a.Split(",")
            M = C.Length - 1
            For I = 0 To M
                If C(I) = "" Then Continue For
                If InStr(C(I), "-") <> 0 Then
                    C(I) = b & Replace(C(I), "-", "-" & b)
                Else
                    C(I) = b & C(I)
                End If
            Next I
            s = ("" & Strings.Join(C, ",") & ",")
        End If
        PrefixColumn = s
    End Function

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        CloseForm(Me)
    End Sub

    Private Sub CloseSelf(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        CloseForm(Me)
    End Sub

End Class
