' A form that turns the text in txmTextBox1 into a barcode or QR code using the ZXing library, and
' reads a code from the picture shown in PicSB back into that text box. Both directions go through
' PicSB.Image: Button12 writes the encoded bitmap there, and 识别二维码条码 decodes whatever image is
' currently there. GetThumbnail is a separate helper that fits a bitmap into a fixed-size canvas.
Imports ZXing
Imports ZXing.Common
Imports System.Text
Partial Public Class QRTXM
    Inherits System.Windows.Forms.Form

    Friend WithEvents txmButton5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txmComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txmComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txmComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents txmRadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents txmTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents JJ As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txmCheckBox1 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Takes height before width. It keeps the aspect ratio and only ever shrinks. For example, a
    ''' 400x200 source with a 100x100 target becomes 100x50, drawn at offset (0,25).
    ''' </summary>
    Public Function GetThumbnail(ByVal b As Bitmap, ByVal destHeight As Integer, ByVal destWidth As Integer) As Bitmap
        Dim imgSource As System.Drawing.Image = b
        Dim thumb As New Bitmap(destWidth, destHeight)
        Dim g As Graphics = Graphics.FromImage(thumb)

        Dim myEncoderParameters As New System.Drawing.Imaging.EncoderParameters
        Dim compressionParameters(1) As Long
        compressionParameters(0) = 100
        Dim myEncoderParameter As System.Drawing.Imaging.EncoderParameter = New System.Drawing.Imaging.EncoderParameter(Imaging.Encoder.Quality, compressionParameters)
        myEncoderParameters.Param(0) = myEncoderParameter
        Dim Width As Integer
        Dim Height As Integer
        Dim sWidth As Integer = imgSource.Width
        Dim sHeight As Integer = imgSource.Height
        ' Scaling happens only if either side exceeds the target. A smaller image keeps its own
        ' size and is just centered.
        If (sHeight > destHeight) Or (sWidth > destWidth) Then
            ' Cross-multiplying compares the two aspect ratios without dividing. A source that is
            ' wider than the target's shape is limited by the width.
            If (sWidth * destHeight) > (sHeight * destWidth) Then
                Width = destWidth
                Height = CInt((destWidth * sHeight) / sWidth)
            Else
                Height = destHeight
                Width = CInt((sWidth * destHeight) / sHeight)
            End If

        Else
            Width = sWidth
            Height = sHeight
        End If
        g.Clear(Color.Empty) '清空画布并以透明背景色填充  
        g.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
        g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        ' The offsets center the image. CInt rounds half to even, so an odd leftover margin can
        ' shift the image by one pixel.
        g.DrawImage(imgSource, New Rectangle(CInt((destWidth - Width) / 2), CInt((destHeight - Height) / 2), Width, Height), 0, 0, imgSource.Width, imgSource.Height, GraphicsUnit.Pixel)
        g.Dispose()
        ' imgSource is the caller's bitmap b, so b is disposed here. The caller must not use it
        ' after this call.
        imgSource.Dispose()
        Return thumb
    End Function

    ''' <summary>Makes the text into the code picked in txmComboBox1 (width and height from txmComboBox2/3), shown in PicSB.</summary>
    Private Sub Button12_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button12.Click
        Try
            ' Enum.Parse needs the combo text to match a BarcodeFormat name exactly, and CInt
            ' needs numeric sizes. Either failure, or text that the chosen format cannot encode,
            ' ends up in HandleError.
            Dim 写码器 As New BarcodeWriter With {.Format = CType([Enum].Parse(GetType(BarcodeFormat), txmComboBox1.Text), BarcodeFormat),
                .Options = New EncodingOptions With {.Width = CInt(txmComboBox2.Text), .Height = CInt(txmComboBox3.Text)}}
            写码器.Options.Hints(EncodeHintType.CHARACTER_SET) = "UTF-8"
            PicSB.Image = 写码器.Write(txmTextBox1.Text)
        Catch ex As Exception
            HandleError()
        End Try
    End Sub

    ''' <summary>Reads a code from the screen: a click in the capture window puts the screen in PicSB and reads it.</summary>
    Private Sub txmCheckBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txmCheckBox1.Click
        工程计算.WSJT_Click(Me)
    End Sub

    ''' <summary>Reads the QR code or barcode in PicSB into txmTextBox1.</summary>
    Public Sub 识别二维码条码()
        ' AutoRotate and TryHarder trade speed for finding codes that are rotated or hard to read.
        Dim 读码器 As New BarcodeReader With {.AutoRotate = True}
        读码器.Options.TryHarder = True
        Dim 结果 As Result = 读码器.Decode(CType(PicSB.Image, Bitmap))
        ' Decode returns Nothing when no code is found, so the text box keeps its old contents.
        If 结果 IsNot Nothing Then txmTextBox1.Text = 结果.Text
    End Sub
End Class
