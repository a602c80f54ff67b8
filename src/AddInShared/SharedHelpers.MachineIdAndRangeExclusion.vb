' Looks up numbered text from HiddenText.StringTable, writes a registry value under a key path
' that embeds ExcelMajorVersion, builds strings from WMI processor IDs and network adapter MAC
' addresses, and computes the cells of one range not covered by another. ExcelMajorVersion is
' shared state and must be set before WriteVersionedRegistryValue runs. ghfTxAnUGny is filled by
' R4GTeFSBA9P. SubtractRange does its Union and Intersect calls through ExcelApplication.
Imports EXCEL必备工具箱
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports System.Management
Namespace Global.AddInShared
Partial Module SharedHelpers

    Public ExcelMajorVersion As Integer
    Public ghfTxAnUGny As String

    ''' <summary>
    ''' Every key, separator and property name below comes from this lookup, so changing a number
    ''' changes behaviour silently.
    ''' </summary>
    Friend Function TableText(ByVal a As Integer) As Object
        Return HiddenText.StringTable.GetText(a)
    End Function

    Friend Function zIZuAyk147eUn4hkSa3M(ByVal a As Object) As Object
        Return CStr(a)
    End Function

    ''' <summary>
    ''' Does nothing while rRbTezmxtyI is True. Otherwise it sends F10 to Excel and executes command
    ''' bar control 3627.
    ''' </summary>
    Private Sub cIwT3zH7yTj()
        If rRbTezmxtyI Then
            Exit Sub
        End If
        ExcelApplication.SendKeys("{F10}")
        ExcelApplication.CommandBars.FindControl(, 3627).Execute()
    End Sub

    Private Sub WriteVersionedRegistryValue(ByVal text As String, ByVal number As Integer)
        ' ExcelMajorVersion sits between the two table texts, so each Excel major version writes
        ' to its own key. If the field is still unset, 0 is inserted there.
        SetRegistryValue(ComputerRegistry(My.Computer), CStr(TableText(78702)) & ExcelMajorVersion & CStr(TableText(283886)), text, number)
    End Sub

    Public Function eVRTexOOhp8() As String
        Try
            Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_processor")
            Dim processorIds As String = ""
            For Each processor As ManagementObject In searcher.Get
                ' Each processor adds a separator text followed by its trimmed ProcessorId. With
                ' two processors the string holds two separator-and-ID pairs.
                processorIds = processorIds & CStr(HiddenText.StringTable.GetText(14730)) & processor("ProcessorId").ToString().Trim()
            Next processor
            ' The combined IDs are passed through WaN3SHkUXVF2gKltuQ3n, and then every occurrence
            ' of table text 2506 is removed. SubtractRange uses the same text between row numbers.
            Return CStr(Replace(CStr(WaN3SHkUXVF2gKltuQ3n(processorIds)), CStr(TableText(2506)), ""))
        Catch ex As Exception
            eVRTexOOhp8 = ""
            Return eVRTexOOhp8
        End Try
    End Function

    Private Function EcfTeCrOwa7() As String
        Try
            Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration")
            Dim macAddress As String = ""
            Dim adapter As ManagementObject
            For Each adapter In searcher.Get
                ' Each adapter overwrites the previous value, so only the last adapter enumerated
                ' counts. An adapter without a MacAddress value makes ToString fail, and the Catch
                ' then returns an empty string.
                macAddress = CStr(zIZuAyk147eUn4hkSa3M(adapter("MacAddress").ToString()))
            Next
            EcfTeCrOwa7 = macAddress
        Catch
            EcfTeCrOwa7 = ""
        End Try
    End Function

    ''' <summary>
    ''' Builds the complement of each exclude area, intersects those complements, and then
    ''' intersects the result with sourceRange. Returns Nothing when nothing remains, when the two
    ''' ranges belong to different Application objects, or when their addresses match.
    ''' </summary>
    Public Function SubtractRange(ByVal sourceRange As Excel.Range, ByVal excludeRange As Excel.Range) As Excel.Range
        Dim result As Excel.Range
        Dim sheet As Excel.Worksheet
        Dim outside As Excel.Range
        Dim above As Excel.Range
        Dim below As Excel.Range
        Dim leftColumns As Excel.Range
        Dim rightColumns As Excel.Range
        Dim remaining As Excel.Range
        Dim col As Integer
        Dim areaIndex As Integer
        Dim rowCount As Integer
        Dim columnCount As Integer
        Dim app As Excel.Application
        Dim areaCount As Integer
        result = Nothing
        If excludeRange Is Nothing Then
            Return sourceRange
        End If
        If sourceRange.Parent.Application <> excludeRange.Parent.Application Then
            Return result
        End If
        If sourceRange.Address = excludeRange.Address Then
            Return result
        End If
        ' The sheet comes from excludeRange, so all row and column references are built on that
        ' sheet.
        sheet = CType(excludeRange.Parent, Excel.Worksheet)
        remaining = Nothing
        app = ExcelApplication
        If excludeRange Is Nothing Then
            If sourceRange Is Nothing Then
                Return Nothing
            End If
            Return sourceRange
        End If
        rowCount = sheet.Cells.Rows.Count
        columnCount = sheet.Cells.Columns.Count
        areaCount = excludeRange.Areas.Count
        For areaIndex = 1 To areaCount
            Dim row As Integer
            ' lastRow is the row count plus the start index read from the area's first cell, minus
            ' 1. A start of 2 with 2 rows gives 3.
            Dim lastRow As Integer = CInt(excludeRange.Areas(areaIndex).Rows.Count + CallByName(excludeRange.Areas(areaIndex).Cells(1), CStr(TableText(708)), CallType.Get) - 1)
            Dim lastColumn As Integer = CInt(excludeRange.Areas(areaIndex).Columns.Count + CallByName(excludeRange.Areas(areaIndex).Cells(1), CStr(TableText(2474)), CallType.Get) - 1)
            outside = Nothing
            above = Nothing
            below = Nothing
            leftColumns = Nothing
            rightColumns = Nothing
            row = CInt(CallByName(excludeRange.Areas(areaIndex).Cells(1), CStr(TableText(708)), CallType.Get))
            If row > 1 Then
                above = CType(sheet.Rows(CStr(TableText(86848)) & (row - 1)), Excel.Range)
            End If
            row = lastRow
            If row < rowCount Then
                below = CType(sheet.Rows((row + 1) & CStr(TableText(2506)) & rowCount), Excel.Range)
            End If
            col = CInt(CallByName(excludeRange.Areas(areaIndex).Cells(1), CStr(HiddenText.StringTable.GetText(2474)), CallType.Get))
            If col > 1 Then
                leftColumns = sheet.Range(sheet.Cells(1, 1), sheet.Cells(1, col - 1)).EntireColumn
            End If
            col = lastColumn
            If col < columnCount Then
                rightColumns = sheet.Range(sheet.Cells(1, col + 1), sheet.Cells(1, columnCount)).EntireColumn
            End If
            ' The outside parts are the rows above and below the area plus the columns to its left
            ' and right. A cell outside the area must lie in at least one of these parts.
            If Not above Is Nothing Then
                outside = above
            End If
            If Not below Is Nothing Then
                If outside Is Nothing Then
                    outside = below
                Else
                    outside = app.Union(outside, below)
                End If
            End If
            If Not leftColumns Is Nothing Then
                If outside Is Nothing Then
                    outside = leftColumns
                Else
                    outside = app.Union(outside, leftColumns)
                End If
            End If
            If Not rightColumns Is Nothing Then
                If outside Is Nothing Then
                    outside = rightColumns
                Else
                    outside = app.Union(outside, rightColumns)
                End If
            End If
            If Not outside Is Nothing Then
                If remaining Is Nothing Then
                    remaining = outside
                Else
                    ' Intersecting each area's outside keeps only the cells that lie outside every
                    ' area.
                    remaining = app.Intersect(remaining, outside)
                End If
            End If
        Next
        If Not remaining Is Nothing Then
            If Not sourceRange Is Nothing Then
                ' If some area fills the whole sheet, that area has no outside, so it does not
                ' narrow the remaining cells.
                result = app.Intersect(sourceRange, remaining)
            End If
        End If
        app = Nothing
        Return result
    End Function

    Public Sub R4GTeFSBA9P()
        ' A non-empty stored value is kept in ghfTxAnUGny and then written back as empty. An empty
        ' value exits without writing anything.
        ghfTxAnUGny = ReadSetting(CStr(TableText(255820)))
        If ghfTxAnUGny = "" Then
            Exit Sub
        End If
        WriteSetting(CStr(TableText(255820)), "")
    End Sub
End Module
End Namespace
