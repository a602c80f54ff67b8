' Copies every area of a multi-area Excel selection to a user-chosen target while keeping the
' areas' positions relative to each other. On load the form records the current selection. Button1
' hides the form, asks for a target range, runs 多区域复制 and closes. 再选aa is True only while that
' pick is running, and closing or Button2 sets it False.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Excel


Partial Public Class XZDYG
    Dim onrongD As Microsoft.Office.Interop.Excel.Range
    Dim beiyong As Microsoft.Office.Interop.Excel.Range
    Dim Jjn As String = ""
    Friend 再选aa As Boolean

    Public Sub New()
        InitializeComponent()
        AddHandler Button1.Click, AddressOf Button1_Click
    End Sub

    Private Sub 结束(ByVal a As Object, ByVal b As FormClosingEventArgs) Handles Me.FormClosing
        再选aa = False
    End Sub

    Private Sub 加载(ByVal a As Object, ByVal b As EventArgs) Handles Me.Load
        Me.Icon = GetFormIcon(Me)
        ' The source is captured once at load, so later selection changes do not alter what gets
        ' copied.
        onrongD = ExcelApp.Selection
        Jjn = onrongD.Address
        tAddress.Text = Jjn
        ToolTip1.SetToolTip(tAddress, tAddress.Text & "")

    End Sub

    Private Sub copy(ByVal a As Object, ByVal b As EventArgs) Handles Button2.Click
        再选aa = False
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal a As Object, ByVal b As EventArgs)
        再选aa = True
        Me.Hide()
        ' Type:=8 asks Excel for a range; on cancel a non-Range comes back, so the form reappears
        ' instead of copying.
        Dim target As Object = ExcelApp.InputBox(Label2.Text, Me.Text, Type:=8)
        If TypeName(target) <> "Range" Then
            Me.Show()
            Exit Sub
        End If
        beiyong = target
        多区域复制()
        Me.Close()
    End Sub

    Public Sub 多区域复制()
        Dim xh As Boolean
        xh = False
        ' Answering Yes pastes values and then formats. The default No does a plain copy straight
        ' to the destination.
        If MsgBox("", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "") = MsgBoxResult.Yes Then
            xh = True
        End If

        Dim qys As Integer
        qys = onrongD.Areas.Count
        ' The array holds qys+1 slots; index 0 stays unused and areas fill 1..qys.
        Dim fz(qys) As Microsoft.Office.Interop.Excel.Range
        For I = 1 To qys
            fz(I) = onrongD.Areas(I)
        Next I

        Dim hj As Microsoft.Office.Interop.Excel.Worksheet
        hj = onrongD.Parent

        Dim qsh As Integer
        qsh = hj.Rows.Count


        Dim ls As Integer
        ls = hj.Columns.Count

        ' Starting from the sheet's row and column counts, this loop leaves qsh and ls at the
        ' top-left corner of the box bounding all areas.
        For i = 1 To qys
            If fz(i).Row < qsh Then qsh = fz(i).Row
            If fz(i).Column < ls Then ls = fz(i).Column
        Next
        Dim hh As Integer
        Dim ll As Integer

        If TypeName(beiyong) = "Range" Then
            ' Only the target's top-left cell is used as the anchor.
            beiyong = beiyong.Range("A1")
            BackupRange(beiyong, 0)

            For i = 1 To qys
                ' For example, with areas at B2 and D5 the corner is row 2, column 2, so D5 lands
                ' 3 rows down and 2 columns right of the anchor.
                hh = fz(i).Row - qsh
                ll = fz(i).Column - ls
                If xh = False Then
                    fz(i).Copy(beiyong.Offset(hh, ll))
                Else
                    fz(i).Copy()
                    beiyong.Offset(hh, ll).PasteSpecial(Microsoft.Office.Interop.Excel.XlPasteType.xlPasteValues, Microsoft.Office.Interop.Excel.XlPasteSpecialOperation.xlPasteSpecialOperationNone)
                    beiyong.Offset(hh, ll).PasteSpecial(Microsoft.Office.Interop.Excel.XlPasteType.xlPasteFormats, Microsoft.Office.Interop.Excel.XlPasteSpecialOperation.xlPasteSpecialOperationNone)
                End If
            Next

            ' Setting this to 0 ends Excel's copy mode after the loop.
            ExcelApp.CutCopyMode = 0
            beiyong.Parent.Activate()
            ShowTip("完成！")
        End If
    End Sub


    Public Structure PY
        Dim TOPpoint, SL, LJSL As Integer
    End Structure


    Private Function duoquyujiashu(ByRef a As Microsoft.Office.Interop.Excel.Worksheet, ByRef b As Integer, ByRef c As Integer) As Object
        Dim dd, ee, aa As Integer
        Dim left, top As Integer
        left = b
        top = c
        Dim LL As Integer
        For dd = left To top
            ' Counts hidden rows from b to c inclusive; if b is greater than c the result is 0.
            If a.Rows(dd).hidden Then '如果这一行影藏了
                aa = aa + 1
            End If

        Next
        duoquyujiashu = aa
    End Function

    Private Function duoquyuliejiashu(ByRef a As Microsoft.Office.Interop.Excel.Worksheet, ByRef b As Integer, ByRef c As Integer) As Object
        Dim dd, ee, aa As Integer
        Dim left, top As Integer
        Dim LL As Integer
        Dim tod As New PY
        aa = 0
        left = b
        top = c

        For dd = left To top
            If a.Columns(dd).hidden Then '如果这一列影藏了
                aa = aa + 1
            End If

        Next
        duoquyuliejiashu = aa
    End Function

End Class
