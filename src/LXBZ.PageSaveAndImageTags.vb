' Saves a downloaded web page as a local HTML file and rewrites image-related tags so they point
' at bare file names, recording each original link in TPDZ. DownloadWebPage reads the whole page
' through the shared WebClient, cuts a title and a body out between fixed markers, and writes them
' inside fixed header and footer text to file number 1. ReplaceImageLinks and FormatImageTags walk
' a copy of the text tag by tag, append each link to TPDZ, and swap the first matching occurrence
' of the tag in the result for a rebuilt one.
Imports System.IO
Imports System.Net

Partial Public Class LXBZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One WebClient serves every download, and myStream and myreader keep the last response and
    ''' reader between calls, so the old reader is closed before it is replaced.
    ''' </summary>
    Private client As New WebClient
    Private myStream As Stream
    Private myreader As StreamReader

    '#获取WEB文件内容
    Private Sub DownloadWebPage(ByVal webname As String, ByVal filename As String, ByVal dir As String, ByVal isc As Boolean)
        Dim titleStr As String
        Dim p, l As Integer
        Dim filecontent As String = ""
        Try

            '#取得WEB文件流
            myStream = client.OpenRead(webname)
            myreader?.Close()
            myreader = New StreamReader(myStream)
            ' Lines are joined with no separator, so the page's line breaks are dropped and the
            ' marker searches work on one long string.
            Do Until myreader.EndOfStream
                '#读取文件流的内容
                filecontent = filecontent & myreader.ReadLine
            Loop
            myreader.Close()

            p = InStr(filecontent, "〔文本01〕")
            l = InStr(filecontent, "〔文本02〕")
            ' InStr returns 0 when a marker is missing, so Mid fails before any file is opened
            ' and the Catch hands the error to the caller.
            titleStr = Mid(filecontent, p, l - p + Len("〔文本02〕"))
            titleStr = Replace(titleStr, "〔文本03〕", "")
            ' Drops the first 7 and last 8 characters: for a 20-character segment Mid takes 5
            ' characters from position 8. A segment under 15 characters gives a negative length
            ' and Mid throws.
            titleStr = Mid(titleStr, 8, Len(titleStr) - 7 - 8)

            p = InStr(filecontent, "〔文本04〕")
            l = InStr(filecontent, "〔文本05〕")
            ' The body keeps both its markers, because the length adds the end marker's length.
            filecontent = Mid(filecontent, p, l - p + Len("〔文本05〕"))

            If isc Then
                ' File number 1 is fixed, so FileOpen fails if that number is already open.
                FileOpen(1, dir & "\" & filename & ".htm", OpenMode.Output)
            Else
                ' Slashes become backslashes so Path.GetFileName returns the URL's last segment,
                ' e.g. a/page.htm gives page.htm.
                FileOpen(1, dir & "\" & Path.GetFileName(Replace(webname, "/", "\")), OpenMode.Output)
            End If
            PrintLine(1, "〔文本07〕")
            PrintLine(1, "〔文本08〕" & titleStr & "〔文本09〕")
            ' Print adds no newline, so the body runs into the next marker text until a PrintLine
            ' ends the line.
            Print(1, filecontent)
            PrintLine(1, "〔文本10〕")
            Print(1, "〔文本10〕")
            Print(1, "〔文本10〕")
            PrintLine(1, "〔文本10〕")
            If isc Then
                PrintLine(1, "〔文本11〕")
                Print(1, "〔文本12〕" & filename & "〔文本13〕" & webname & "〔文本14〕" & filename & "〔文本15〕")
                Print(1, "〔文本16〕")
            End If
            FileClose(1)
        Catch ex As Exception
            ' Rethrowing keeps the original stack trace, and Finally still closes the response
            ' stream.
            Throw
        Finally
            If myStream IsNot Nothing Then myStream.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Scans a shrinking copy for tag starts while editing a separate result string, so edits never
    ''' move the scan position.
    ''' </summary>
    Private Function ReplaceImageLinks(ByVal xstr As String) As String
        Dim restStr, resultStr, tagBegin, tagEnd, srcBegin, srcEnd, nameMark, tagStr, imgUrl, fileName, newTag As String
        Dim p As Integer
        restStr = xstr
        resultStr = xstr
        tagBegin = "〔文本17〕"
        tagEnd = "〔文本18〕"
        srcBegin = "〔文本19〕"
        srcEnd = "〔文本20〕"
        nameMark = "〔文本21〕"
        While InStr(restStr, tagBegin) > 0
            p = InStr(restStr, tagBegin)
            restStr = Strings.Right(restStr, Len(restStr) - p + 1)
            If InStr(restStr, tagEnd) > 0 Then
                tagStr = Strings.Left(restStr, InStr(restStr, tagEnd) + Len(tagEnd) - 1)
                ' The URL starts one character past the source-start marker's position and stops
                ' before the source-end marker.
                imgUrl = Mid(tagStr, InStr(tagStr, srcBegin) + 1, InStr(tagStr, srcEnd) - InStr(tagStr, srcBegin) - 1)
                ' TPDZ must already be an allocated array, since UBound on Nothing throws; each
                ' tag grows it by one.
                ReDim Preserve TPDZ(UBound(TPDZ) + 1)
                TPDZ(UBound(TPDZ)) = imgUrl
                ' Keeps the text after the last slash; with no slash InStrRev gives 0 and the
                ' whole URL stays, e.g. img/x.gif gives x.gif.
                fileName = Strings.Right(imgUrl, Len(imgUrl) - InStrRev(imgUrl, "/"))
                newTag = Strings.Left(tagStr, InStr(tagStr, nameMark) - 1 + Len(nameMark)) & "〔文本22〕" & fileName & "〔文本23〕" & tagEnd
                ' Matching is by content, so the first occurrence of the tag is rewritten and
                ' identical tags are handled one per pass.
                p = InStr(resultStr, tagStr)
                If p > 0 Then
                    resultStr = Strings.Left(resultStr, p - 1) & newTag & Strings.Right(resultStr, Len(resultStr) - p - Len(tagStr) + 1)
                End If
            End If
            ' Cutting off the start marker moves every pass forward, so the loop ends even when no
            ' end marker follows.
            restStr = Strings.Right(restStr, Len(restStr) - Len(tagBegin))
        End While
        Return resultStr
    End Function

    ''' <summary>
    ''' Same walk as ReplaceImageLinks, but a tag is rewritten only when its head holds three
    ''' markers, checked case-insensitively through UCase.
    ''' </summary>
    Private Function FormatImageTags(ByVal xstr As String, ByVal isdm As Boolean) As String
        Dim restStr, resultStr, lineEnd, markBegin, attrName, linkBegin, linkEnd, fileMark, headStr, titleStr, tagStr, linkStr, newTag, fileName As String
        Dim p As Integer
        restStr = xstr
        resultStr = xstr
        lineEnd = "〔文本24〕"
        markBegin = "〔文本25〕"
        attrName = "〔文本18〕"
        linkBegin = "〔文本26〕"
        linkEnd = "〔文本20〕"
        fileMark = "〔文本21〕"
        Do While InStr(restStr, markBegin) > 0
            p = InStr(restStr, markBegin)
            restStr = Strings.Right(restStr, Len(restStr) - p + 1)
            If InStr(restStr, "〔文本27〕") > 0 Then
                headStr = Strings.Left(restStr, InStr(restStr, "〔文本27〕") + Len("〔文本27〕") - 1)
                titleStr = headStr
                headStr = UCase(headStr)
                If InStr(headStr, attrName.ToUpper()) > 0 AndAlso InStr(headStr, "〔文本28〕".ToUpper()) > 0 AndAlso InStr(headStr, UCase("〔文本29〕")) > 0 Then
                    If InStr(headStr, UCase(linkEnd)) > 0 Then
                        tagStr = Strings.Left(restStr, InStr(restStr, attrName) + Len(attrName) - 1)
                        ' The title is the text after the attribute marker, cut at one marker with
                        ' another removed; an empty title falls back to a fixed default.
                        titleStr = Strings.Right(titleStr, Len(titleStr) - InStr(titleStr, attrName) - Len(attrName) + 1)
                        If InStr(titleStr, "〔文本30〕") > 0 Then
                            titleStr = Strings.Left(titleStr, InStr(titleStr, "〔文本30〕") - 1)
                            titleStr = Replace(titleStr, "〔文本31〕", "")
                        End If
                        If titleStr = "" Then titleStr = "〔文本32〕"
                        ' Unlike ReplaceImageLinks, this link keeps its start marker and ends just
                        ' before the end marker.
                        linkStr = Mid(tagStr, InStr(tagStr, linkBegin), InStr(tagStr, linkEnd) - InStr(tagStr, linkBegin))
                        ReDim Preserve TPDZ(UBound(TPDZ) + 1)
                        ' The stored link carries the title inside it, placed where a fixed text
                        ' was.
                        TPDZ(UBound(TPDZ)) = Replace(linkStr, "〔文本33〕", "〔文本26〕" & titleStr & "〔文本34〕")
                        fileName = Strings.Right(linkStr, Len(linkStr) - InStrRev(linkStr, "/"))
                        newTag = Strings.Left(tagStr, InStr(tagStr, fileMark) - 1 + Len(fileMark)) & "〔文本22〕" & fileName & lineEnd & "〔文本23〕" & attrName
                        newTag = newTag.Replace("〔文本33〕", "〔文本35〕")
                        newTag = Replace(newTag, "〔文本36〕", lineEnd & "〔文本36〕")
                        p = InStr(resultStr, tagStr)
                        If p > 0 Then
                            resultStr = Strings.Left(resultStr, p - 1) & newTag & Strings.Right(resultStr, Len(resultStr) - p - Len(tagStr) + 1)
                        End If
                    End If
                End If
            End If
            ' Cutting off the start marker keeps the loop moving forward.
            restStr = Strings.Right(restStr, Len(restStr) - Len(markBegin))
        Loop
        Return resultStr
    End Function
End Class
