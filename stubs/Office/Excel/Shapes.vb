' Stand-in for Excel's drawing layer and printing state: shapes (with picture bytes), chart objects used to export
' pictures, PageSetup and page breaks.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Core

Namespace Microsoft.Office.Interop.Excel

    Public Class Shape
        Friend Sheet As Worksheet
        Friend ImageBytes As Byte()
        Friend OwnerComment As Comment
        Friend HyperlinkValue As Hyperlink
        Private Shared NextId As Integer = 1

        Public Property Name As String
        Public ReadOnly Property Type As MsoShapeType
        Public Property AutoShapeType As MsoAutoShapeType = MsoAutoShapeType.msoShapeRectangle
        Public Property Left As Double
        Public Property Top As Double
        Public Property Width As Double
        Public Property Height As Double
        Public Property Visible As MsoTriState = MsoTriState.msoTrue
        Public Property Placement As XlPlacement = XlPlacement.xlMoveAndSize
        Public Property LockAspectRatio As MsoTriState = MsoTriState.msoTrue
        Public Property Rotation As Double
        Public Property AlternativeText As String = ""
        Public Property Title As String = ""
        Public Property OnAction As String = ""
        Public Property Locked As Boolean = True
        Public ReadOnly Property ID As Integer
        Public ReadOnly Property TextFrame As TextFrame
        Public ReadOnly Property TextFrame2 As TextFrame
        Public ReadOnly Property Fill As FillFormat = New FillFormat
        Public ReadOnly Property Line As LineFormat = New LineFormat
        Public ReadOnly Property Shadow As New Object

        ''' <summary>The hyperlink put on the shape with Hyperlinks.Add (Nothing when it has none).</summary>
        Public ReadOnly Property Hyperlink As Hyperlink
            Get
                Return HyperlinkValue
            End Get
        End Property

        Friend Sub New(sheet As Worksheet, type As MsoShapeType, name As String, left As Double, top As Double, width As Double, height As Double)
            Me.Sheet = sheet : Me.Type = type : Me.Name = name
            Me.Left = left : Me.Top = top : Me.Width = width : Me.Height = height
            ID = NextId : NextId += 1
            TextFrame = New TextFrame
            TextFrame2 = TextFrame
            Fill.Owner = Me
        End Sub

        Friend Function CloneOnto(target As Worksheet) As Shape
            Dim s As New Shape(target, Type, Name, Left, Top, Width, Height) With {.AutoShapeType = AutoShapeType, .Visible = Visible, .Placement = Placement, .ImageBytes = ImageBytes, .AlternativeText = AlternativeText}
            s.TextFrame.Characters().Text = TextFrame.Characters().Text
            Return s
        End Function

        Public ReadOnly Property Parent As Object
            Get
                Return Sheet
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Sheet.Application
            End Get
        End Property

        Public ReadOnly Property TopLeftCell As Range
            Get
                Return New Range(Sheet, New Rect(Sheet.RowAtPoint(Top), Sheet.ColumnAtPoint(Left), Sheet.RowAtPoint(Top), Sheet.ColumnAtPoint(Left)))
            End Get
        End Property

        Public ReadOnly Property BottomRightCell As Range
            Get
                Dim r = Sheet.RowAtPoint(Top + Height), c = Sheet.ColumnAtPoint(Left + Width)
                Return New Range(Sheet, New Rect(r, c, r, c))
            End Get
        End Property

        Public ReadOnly Property ZOrderPosition As Integer
            Get
                Return Sheet.ShapeList.IndexOf(Me) + 1
            End Get
        End Property

        Public ReadOnly Property HasChart As MsoTriState
            Get
                Return If(Type = MsoShapeType.msoChart, MsoTriState.msoTrue, MsoTriState.msoFalse)
            End Get
        End Property

        Public Sub Delete()
            If OwnerComment IsNot Nothing Then OwnerComment.Delete() : Return
            Sheet.ShapeList.Remove(Me)
            If Sheet.SelectedShape Is Me Then Sheet.SelectedShape = Nothing
        End Sub

        ''' <summary>
        ''' Replace is ignored, so the shape always becomes the only selected one. In Excel,
        ''' Replace:=False adds the shape to the current selection.
        ''' </summary>
        Public Sub [Select](Optional Replace As Object = Nothing)
            Sheet.Activate()
            Sheet.SelectedShape = Me
        End Sub

        ''' <summary>
        ''' This only records the shape for Chart.Paste, whereas Excel's Copy puts the shape on the
        ''' system clipboard.
        ''' </summary>
        Public Sub Copy()
            Sheet.Application.ClipboardShape = Me
        End Sub

        ''' <summary>
        ''' Appearance and Format are ignored, and only a picture shape with bytes reaches the
        ''' system clipboard. Excel renders any shape as a picture, drawn ones included.
        ''' </summary>
        Public Sub CopyPicture(Optional Appearance As Object = Nothing, Optional Format As Object = Nothing)
            Sheet.Application.ClipboardShape = Me
            If ImageBytes IsNot Nothing Then
                Try
                    Using ms As New MemoryStream(ImageBytes)
                        Clipboard.SetImage(Image.FromStream(ms))
                    End Using
                Catch
                    ' no clipboard on this display: ClipboardShape keeps the picture for Chart.Paste
                End Try
            End If
        End Sub

        Public Sub IncrementLeft(Increment As Single)
            Left += Increment
        End Sub

        Public Sub IncrementTop(Increment As Single)
            Top += Increment
        End Sub

        ''' <summary>
        ''' RelativeToOriginalSize and Scale are ignored, so the current width is always scaled with
        ''' the left edge kept. Excel can scale from the original size, or from the middle or the
        ''' bottom-right.
        ''' </summary>
        Public Sub ScaleWidth(Factor As Single, RelativeToOriginalSize As MsoTriState, Optional Scale As Object = Nothing)
            Width *= Factor
        End Sub

        Public Sub ScaleHeight(Factor As Single, RelativeToOriginalSize As MsoTriState, Optional Scale As Object = Nothing)
            Height *= Factor
        End Sub

        ''' <summary>
        ''' Only msoSendToBack is told apart, so msoBringForward and msoSendBackward also move the
        ''' shape to the front. Excel moves those two by one step.
        ''' </summary>
        Public Sub ZOrder(ZOrderCmd As MsoZOrderCmd)
            Sheet.ShapeList.Remove(Me)
            If ZOrderCmd = MsoZOrderCmd.msoSendToBack Then Sheet.ShapeList.Insert(0, Me) Else Sheet.ShapeList.Add(Me)
        End Sub

        ''' <summary>Stand-in extra: the picture's bytes as the file that was inserted (Nothing for drawn shapes).</summary>
        Public ReadOnly Property PictureData As Byte()
            Get
                Return ImageBytes
            End Get
        End Property
    End Class

    Public Class TextFrame
        Private TextValue As String = ""
        Public Property HorizontalAlignment As Object = XlHAlign.xlHAlignLeft
        Public Property VerticalAlignment As Object = XlVAlign.xlVAlignTop
        Public Property AutoSize As Object = False
        Public Property Orientation As Object = 1
        Friend ReadOnly Font As New ShapeFont
        ''' <summary>
        ''' Start and Length are ignored, so Characters always covers the whole text and setting its
        ''' Text replaces all of it. In Excel they pick a part of the text.
        ''' </summary>
        Public Function Characters(Optional Start As Object = Nothing, Optional Length As Object = Nothing) As ShapeCharacters
            Return New ShapeCharacters(Me)
        End Function
        Public ReadOnly Property TextRange As ShapeCharacters
            Get
                Return New ShapeCharacters(Me)
            End Get
        End Property
        Friend Property Value As String
            Get
                Return TextValue
            End Get
            Set(value As String)
                TextValue = value
            End Set
        End Property
    End Class

    Public Class ShapeCharacters
        Private ReadOnly Frame As TextFrame
        Friend Sub New(frame As TextFrame)
            Me.Frame = frame
        End Sub
        Public Property Text As String
            Get
                Return Frame.Value
            End Get
            Set(value As String)
                Frame.Value = value
            End Set
        End Property
        Public ReadOnly Property Font As ShapeFont
            Get
                Return Frame.Font
            End Get
        End Property
    End Class

    Public Class ShapeFont
        Public Property Name As Object = "宋体"
        Public Property Size As Object = 11.0
        Public Property Bold As Object = False
        Public Property Italic As Object = False
        Public Property Color As Object = 0
        Public Property ColorIndex As Object = 1
        Public ReadOnly Property Fill As New FillFormat
    End Class

    Public Class ColorFormat
        Public Property RGB As Integer
        Public Property SchemeColor As Integer
        Public Property ObjectThemeColor As Integer
        Public Property TintAndShade As Single
    End Class

    Public Class FillFormat
        Friend Owner As Shape
        Public Property Visible As MsoTriState = MsoTriState.msoTrue
        Public Property Transparency As Single
        Public ReadOnly Property ForeColor As New ColorFormat
        Public ReadOnly Property BackColor As New ColorFormat
        Friend PictureFile As String
        Public Sub UserPicture(PictureFile As String)
            Me.PictureFile = PictureFile
            If Owner IsNot Nothing Then Owner.ImageBytes = File.ReadAllBytes(PictureFile)
        End Sub
        Public Sub Solid()
            Visible = MsoTriState.msoTrue
        End Sub
    End Class

    Public Class LineFormat
        Public Property Visible As MsoTriState = MsoTriState.msoTrue
        Public Property Weight As Single = 0.75
        Public Property DashStyle As Object = 1
        Public ReadOnly Property ForeColor As New ColorFormat
    End Class

    Public Class Shapes
        Implements IEnumerable
        Private ReadOnly Sheet As Worksheet
        Private ReadOnly OnlyType As MsoShapeType?

        Friend Sub New(sheet As Worksheet, Optional onlyType As MsoShapeType? = Nothing)
            Me.Sheet = sheet : Me.OnlyType = onlyType
        End Sub

        Private ReadOnly Property List As List(Of Shape)
            Get
                If OnlyType.HasValue Then Return Sheet.ShapeList.Where(Function(s) s.Type = OnlyType.Value).ToList()
                Return Sheet.ShapeList.ToList()
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Shape
            Get
                If TypeOf Index Is String Then
                    Dim s = List.FirstOrDefault(Function(x) x.Name = CStr(Index))
                    If s Is Nothing Then Throw New COMException("No shape is named " & CStr(Index) & ".")
                    Return s
                End If
                Return List(CInt(Index) - 1)
            End Get
        End Property

        Public Function Range(Index As Object) As ShapeRange
            If TypeOf Index Is Array Then Return New ShapeRange(DirectCast(Index, Array).Cast(Of Object)().Select(Function(i) Item(i)).ToList())
            Return New ShapeRange(New List(Of Shape) From {Item(Index)})
        End Function

        ''' <summary>
        ''' Only the first shape is recorded as selected, whereas Excel selects every shape on the
        ''' sheet.
        ''' </summary>
        Public Function SelectAll() As Object
            If Sheet.ShapeList.Count > 0 Then Sheet.SelectedShape = Sheet.ShapeList(0)
            Return True
        End Function

        Private Function AddShapeOf(type As MsoShapeType, prefix As String, left As Double, top As Double, width As Double, height As Double) As Shape
            ' Names count from the current shape count, so they can repeat. With Picture 1 and
            ' Picture 2, deleting the first and adding one gives a second Picture 2, which Item by
            ' name never returns. Excel keeps counting up instead.
            Dim s As New Shape(Sheet, type, prefix & " " & (Sheet.ShapeList.Count + 1), left, top, width, height)
            Sheet.ShapeList.Add(s)
            Return s
        End Function

        ''' <summary>
        ''' LinkToFile and SaveWithDocument are ignored, so the file's bytes are always copied in
        ''' and no link is kept.
        ''' </summary>
        Public Function AddPicture(Filename As String, LinkToFile As MsoTriState, SaveWithDocument As MsoTriState, Left As Single, Top As Single, Width As Single, Height As Single) As Shape
            If Not File.Exists(Filename) Then Throw New COMException("The picture file could not be found: " & Filename)
            Dim bytes = File.ReadAllBytes(Filename)
            Dim w As Double = Width, h As Double = Height
            If w < 0 OrElse h < 0 Then
                Using ms As New MemoryStream(bytes), img = Image.FromStream(ms)
                    If w < 0 Then w = img.Width * 0.75
                    If h < 0 Then h = img.Height * 0.75
                End Using
            End If
            Dim s = AddShapeOf(MsoShapeType.msoPicture, "Picture", Left, Top, w, h)
            s.ImageBytes = bytes
            Return s
        End Function

        Friend Function AddPictureBytes(bytes As Byte(), left As Double, top As Double, width As Double, height As Double) As Shape
            Dim s = AddShapeOf(MsoShapeType.msoPicture, "Picture", left, top, width, height)
            s.ImageBytes = bytes
            Return s
        End Function

        Public Function AddShape(Type As MsoAutoShapeType, Left As Single, Top As Single, Width As Single, Height As Single) As Shape
            Dim s = AddShapeOf(MsoShapeType.msoAutoShape, "AutoShape", Left, Top, Width, Height)
            s.AutoShapeType = Type
            Return s
        End Function

        Public Function AddTextbox(Orientation As MsoTextOrientation, Left As Single, Top As Single, Width As Single, Height As Single) As Shape
            Return AddShapeOf(MsoShapeType.msoTextBox, "TextBox", Left, Top, Width, Height)
        End Function

        Public Function AddLabel(Orientation As MsoTextOrientation, Left As Single, Top As Single, Width As Single, Height As Single) As Shape
            Return AddShapeOf(MsoShapeType.msoTextBox, "Label", Left, Top, Width, Height)
        End Function

        ''' <summary>
        ''' PresetTextEffect, FontBold and FontItalic are ignored. The size is only estimated: "Hi"
        ''' at size 20 gives 40 by 30.
        ''' </summary>
        Public Function AddTextEffect(PresetTextEffect As MsoPresetTextEffect, Text As String, FontName As String, FontSize As Single, FontBold As MsoTriState, FontItalic As MsoTriState, Left As Single, Top As Single) As Shape
            Dim s = AddShapeOf(MsoShapeType.msoTextEffect, "WordArt", Left, Top, Text.Length * FontSize, FontSize * 1.5)
            s.TextFrame.Characters().Text = Text
            s.TextFrame.Characters().Font.Name = FontName
            s.TextFrame.Characters().Font.Size = FontSize
            Return s
        End Function

        ''' <summary>
        ''' Only the bounding box is kept, so a line from (100,50) to (20,10) is stored like one
        ''' from (20,10) to (100,50). Excel flips the shape to keep the line's direction.
        ''' </summary>
        Public Function AddLine(BeginX As Single, BeginY As Single, EndX As Single, EndY As Single) As Shape
            Return AddShapeOf(MsoShapeType.msoLine, "Line", Math.Min(BeginX, EndX), Math.Min(BeginY, EndY), Math.Abs(EndX - BeginX), Math.Abs(EndY - BeginY))
        End Function

        Public Function AddChart(Optional XlChartType As Object = Nothing, Optional Left As Object = Nothing, Optional Top As Object = Nothing, Optional Width As Object = Nothing, Optional Height As Object = Nothing) As Shape
            Return AddShapeOf(MsoShapeType.msoChart, "Chart", If(IsMissing(Left), 0, CDbl(Left)), If(IsMissing(Top), 0, CDbl(Top)), If(IsMissing(Width), 360, CDbl(Width)), If(IsMissing(Height), 216, CDbl(Height)))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function

        ' Worksheet.Pictures() members
        Public Function Insert(Filename As String) As Shape
            Dim sel = TryCast(Sheet.Application.Selection, Range)
            Dim l = If(sel Is Nothing, 0.0, CDbl(sel.Left)), t = If(sel Is Nothing, 0.0, CDbl(sel.Top))
            Return AddPicture(Filename, MsoTriState.msoFalse, MsoTriState.msoTrue, CSng(l), CSng(t), -1, -1)
        End Function

        Public Function Delete() As Object
            For Each s In List
                s.Delete()
            Next
            Return True
        End Function
    End Class

    Public Class ShapeRange
        Implements IEnumerable
        Private ReadOnly List As List(Of Shape)
        Friend Sub New(list As List(Of Shape))
            Me.List = list
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As Shape
            Get
                Return List(CInt(Index) - 1)
            End Get
        End Property
        Public Sub Delete()
            For Each s In List
                s.Delete()
            Next
        End Sub
        ''' <summary>
        ''' Only the first shape is selected, whereas Excel selects every shape in the range.
        ''' </summary>
        Public Sub [Select](Optional Replace As Object = Nothing)
            If List.Count > 0 Then List(0).Select()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class ChartObjects
        Implements IEnumerable
        Private ReadOnly Sheet As Worksheet
        Friend Sub New(sheet As Worksheet)
            Me.Sheet = sheet
        End Sub
        Private ReadOnly Property List As List(Of ChartObject)
            Get
                Return Sheet.ShapeList.Where(Function(s) s.Type = MsoShapeType.msoChart).Select(Function(s) New ChartObject(s)).ToList()
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As ChartObject
            Get
                ' An unknown name throws InvalidOperationException from First here, not the
                ' COMException Excel raises.
                If TypeOf Index Is String Then Return List.First(Function(c) c.Name = CStr(Index))
                Return List(CInt(Index) - 1)
            End Get
        End Property
        Public Function Add(Left As Double, Top As Double, Width As Double, Height As Double) As ChartObject
            Return New ChartObject(New Shapes(Sheet).AddChart(Nothing, Left, Top, Width, Height))
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class ChartObject
        Friend ReadOnly Shape As Shape
        Friend Sub New(shape As Shape)
            Me.Shape = shape
        End Sub
        Public ReadOnly Property Name As String
            Get
                Return Shape.Name
            End Get
        End Property
        Public ReadOnly Property Chart As Chart
            Get
                Return New Chart(Shape)
            End Get
        End Property
        Public Property Width As Double
            Get
                Return Shape.Width
            End Get
            Set(value As Double)
                Shape.Width = value
            End Set
        End Property
        Public Property Height As Double
            Get
                Return Shape.Height
            End Get
            Set(value As Double)
                Shape.Height = value
            End Set
        End Property
        Public Function Activate() As Object
            Return True
        End Function
        Public Function Delete() As Object
            Shape.Delete()
            Return True
        End Function
    End Class

    ''' <summary>A chart holds only what is pasted into it (a picture), which Export writes to a file.</summary>
    Public Class Chart
        Private ReadOnly Shape As Shape
        Friend Sub New(shape As Shape)
            Me.Shape = shape
        End Sub
        ''' <summary>
        ''' This pastes only the bytes of the picture last given to Copy or CopyPicture, never the
        ''' system clipboard, and Type is ignored.
        ''' </summary>
        Public Function Paste(Optional Type As Object = Nothing) As Object
            Dim src = Shape.Sheet.Application.ClipboardShape
            If src Is Nothing OrElse src.ImageBytes Is Nothing Then Throw New COMException("There is no picture to paste.")
            Shape.ImageBytes = src.ImageBytes
            Return True
        End Function
        ''' <summary>
        ''' Nothing is drawn here, and FilterName and Interactive are ignored. The pasted picture is
        ''' stretched at 0.75 points per pixel, so 360 by 216 points gives 480 by 288 pixels. Excel
        ''' renders the chart itself.
        ''' </summary>
        Public Function Export(Filename As String, Optional FilterName As Object = Nothing, Optional Interactive As Object = Nothing) As Boolean
            If Shape.ImageBytes Is Nothing Then Throw New COMException("The chart holds no picture to export.")
            Dim ext = Path.GetExtension(Filename).ToLowerInvariant()
            Using ms As New MemoryStream(Shape.ImageBytes), img = Image.FromStream(ms), bmp As New Bitmap(img, CInt(Math.Max(1, Shape.Width / 0.75)), CInt(Math.Max(1, Shape.Height / 0.75)))
                Dim fmt = Drawing.Imaging.ImageFormat.Png
                If ext = ".jpg" OrElse ext = ".jpeg" Then fmt = Drawing.Imaging.ImageFormat.Jpeg
                If ext = ".gif" Then fmt = Drawing.Imaging.ImageFormat.Gif
                If ext = ".bmp" Then fmt = Drawing.Imaging.ImageFormat.Bmp
                bmp.Save(Filename, fmt)
            End Using
            Return True
        End Function
        Public Property HasTitle As Boolean
        Public Property ChartType As Object
        Public ReadOnly Property ChartArea As New FillHolder
    End Class

    Public Class FillHolder
        Public ReadOnly Property Format As New FormatHolder
        Public ReadOnly Property Border As New LineFormat
        Public ReadOnly Property Fill As New FillFormat
    End Class

    Public Class FormatHolder
        Public ReadOnly Property Line As New LineFormat
        Public ReadOnly Property Fill As New FillFormat
    End Class

    Public Class PageSetup
        Private ReadOnly Sheet As Worksheet
        Friend Sub New(sheet As Worksheet)
            Me.Sheet = sheet
        End Sub
        Friend Sub CopyFrom(o As PageSetup)
            For Each p In GetType(PageSetup).GetProperties()
                If p.CanWrite AndAlso p.CanRead Then p.SetValue(Me, p.GetValue(o))
            Next
        End Sub
        Public Property Orientation As XlPageOrientation = XlPageOrientation.xlPortrait
        Public Property Zoom As Object = 100
        Public Property FitToPagesWide As Object = 1
        Public Property FitToPagesTall As Object = 1
        Public Property LeftMargin As Double = 0.7 * 72
        Public Property RightMargin As Double = 0.7 * 72
        Public Property TopMargin As Double = 0.75 * 72
        Public Property BottomMargin As Double = 0.75 * 72
        Public Property HeaderMargin As Double = 0.3 * 72
        Public Property FooterMargin As Double = 0.3 * 72
        Public Property CenterHorizontally As Boolean
        Public Property CenterVertically As Boolean
        Public Property PaperSize As XlPaperSize = XlPaperSize.xlPaperA4
        Public Property LeftHeader As String = ""
        Public Property CenterHeader As String = ""
        Public Property RightHeader As String = ""
        Public Property LeftFooter As String = ""
        Public Property CenterFooter As String = ""
        Public Property RightFooter As String = ""
        Public Property PrintArea As String = ""
        Public Property PrintTitleRows As String = ""
        Public Property PrintTitleColumns As String = ""
        Public Property PrintGridlines As Boolean
        Public Property PrintHeadings As Boolean
        Public Property PrintComments As XlPrintLocation = XlPrintLocation.xlPrintNoComments
        Public Property BlackAndWhite As Boolean
        Public Property Draft As Boolean
        Public Property Order As XlOrder = XlOrder.xlDownThenOver
        Public Property FirstPageNumber As Object = -4105
        Public Property PrintQuality As Object = 600
        Public Property ScaleWithDocHeaderFooter As Boolean = True
        Public Property AlignMarginsHeaderFooter As Boolean = True
        Public Property DifferentFirstPageHeaderFooter As Boolean
        Public Property OddAndEvenPagesHeaderFooter As Boolean
        Public Property PrintErrors As Object = 0
    End Class

    Public Class PageBreak
        Friend Owner As List(Of PageBreak)
        Friend Position As Integer
        Friend Sheet As Worksheet
        Friend Horizontal As Boolean
        Public Property Type As XlPageBreak = XlPageBreak.xlPageBreakManual
        Public ReadOnly Property Location As Range
            Get
                Return If(Horizontal, New Range(Sheet, New Rect(Position, 1, Position, 1)), New Range(Sheet, New Rect(1, Position, 1, Position)))
            End Get
        End Property
        Public Sub Delete()
            Owner.Remove(Me)
        End Sub
    End Class

    Public MustInherit Class PageBreaks
        Implements IEnumerable
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly List As New List(Of PageBreak)
        Private ReadOnly Horizontal As Boolean
        Friend Sub New(sheet As Worksheet, horizontal As Boolean)
            Me.Sheet = sheet : Me.Horizontal = horizontal
        End Sub
        ''' <summary>
        ''' Only breaks made through Add are counted, whereas Excel's collections also hold its
        ''' automatic breaks.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As PageBreak
            Get
                Return List.OrderBy(Function(b) b.Position).ElementAt(Index - 1)
            End Get
        End Property
        Public Function Add(Before As Object) As PageBreak
            Dim r = DirectCast(Before, Range)
            Dim pos = If(Horizontal, r.Row, r.Column)
            Dim existing = List.FirstOrDefault(Function(b) b.Position = pos)
            If existing IsNot Nothing Then Return existing
            Dim pb As New PageBreak With {.Owner = List, .Position = pos, .Sheet = Sheet, .Horizontal = Horizontal}
            List.Add(pb)
            Return pb
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.OrderBy(Function(b) b.Position).ToList().GetEnumerator()
        End Function
    End Class

    Public Class HPageBreaks
        Inherits PageBreaks
        Friend Sub New(sheet As Worksheet)
            MyBase.New(sheet, True)
        End Sub
    End Class

    Public Class VPageBreaks
        Inherits PageBreaks
        Friend Sub New(sheet As Worksheet)
            MyBase.New(sheet, False)
        End Sub
    End Class
End Namespace
