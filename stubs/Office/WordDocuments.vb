' Stand-in for Word, the members the batch page job calls: the documents collection, opening a .docx into the
' in-memory document and saving one as a real .docx through NPOI's XWPF (paragraphs as text, page breaks kept; the
' characters' formatting is not written), its pages (the stand-in lays out no text, so a page ends only at a page
' break, ChrW(12)), GoTo a page, Range(Start, End) and FormattedText.
Imports System.IO
Imports NPOI.XWPF.UserModel
Imports NPOI.OpenXmlFormats.Wordprocessing

Namespace Microsoft.Office.Interop.Word

    Public Enum WdStatistic
        wdStatisticPages = 2
    End Enum

    Public Enum WdGoToItem
        wdGoToPage = 1
    End Enum

    Public Enum WdGoToDirection
        wdGoToAbsolute = 1
    End Enum

    Partial Public Class _Application
        Public ReadOnly Property Documents As New Documents

        Public Sub Quit(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing, Optional RouteDocument As Object = Nothing)
            Documents.List.Clear()
        End Sub
    End Class

    Public Class Documents
        Implements IEnumerable
        Friend ReadOnly List As New List(Of Document)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function Add(Optional Template As Object = Nothing, Optional NewTemplate As Object = Nothing, Optional DocumentType As Object = Nothing, Optional Visible As Object = Nothing) As Document
            Dim doc As New Document With {.Owner = Me}
            List.Add(doc)
            Return doc
        End Function

        ''' <summary>Reads a .docx: each paragraph's text and a paragraph mark (vbCr); a page break as ChrW(12), another break as ChrW(11).</summary>
        Public Function Open(FileName As Object, Optional ConfirmConversions As Object = Nothing, Optional [ReadOnly] As Object = Nothing, Optional AddToRecentFiles As Object = Nothing, Optional PasswordDocument As Object = Nothing, Optional PasswordTemplate As Object = Nothing, Optional Revert As Object = Nothing, Optional WritePasswordDocument As Object = Nothing, Optional WritePasswordTemplate As Object = Nothing, Optional Format As Object = Nothing, Optional Encoding As Object = Nothing, Optional Visible As Object = Nothing) As Document
            Dim doc = Add()
            doc.FullName = Path.GetFullPath(CStr(FileName))
            Dim text As New System.Text.StringBuilder
            Using s = File.OpenRead(doc.FullName), x As New XWPFDocument(s)
                For Each p In x.Paragraphs
                    For Each r In p.Runs
                        For Each item In r.GetCTR().Items
                            If TypeOf item Is CT_Text Then text.Append(DirectCast(item, CT_Text).Value)
                            If TypeOf item Is CT_Br Then
                                Dim br = DirectCast(item, CT_Br)
                                text.Append(If(br.typeSpecified AndAlso br.type = ST_BrType.page, ChrW(12), ChrW(11)))
                            End If
                        Next
                    Next
                    text.Append(vbCr)
                Next
            End Using
            doc.Replace(0, 0, text.ToString(), New CharFormat)
            Return doc
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function
    End Class

    Partial Public Class Document
        Friend Owner As Documents
        Public Property FullName As String = ""

        Public ReadOnly Property Name As String
            Get
                Return Path.GetFileName(FullName)
            End Get
        End Property

        Public Function ComputeStatistics(Statistic As WdStatistic, Optional IncludeFootnotesAndEndnotes As Object = Nothing) As Integer
            Return 1 + Chars.ToString().Count(Function(c) c = ChrW(12))
        End Function

        ''' <summary>The empty span at the start of page Count (just after the page break that ends the page before).</summary>
        Public Function [GoTo](Optional What As Object = Nothing, Optional Which As Object = Nothing, Optional Count As Object = Nothing, Optional Name As Object = Nothing) As Range
            Dim position = 0
            For i = 2 To Math.Min(CInt(Count), ComputeStatistics(WdStatistic.wdStatisticPages))
                position = Chars.ToString().IndexOf(ChrW(12), position) + 1
            Next
            Return New Range(Me, position, position)
        End Function

        Public Function Range(Optional Start As Object = Nothing, Optional [End] As Object = Nothing) As Range
            Return New Range(Me, If(Start Is Nothing, 0, CInt(Start)), If([End] Is Nothing, Chars.Length, CInt([End])))
        End Function

        ''' <summary>Writes the document as a .docx: a paragraph for each paragraph mark, a page break for each ChrW(12).</summary>
        Public Sub SaveAs2(Optional FileName As Object = Nothing, Optional FileFormat As Object = Nothing, Optional LockComments As Object = Nothing, Optional Password As Object = Nothing, Optional AddToRecentFiles As Object = Nothing, Optional WritePassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing, Optional EmbedTrueTypeFonts As Object = Nothing, Optional SaveNativePictureFormat As Object = Nothing, Optional SaveFormsData As Object = Nothing, Optional SaveAsAOCELetter As Object = Nothing, Optional Encoding As Object = Nothing, Optional InsertLineBreaks As Object = Nothing, Optional AllowSubstitutions As Object = Nothing, Optional LineEnding As Object = Nothing, Optional AddBiDiMarks As Object = Nothing, Optional CompatibilityMode As Object = Nothing)
            FullName = Path.GetFullPath(CStr(FileName))
            Dim text = Chars.ToString().Replace(PictureChar, "")
            If text.EndsWith(vbCr) Then text = text.Substring(0, text.Length - 1)
            Using x As New XWPFDocument()
                For Each para In text.Split(ChrW(13))
                    Dim p = x.CreateParagraph()
                    Dim pages = para.Split(ChrW(12))
                    For i = 0 To pages.Length - 1
                        Dim r = p.CreateRun()
                        r.SetText(pages(i).Replace(ChrW(11), vbLf))
                        If i < pages.Length - 1 Then r.AddBreak(BreakType.PAGE)
                    Next
                Next
                Using s = File.Create(FullName)
                    x.Write(s)
                End Using
            End Using
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing, Optional RouteDocument As Object = Nothing)
            If Owner IsNot Nothing Then Owner.List.Remove(Me)
        End Sub
    End Class

    Partial Public Class Range
        ''' <summary>The span with its characters' formatting; setting it puts those characters and formats in place of this span.</summary>
        Public Property FormattedText As Range
            Get
                Return New Range(Doc, Start, [End])
            End Get
            Set(value As Range)
                Dim formats = Enumerable.Range(value.Start, value.End - value.Start).Select(Function(i) value.Doc.Formats(i).Copy()).ToList()
                Text = value.Text
                For i = 0 To formats.Count - 1
                    Doc.Formats(Start + i) = formats(i)
                Next
            End Set
        End Property
    End Class
End Namespace
