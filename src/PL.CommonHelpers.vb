Partial Public Class PL
    Inherits System.Windows.Forms.Form

    ''' <summary>The title of the panel's messages.</summary>
    Private ReadOnly proname As String = GetType(PL).Namespace

    Private ReadOnly Property NoActiveSheet As Boolean
        Get
            Return ExcelApp.ActiveSheet Is Nothing
        End Get
    End Property

    ''' <summary>After a job, while the panel is kept open: it comes back to the front.</summary>
    Private Sub EndThis(ByVal f As Form)
        f.Show()
        f.Activate()
    End Sub

    Private Sub SetStatusBar(ByVal text As String)
        ExcelApp.StatusBar = text
    End Sub

    Private Sub 微软雅黑(ByVal f As Form)
        f.Font = New Font("微软雅黑", f.Font.Size)
    End Sub

    ''' <summary>The cells of rng that hold a comment; Nothing when none does.</summary>
    Private Function HasComment(ByVal rng As Excel.Range) As Excel.Range
        Try
            Return rng.SpecialCells(Excel.XlCellType.xlCellTypeComments)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>Fills upwards: each blank cell takes the value of the cell below it, from the bottom row up.</summary>
    Private Sub 向上填充(ByVal rng As Excel.Range)
        For Each area As Excel.Range In rng.Areas
            For r = area.Rows.Count To 1 Step -1
                For Each MR As Excel.Range In area.Rows(r).Cells
                    If MR.Formula = "" And MR.Offset(1, 0).Formula <> "" Then MR.Value = MR.Offset(1, 0).Value
                Next
            Next
        Next
    End Sub

End Class
