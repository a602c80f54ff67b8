''' <summary>The project's etched line: two one-pixel lines, across (Tf) or down (SX), in TopLineColor then FootLineColor.</summary>
Public Class Line
    Inherits Control

    ''' <summary>
    ''' Only Tf is tested when painting, so every other value draws the vertical pair.
    ''' </summary>
    Public Enum Type
        Tf
        SX
    End Enum

    Private lineTypeValue As Type = Type.Tf
    Private topColor As Color = Color.White
    Private footColor As Color = Color.Black

    Public Property LineType As Type
        Get
            Return lineTypeValue
        End Get
        Set(value As Type)
            ' Each setter invalidates so that OnPaint redraws the control with the new value.
            lineTypeValue = value : Invalidate()
        End Set
    End Property

    Public Property TopLineColor As Color
        Get
            Return topColor
        End Get
        Set(value As Color)
            topColor = value : Invalidate()
        End Set
    End Property

    Public Property FootLineColor As Color
        Get
            Return footColor
        End Get
        Set(value As Color)
            footColor = value : Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' Both pens are disposed when the Using block ends, so each paint creates new ones.
        Using top As New Pen(topColor), foot As New Pen(footColor)
            If lineTypeValue = Type.Tf Then
                e.Graphics.DrawLine(top, 0, 0, Width, 0)
                ' The foot line sits one pixel below the top line. With a Height of 1 it falls
                ' outside the control, and only the top line shows.
                e.Graphics.DrawLine(foot, 0, 1, Width, 1)
            Else
                e.Graphics.DrawLine(top, 0, 0, 0, Height)
                e.Graphics.DrawLine(foot, 1, 0, 1, Height)
            End If
        End Using
    End Sub
End Class
