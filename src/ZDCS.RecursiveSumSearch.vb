' Searches recursively for sets of list entries whose values add up to a target amount within a
' tolerance, storing each match as a row of Qc. FH takes the remaining amount, the label path so
' far, an exclusive upper index and the term count. It first tests whether one entry closes the
' gap, then recurses on each smaller-indexed entry. Its counters and limits are shared fields, so
' they must be set before the first call.
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class ZDCS
    Inherits System.Windows.Forms.Form

    Dim IsTakeRemainder As Boolean
    Dim Q(,) As Decimal
    Dim Qc(,) As String
    Dim objKypdVBA As Object
    Dim J, GsCount As Integer
    Dim N, LJS As Decimal
    Dim MinTJS As Integer
    Dim MaxTJS As Integer
    Dim H, RH As Integer
    Dim Hs, JC, TJSN, TH As Long
    Sub FH(ByVal R As Decimal, ByVal S As String, ByVal I As Integer, ByVal T As Integer)
        Dim K As Integer
        Dim D1 As Decimal
        Dim Bm As String
        Dim Cc As Decimal
        ' Once RH hits are found, every pending call returns at once.
        If H = RH Then Exit Sub
        Hs = Hs + 1
        ' Every 10000 calls the bar advances, wrapping at 420, and DoEvents lets the form handle
        ' clicks such as Button1.
        If Hs Mod 10000 = 0 Then
            If ProgressBar1.Value >= 420 Then
                ProgressBar1.Value = 0
            Else
                ProgressBar1.Value = ProgressBar1.Value + 1
            End If
            System.Windows.Forms.Application.DoEvents()
        End If
        If IsTakeRemainder Then
            Globals.ThisAddIn.Application.ScreenUpdating = True
            Close()
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.DoEvents()
            Exit Sub
        End If
        ' TJSN counts calls since the last hit; when JC is nonzero, a branch stops once TJSN
        ' exceeds JC.
        TJSN = TJSN + 1
        If JC = 0 Then
        Else
            If TJSN > JC Then Exit Sub
        End If
        If T >= MinTJS And T <= MaxTJS Then
            D1 = R + LJS
            ' The scan relies on Q being sorted ascending by value. A match needs R <= value <= R
            ' + LJS: with R 100 and LJS 0.5, 100.3 matches, and the first value above 100.5 ends
            ' the scan.
            For K = 1 To I - 1
                Cc = Q(K, 1)
                If R <= Cc And Cc <= D1 Then
                    If J = 0 Then
                        H = H + 1
                        ' Hits past GsCount are still counted but not stored.
                        If H < GsCount Then
                            Qc(H, 0) = CStr(T)
                            Qc(H, 1) = "" & S & IIf(Q(K, 1) < 0, "", "") & Q(K, 0)
                            Qc(H, 2) = S & IIf(Q(K, 1) < 0, "", "") & Q(K, 0)
                            Qc(H, 3) = CStr(TJSN)
                        End If
                        If H = RH Then Exit Sub
                    Else
                        Bm = S & IIf(Q(K, 1) < 0, "", "") & Q(K, 0)
                        ' With J nonzero, objKypdVBA is checked for Bm and then given it, so a
                        ' repeated label string counts once.
                        If Not CallByName(objKypdVBA, "", CallType.Get, Bm) Then
                            CallByName(objKypdVBA, "", CallType.Method, Bm, "")
                            H = H + 1
                            If H < GsCount Then
                                Qc(H, 0) = CStr(T)
                                Qc(H, 1) = "" & S & IIf(Q(K, 1) < 0, "", "") & Q(K, 0)
                                Qc(H, 2) = Bm
                                Qc(H, 3) = CStr(TJSN)
                            End If
                            If H = RH Then Exit Sub
                        End If
                    End If
                    If TJSN > TH Then TH = TJSN
                    TJSN = 0
                ElseIf Cc > D1 Then
                    Exit For
                End If
            Next
        End If
        If T = MaxTJS Then Exit Sub
        For K = I - 1 To 2 Step -1
            If Q(K, 1) <= R + N + LJS Then
                ' Once Q(K,2) falls below R, the rest of this loop is skipped.
                If Q(K, 2) < R Then Exit Sub
                If Not IsTakeRemainder Then
                    FH(R - Q(K, 1), S & IIf(Q(K, 1) < 0, "", "") & Q(K, 0), K, T + 1)
                End If
            End If
        Next
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
