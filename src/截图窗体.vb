' Shows a background image under a cross cursor and passes it to one of two caller forms. Instance
' must register the caller before the form is used: a form whose type is named WSJT goes to f1,
' and any other goes to 图片二维码. On a left press, the image is copied into the WSJT form's picture
' box, or handed to the QR form, which runs its reading, is shown, and then this form closes.
' Dragging redraws a red rectangle on a copy of the image, and a left click closes with Cancel.
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class 截图窗体

    Private 图片二维码 As QRTXM = Nothing
    Dim f1 As WSJT = Nothing
    Private startPoint As Point

    Dim target As Object = False

    Private leftButtonIsPressed As Boolean = False

    Dim myImg As Bitmap
    Dim MyRect As Rectangle

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        '设计此窗口的目的是配合其他的窗体截取其他窗体的内容
        'Add any initialization after the InitializeComponent() call.

    End Sub

    '获取
    Public Function Instance(ByVal frm As System.Windows.Forms.Form)

        Instance = Nothing
        ' The match is by type name only; any other form is assigned to a QRTXM field, so it must
        ' convert to QRTXM.
        If frm.GetType.Name = "WSJT" Then
            f1 = frm
        Else
            图片二维码 = frm
        End If
    End Function
    Private Sub 截图窗体_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        图片二维码 = Nothing
    End Sub

    Private Sub 新快捷图片_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        '应用DOUBLE BUFFERED属性，用缓冲区功能减轻闪烁，
        Me.SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        Me.Cursor = Cursors.Cross
    End Sub

    Private Sub topform_mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            startPoint = e.Location
            leftButtonIsPressed = True
            If f1 IsNot Nothing Then
                Try
                    f1.PictureBox1.Image = Me.BackgroundImage
                    f1.PictureBox1.BackgroundImage = Me.BackgroundImage
                Catch : End Try
            End If
            If 图片二维码 IsNot Nothing Then
                If Me.BackgroundImage IsNot Nothing Then
                    图片二维码.PicSB.Image = Me.BackgroundImage
                    ' A failed reading is ignored, so the QR form is still shown with the image.
                    Try
                        图片二维码.识别二维码条码()
                    Catch : End Try
                    图片二维码.Show()
                    Me.Close()
                End If
            End If

        End If
    End Sub

    Private Sub topform_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        If e.Button = MouseButtons.Left Then
            leftButtonIsPressed = False
        End If
    End Sub

    Private Sub topform_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Any left click ends the form as Cancel, including a plain press and release.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
        leftButtonIsPressed = False
    End Sub

    Private Sub 鼠标移动事件(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            AddRectangle(e)
        End If
    End Sub

    Private Sub AddRectangle(ByVal e As MouseEventArgs)


        Dim p As Pen = New Pen(Color.Red)
        Me.DoubleBuffered = True

        Dim myImg As Bitmap
        ' Each move draws on a fresh clone, so only the latest rectangle shows and the background
        ' stays unmarked; the clone is disposed at the end.
        myImg = Me.BackgroundImage.Clone

        Dim g As Graphics = Graphics.FromImage(myImg)

        Dim MyRect As Rectangle
        Dim x, y, xx, yy As Integer

        ' Min and Max normalise a drag in any direction, e.g. a press at (100,50) and a move to
        ' (40,80) give the rectangle 40,50,59,29.
        x = Math.Min(startPoint.X, e.X)
        y = Math.Min(startPoint.Y, e.Y)
        xx = Math.Max(startPoint.X, e.X)
        yy = Math.Max(startPoint.Y, e.Y)

        If yy > Me.BackgroundImage.Height - 1 Then yy = Me.BackgroundImage.Height - 1
        If xx > Me.BackgroundImage.Width - 1 Then xx = Me.BackgroundImage.Width - 1

        ' The border thickens with width, e.g. 700 pixels wide gives 700/350 = 2.
        p.Width = Math.Max(1, Math.Abs(xx - x) / 350)
        MyRect = New Rectangle(x, y, Math.Max(0, Math.Abs(xx - x) - 1), Math.Max(0, Math.Abs(yy - y) - 1))

        g.DrawRectangle(p, MyRect)


        g.Dispose()
        p.Dispose()

        Dim myGraphics As Graphics = Me.CreateGraphics()
        myGraphics.DrawImage(myImg, startPoint)
        myGraphics.Dispose()
        myImg.Dispose()
    End Sub

End Class
