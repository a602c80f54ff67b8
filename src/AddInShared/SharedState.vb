' Holds module-wide state for an Excel add-in, plus the helpers that use it. Fields are set up the
' first time the module is touched: the host Application comes from the add-in globals and the
' major version number from its version string. The custom task pane is held WithEvents, so
' assigning it wires up two handlers. One mirrors the pane's visibility onto a ribbon toggle, and
' the other saves its dock position and size through the registry helpers. Range helpers turn a
' multi-area selection into a separated address list and back, others read cell comments and swap
' file extensions, and every key and separator comes from GetText.
Imports EXCEL必备工具箱
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Excel

Namespace Global.AddInShared
Partial Module SharedState
    Public ExcelApp As Microsoft.Office.Interop.Excel.Application = Globals.ThisAddIn.Application
    ''' <summary>
    ''' Val reads only the leading numeric part, so a version string of "16.0" gives 16, and a
    ''' string with no leading digits gives 0.
    ''' </summary>
    Public ExcelVersion As Integer = CInt(Val(ExcelApp.Version))

    Public WithEvents MenuCTCX As Microsoft.Office.Core.CommandBarButton
    ''' <summary>
    ''' Because this field is WithEvents, assigning a pane attaches the two handlers below, and
    ''' assigning another pane detaches them from the previous one.
    ''' </summary>
    Public WithEvents TaskPane As Microsoft.Office.Tools.CustomTaskPane

    Public OptionCode As Integer = 101
    Public Flag1 As Boolean = False
    Public Flag2 As Boolean = False
    Public Text1 As String = ""
    Public Flag3 As Boolean = False
    Public Flag4 As Boolean = False
    Public CurrentXzdyg As XZDYG
    Public Flag5 As Boolean = False

    Dim TaskPanes As Dictionary(Of Integer, Microsoft.Office.Tools.CustomTaskPane) = New Dictionary(Of Integer, Microsoft.Office.Tools.CustomTaskPane)

    Public CurrentZbts As ZBTS

    Public StateData As StateRecord
    Public Items() As ItemRecord

    Public PaneControl As MyTaskPane
    Public Text2 As String = ""
    ''' <summary>
    ''' While True, TaskPane_VisibleChanged returns at once, so a show or hide made by code touches
    ''' neither the ribbon toggle nor the registry.
    ''' </summary>
    Public PaneEventsSuspended As Boolean = False

    Public Text3 As String

    Public Text4 As String
    Public Text5 As String = GetText(430050)
    Public Value1 As Object
    Public TextList1() As String
    Public TextList2() As String
    Public Value2 As Object = False

    Private Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Private Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal hwndParent As Integer, ByVal hwndChildAfter As Integer, ByVal lpszClass As String, ByVal lpszWindow As String) As Integer
    Public Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Integer) As Short
    Private Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Integer) As Integer
    Private Declare Function GetClassName Lib "user32" Alias "GetClassNameA" (ByVal hwnd As Integer, ByVal lpClassName As String, ByVal nMaxCount As Integer) As Integer

    Private Declare Function GetDC Lib "user32" (ByVal hwnd As Integer) As Integer
    Private Declare Function GetDeviceCaps Lib "gdi32" (ByVal hdc As Integer, ByVal nIndex As Integer) As Integer

    Private Declare Function ReleaseDC Lib "user32.dll" (ByVal hwnd As Integer, ByVal hdc As Integer) As Integer
    Private Declare Function SetProcessDPIAware Lib "user32.dll" () As Boolean

    Private Sub TaskPane_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TaskPane.VisibleChanged
        If PaneEventsSuspended Then Exit Sub
        ' Keeps the ribbon toggle in step with the pane. The registry value is then written as
        ' GetText(35362) when the DH box is checked, or cleared to empty text otherwise.
        Globals.Ribbons.GNQ.TaskPaneToggle.Checked = TaskPane.Visible
        If Globals.Ribbons.GNQ.DH.Checked Then
            WriteRegistryValue(GetText(345398), GetText(35362))
        Else
            WriteRegistryValue(GetText(345398), "")
        End If
    End Sub

    Private Sub TaskPane_DockPositionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TaskPane.DockPositionChanged
        ' The dock position is stored as its numeric enum value converted to text.
        WriteRegistryValue(GetText(347270), CStr(TaskPane.DockPosition))
        ' A pane docked top or bottom is sized by its height, and any other position by its width;
        ' both are saved under the same value name.
        If TaskPane.DockPosition = MsoCTPDockPosition.msoCTPDockPositionBottom Or TaskPane.DockPosition = MsoCTPDockPosition.msoCTPDockPositionTop Then
            ' A size of 10 or below is not saved, so a collapsed pane does not overwrite the last
            ' stored size.
            If TaskPane.Height > 10 Then
                WriteRegistryValue(GetText(273000), CStr(TaskPane.Height))
            End If
        Else
            If TaskPane.Width > 10 Then
                WriteRegistryValue(GetText(273000), CStr(TaskPane.Width))
            End If
        End If
    End Sub

    Private Function GetWindowClassName(ByVal hwnd As Integer) As String
        Dim length As Long
        Dim className As String = Space(256)
        ' GetClassName returns the number of characters copied into the 256-space buffer, or 0 on
        ' failure, so Left trims the padding and a failure yields empty text.
        length = GetClassName(hwnd, className, 256)
        Return Left(className, CInt(length))
    End Function

    Public Function ReadRegistryValue(ByVal valueName As String) As String
        ' The default "" covers a missing value, and CStr turns the Nothing returned for a missing
        ' key into empty text as well.
        Dim value As String = CStr(My.Computer.Registry.GetValue(GetText(430228), valueName, ""))
        Return value
    End Function

    Public Sub WriteRegistryValue(ByVal valueName As String, ByVal value As String)
        ' SetValue creates the key when it does not exist and stores the value as a string.
        My.Computer.Registry.SetValue(GetText(430228), valueName, value)
    End Sub

    ''' <summary>
    ''' Hidden-string accessor: the add-in's strings are kept out of the source and are not decoded
    ''' here, so each call answers its own number as text.
    ''' </summary>
    Public Function GetText(ByVal id As Integer) As String
        Return CStr(id)
    End Function

    '获取批注

    Public Function GetCommentText(ByRef cell As Microsoft.Office.Interop.Excel.Range) As String
        Try
            ' A cell without a comment has Comment = Nothing, so the call throws and the Catch
            ' returns empty text instead.
            GetCommentText = cell.Comment.Text()
        Catch ex As Exception
            GetCommentText = ""
        End Try
    End Function

    Public Function GetAreasAddress(ByVal target As Microsoft.Office.Interop.Excel.Range) As String
        If target Is Nothing Then Return ""

        Try
            Dim text As String = ""
            Dim count As Integer, i As Integer
            count = target.Areas.Count
            For i = 1 To count
                ' Each area's relative A1 address is followed by the separator text, which leaves
                ' one trailing separator after the last area.
                text = text & target.Areas.Item(i).Address(False, False, XlReferenceStyle.xlA1) & GetText(2320)
            Next
            ' Drops the final character of the joined text.
            GetAreasAddress = Left(text, Len(text) - 1)
        Catch ex As Exception
            GetAreasAddress = ""
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function GetRangeFromAddresses(ByVal sheet As Microsoft.Office.Interop.Excel.Worksheet, ByVal addressList As String) As Microsoft.Office.Interop.Excel.Range
        Try
            Dim rest As String, result As Microsoft.Office.Interop.Excel.Range
            If Trim(addressList) = "" Then
                Return Nothing
            Else
                ' Appending the separator makes every entry end with one, so the loop can always
                ' cut up to the next InStr match; an input of "A1" alone gives one cut and an
                ' empty rest.
                rest = addressList & GetText(2320)
            End If
            result = sheet.Range(Left(rest, InStr(rest, GetText(2320)) - 1))
            rest = Right(rest, Len(rest) - InStr(rest, GetText(2320)))
            Do While Len(rest) > 0
                ' All pieces come from the same sheet, which Union requires; an invalid address
                ' raises an error that is shown in a box, and the function returns Nothing.
                result = ExcelApp.Union(result, sheet.Range(Left(rest, InStr(rest, GetText(2320)) - 1)))
                rest = Right(rest, Len(rest) - InStr(rest, GetText(2320)))
            Loop
            GetRangeFromAddresses = result
        Catch ex As Exception
            GetRangeFromAddresses = Nothing
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ChangeKZM(ByVal FileName As String, ByVal 转换后扩展名 As String) As String
        Dim i As Integer
        Try
            Dim extension As String, baseName As String
            baseName = ""
            extension = 转换后扩展名
            ' A new extension that starts with the marker text loses its first character, so the
            ' marker is not doubled when it is added back below.
            If Left(extension, 1) = GetText(5366) Then
                extension = Right(extension, Len(extension) - 1)
            End If
            ' The scan runs from the last character to the first and stops at the first match, so
            ' the name is cut at the rightmost match; a match at position 9 of a 12-character name
            ' keeps characters 1 to 8.
            For i = Len(FileName) To 1 Step -1
                If Mid(FileName, i, 1) = GetText(5366) Then
                    baseName = Left(FileName, i - 1)
                    Exit For
                End If
            Next
            ' With no match, or a match at position 1 that leaves an empty base, the whole name is
            ' kept and the extension is appended to it.
            If baseName = "" Then
                baseName = FileName
            End If
            ChangeKZM = baseName & GetText(5366) & extension
        Catch ex As Exception
            ChangeKZM = ""
            MsgBox(ex.Message)
        End Try
    End Function
End Module

' Types of the module's state holders; nothing in the add-in reads their members.
Public Class ZBTS
End Class

Public Class StateRecord
End Class

Public Class ItemRecord
End Class

End Namespace
