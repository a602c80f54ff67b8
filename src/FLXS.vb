' Computes six compound-interest factors for one unit of money from a percent rate in LL and a
' period count in NS, filling Text2 through Text12 when JS is clicked.
Partial Class FLXS
    Inherits System.Windows.Forms.Form

    Private Sub FLXS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitFormStyle(Me)
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter
    End Sub

    Private Sub FLXS_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
        SetTopMost(Me, False)
    End Sub

    Private Sub JS_Click(sender As Object, e As EventArgs) Handles JS.Click
        Dim rate, periods As Object
        Dim factor As Double
        Try
            ' Val returns 0 for blank or non-numeric text, so such input is rejected here along
            ' with a zero rate.
            If Val(LL.Text) = 0 Then
                MsgBox("", MsgBoxStyle.Critical, "")
                LL.Focus()
                Exit Sub
            End If
            If Val(NS.Text) = 0 Then
                MsgBox("", MsgBoxStyle.Critical, "")
                NS.Focus()
                Exit Sub
            End If
            ' The percent becomes a fraction: 5 gives 0.05.
            rate = Val(LL.Text) / 100
            periods = Val(NS.Text)
            ' With 0.05 and 10 periods this is 1.05^10 ≈ 1.6289, and the next factor is its
            ' reciprocal, ≈ 0.6139.
            factor = CDbl((1 + rate) ^ periods)
            Text2.Text = Format(factor, "")
            factor = CDbl((1 + rate) ^ (-periods))
            Text4.Text = Format(factor, "")
            ' A payment of -1 makes PV and FV return positive unit-annuity factors.
            factor = PV(CDbl(rate), CDbl(periods), -1, 0, DueDate.EndOfPeriod)
            Text6.Text = Format(factor, "")
            factor = FV(CDbl(rate), CDbl(periods), -1, 0, DueDate.EndOfPeriod)
            Text8.Text = Format(factor, "")
            factor = Pmt(CDbl(rate), CDbl(periods), -1, 0, DueDate.EndOfPeriod)
            Text10.Text = Format(factor, "")
            ' Passing -1 as future value instead of present value gives the sinking-fund payment
            ' rather than the capital-recovery one.
            factor = Pmt(CDbl(rate), CDbl(periods), 0, -1, DueDate.EndOfPeriod)
            Text12.Text = Format(factor, "")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CloseForm(Me)
    End Sub
End Class
