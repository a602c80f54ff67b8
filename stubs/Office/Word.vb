' Stand-in for Word (Microsoft.Office.Interop.Word): only the members the add-in calls. Word starts with one blank
' document held in memory as plain text, each character with its own formatting; the selection is a span of that
' text; an inline picture stands in the text as one character (ChrW(1)) and is recorded with its file and size.
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Word

    Public Enum WdColor
        wdColorAutomatic = -16777216
        wdColorRed = 255
    End Enum

    Public Enum WdColorIndex
        wdAuto = 0
        wdRed = 6
    End Enum

    Public Enum WdUnits
        wdCharacter = 1
        wdLine = 5
        wdStory = 6
    End Enum

    Public Enum WdMovementType
        wdMove = 0
        wdExtend = 1
    End Enum

    Public Enum WdLineStyle
        wdLineStyleNone = 0
        wdLineStyleSingle = 1
    End Enum

    Public Class _Application
        ''' <summary>
        ''' The application always has this document from the start, even before anything is opened,
        ''' whereas Word's ActiveDocument raises an error when no document is open.
        ''' </summary>
        Public ReadOnly Property ActiveDocument As New Document
        Public ReadOnly Property Options As New Options

        Public ReadOnly Property Selection As Selection
            Get
                Return ActiveDocument.Selection
            End Get
        End Property

        Public Function CentimetersToPoints(Centimeters As Single) As Single
            Return Centimeters * 72 / 2.54F
        End Function

        ''' <summary>Brings Word to the front; the in-memory Word has no window.</summary>
        Public Sub Activate()
        End Sub
    End Class

    Public Class Application
        Inherits _Application
    End Class

    Public Class Options
        Public Property DefaultBorderLineStyle As WdLineStyle = WdLineStyle.wdLineStyleSingle
    End Class

    Friend Class CharFormat
        Public Color As WdColor = WdColor.wdColorAutomatic
        Public Highlight As WdColorIndex = WdColorIndex.wdAuto
        Public Border As WdLineStyle = WdLineStyle.wdLineStyleNone
        Public Scaling As Integer = 100

        Public Function Copy() As CharFormat
            Return DirectCast(MemberwiseClone(), CharFormat)
        End Function
    End Class

    Public Class Document
        Friend Const PictureChar As Char = ChrW(1)
        Friend ReadOnly Chars As New StringBuilder
        Friend ReadOnly Formats As New List(Of CharFormat)
        ''' <summary>The inline pictures in the order they stand in the text.</summary>
        Friend ReadOnly Pictures As New List(Of InlineShape)
        Friend ReadOnly Selection As Selection

        Public Sub New()
            Selection = New Selection(Me)
        End Sub

        Public ReadOnly Property Content As Range
            Get
                ' A new document here holds no characters at all, while Word's Content always ends
                ' with a final paragraph mark, so a blank Word document's text is one vbCr.
                Return New Range(Me, 0, Chars.Length)
            End Get
        End Property

        Public ReadOnly Property InlineShapes As InlineShapes
            Get
                Return Content.InlineShapes
            End Get
        End Property

        Public ReadOnly Property Sections As New Sections(Me)

        Friend Function PicturesBefore(position As Integer) As Integer
            Return Chars.ToString(0, position).Count(Function(c) c = PictureChar)
        End Function

        ''' <summary>Puts text in place of the characters from start to finish; the new characters take format.</summary>
        Friend Sub Replace(start As Integer, finish As Integer, text As String, format As CharFormat)
            Dim first = PicturesBefore(start)
            Pictures.RemoveRange(first, PicturesBefore(finish) - first)
            Chars.Remove(start, finish - start).Insert(start, text)
            Formats.RemoveRange(start, finish - start)
            Formats.InsertRange(start, Enumerable.Range(0, text.Length).Select(Function(i) format.Copy()))
        End Sub
    End Class

    ''' <summary>A section break stands in the text as ChrW(12), as in Word's.</summary>
    Public Class Sections
        Private ReadOnly Doc As Document

        Friend Sub New(doc As Document)
            Me.Doc = doc
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                ' Every ChrW(12) counts as a section break here, including the manual page breaks
                ' that Open reads in, whereas Word also uses ChrW(12) for page breaks that start
                ' no new section.
                Return 1 + Doc.Chars.ToString().Count(Function(c) c = ChrW(12))
            End Get
        End Property
    End Class

    Public Class Range
        Friend ReadOnly Doc As Document
        Public Property Start As Integer
        Public Property [End] As Integer
        ''' <summary>The formatting set on the empty span, which text typed there takes.</summary>
        Friend Pending As CharFormat

        Friend Sub New(doc As Document, start As Integer, finish As Integer)
            Me.Doc = doc
            Me.Start = start
            Me.End = finish
        End Sub

        Public Property Text As String
            Get
                Return Doc.Chars.ToString(Start, [End] - Start)
            End Get
            Set(value As String)
                Dim f = If(Pending, If(Start > 0, Doc.Formats(Start - 1), New CharFormat))
                Doc.Replace(Start, [End], If(value, ""), f)
                Pending = Nothing
                [End] = Start + If(value, "").Length
            End Set
        End Property

        Public ReadOnly Property Font As New Font(Me)

        Public Property HighlightColorIndex As WdColorIndex
            Get
                Return Format().Highlight
            End Get
            Set(value As WdColorIndex)
                Apply(Sub(f) f.Highlight = value)
            End Set
        End Property

        Public ReadOnly Property InlineShapes As New InlineShapes(Me)

        ''' <summary>The formatting that the span shows: its first character's, or what typing there would take.</summary>
        Friend Function Format() As CharFormat
            ' When the span's characters differ, this gives the first character's formatting,
            ' whereas Word reports an undefined value (wdUndefined) for mixed formatting.
            If Start < [End] Then Return Doc.Formats(Start)
            Return If(Pending, If(Start > 0, Doc.Formats(Start - 1), New CharFormat))
        End Function

        Friend Sub Apply(change As Action(Of CharFormat))
            If Start = [End] Then
                Pending = Format().Copy()
                change(Pending)
            End If
            For i = Start To [End] - 1
                change(Doc.Formats(i))
            Next
        End Sub
    End Class

    Public Class Selection
        Inherits Range

        Public ReadOnly Property Find As New Find(Me)

        Friend Sub New(doc As Document)
            MyBase.New(doc, 0, 0)
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Return New Range(Doc, Start, [End])
            End Get
        End Property

        ''' <summary>Moves right by characters; extending moves only the end, otherwise a first step collapses to the end.</summary>
        Public Function MoveRight(Optional Unit As Object = Nothing, Optional Count As Object = Nothing, Optional Extend As Object = Nothing) As Integer
            ' Unit is ignored, so the move is always by characters, and the count returned is the
            ' count asked for even when the move stops at the document's end; Word returns the
            ' number of units actually moved.
            Dim n = If(Count Is Nothing, 1, CInt(Count))
            If Extend IsNot Nothing AndAlso CInt(Extend) = WdMovementType.wdExtend Then
                [End] = Math.Min(Doc.Chars.Length, [End] + n)
            Else
                If Start < [End] Then n -= 1
                Start = Math.Min(Doc.Chars.Length, [End] + n)
                [End] = Start
            End If
            Pending = Nothing
            Return n
        End Function

        Public Function MoveLeft(Optional Unit As Object = Nothing, Optional Count As Object = Nothing, Optional Extend As Object = Nothing) As Integer
            Dim n = If(Count Is Nothing, 1, CInt(Count))
            If Extend IsNot Nothing AndAlso CInt(Extend) = WdMovementType.wdExtend Then
                Start = Math.Max(0, Start - n)
            Else
                If Start < [End] Then n -= 1
                [End] = Math.Max(0, Start - n)
                Start = [End]
            End If
            Pending = Nothing
            Return n
        End Function

        ''' <summary>To the start of the document (wdStory) or of the line (after the last paragraph mark).</summary>
        Public Function HomeKey(Optional Unit As Object = Nothing, Optional Extend As Object = Nothing) As Integer
            Dim target = 0
            If Unit IsNot Nothing AndAlso CInt(Unit) <> WdUnits.wdStory Then target = Doc.Chars.ToString(0, Start).LastIndexOf(vbCr) + 1
            Start = target
            If Extend Is Nothing OrElse CInt(Extend) <> WdMovementType.wdExtend Then [End] = target
            Pending = Nothing
            ' This always returns 0, whereas Word returns how many characters the selection or its
            ' active end moved.
            Return 0
        End Function
    End Class

    Public Class Font
        Private ReadOnly Owner As Range

        Friend Sub New(owner As Range)
            Me.Owner = owner
        End Sub

        Public Property Color As WdColor
            Get
                Return Owner.Format().Color
            End Get
            Set(value As WdColor)
                Owner.Apply(Sub(f) f.Color = value)
            End Set
        End Property

        Public Property Scaling As Integer
            Get
                Return Owner.Format().Scaling
            End Get
            Set(value As Integer)
                Owner.Apply(Sub(f) f.Scaling = value)
            End Set
        End Property

        ''' <summary>The character border (all sides are one border here).</summary>
        Public ReadOnly Property Borders(Index As Integer) As Border
            Get
                Return New Border(Owner)
            End Get
        End Property
    End Class

    Public Class Border
        Private ReadOnly Owner As Range

        Friend Sub New(owner As Range)
            Me.Owner = owner
        End Sub

        Public Property LineStyle As WdLineStyle
            Get
                Return Owner.Format().Border
            End Get
            Set(value As WdLineStyle)
                Owner.Apply(Sub(f) f.Border = value)
            End Set
        End Property
    End Class

    ''' <summary>Searches forward from the end of its selection; a hit becomes the selection.</summary>
    Public Class Find
        Private ReadOnly Owner As Range
        Public Property Text As String = ""
        Public Property MatchWildcards As Boolean
        Public Property MatchCase As Boolean

        Friend Sub New(owner As Range)
            Me.Owner = owner
        End Sub

        ''' <summary>Find has no formatting to look for here.</summary>
        Public Sub ClearFormatting()
        End Sub

        Public Function Execute() As Boolean
            Dim pattern = If(MatchWildcards, WildcardPattern(Text), Regex.Escape(Text))
            Dim options = If(MatchWildcards OrElse MatchCase, RegexOptions.None, RegexOptions.IgnoreCase)
            Dim m = New Regex(pattern, options).Match(Owner.Doc.Chars.ToString(), Owner.End)
            If Not m.Success OrElse m.Length = 0 Then Return False
            Owner.Start = m.Index
            Owner.End = m.Index + m.Length
            Owner.Pending = Nothing
            Return True
        End Function

        ''' <summary>Word's wildcards as a regular expression: ? * @ [ ] [! ] { } ( ) &lt; &gt; and \ escapes.</summary>
        Friend Shared Function WildcardPattern(p As String) As String
            Dim sb As New StringBuilder
            Dim i = 0
            While i < p.Length
                Select Case p(i)
                    Case "\"c
                        i += 1
                        If i < p.Length Then sb.Append(Regex.Escape(p(i)))
                    Case "?"c : sb.Append(".")
                    Case "*"c : sb.Append(".*?")
                    Case "@"c : sb.Append("+")
                    Case "<"c : sb.Append("\b(?=\w)")
                    Case ">"c : sb.Append("(?<=\w)\b")
                    Case "("c, ")"c : sb.Append(p(i))
                    Case "["c
                        Dim close = p.IndexOf("]"c, i + 1)
                        Dim inner = p.Substring(i + 1, close - i - 1).Replace("\", "\\").Replace("^", "\^")
                        sb.Append("[" & If(inner.StartsWith("!"), "^" & inner.Substring(1), inner) & "]")
                        i = close
                    Case "{"c
                        Dim close = p.IndexOf("}"c, i)
                        sb.Append(p.Substring(i, close - i + 1).Replace(";", ","))
                        i = close
                    Case Else : sb.Append(Regex.Escape(p(i)))
                End Select
                i += 1
            End While
            Return sb.ToString()
        End Function
    End Class

    Public Class InlineShapes
        Private ReadOnly Owner As Range

        Friend Sub New(owner As Range)
            Me.Owner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Owner.Doc.PicturesBefore(Owner.End) - Owner.Doc.PicturesBefore(Owner.Start)
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Integer) As InlineShape
            Get
                Return Owner.Doc.Pictures(Owner.Doc.PicturesBefore(Owner.Start) + Index - 1)
            End Get
        End Property

        ''' <summary>Puts the picture in place of the span, at its own size; the span ends up just after it.</summary>
        Public Function AddPicture(FileName As String, Optional LinkToFile As Object = Nothing, Optional SaveWithDocument As Object = Nothing, Optional Range As Object = Nothing) As InlineShape
            ' LinkToFile, SaveWithDocument and Range are ignored; the picture always goes in place
            ' of the owning span, whereas Word places it at the given Range when one is passed.
            Dim shape As New InlineShape(FileName)
            Owner.Text = Document.PictureChar
            Owner.Doc.Pictures.Insert(Owner.Doc.PicturesBefore(Owner.Start), shape)
            Owner.Start = Owner.End
            Return shape
        End Function
    End Class

    Public Class InlineShape
        ''' <summary>The picture's file, as the stand-in records it.</summary>
        Public ReadOnly Property FileName As String
        Public Property Height As Single
        Public Property LockAspectRatio As Microsoft.Office.Core.MsoTriState = Microsoft.Office.Core.MsoTriState.msoFalse
        Private WidthValue As Single

        Friend Sub New(fileName As String)
            Me.FileName = fileName
            Using img = Image.FromFile(fileName)
                WidthValue = img.Width * 72 / img.HorizontalResolution
                Height = img.Height * 72 / img.VerticalResolution
            End Using
        End Sub

        ''' <summary>In points; with the aspect ratio locked the height follows.</summary>
        Public Property Width As Single
            Get
                Return WidthValue
            End Get
            Set(value As Single)
                If LockAspectRatio <> Microsoft.Office.Core.MsoTriState.msoFalse AndAlso WidthValue > 0 Then Height = Height * value / WidthValue
                WidthValue = value
            End Set
        End Property
    End Class
End Namespace
