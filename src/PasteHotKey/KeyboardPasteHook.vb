' Installs a thread-level Windows keyboard hook that turns a key chosen in settings into a paste
' command for Excel. StartKeyboardHook registers KeyboardProc for the calling thread, so every
' keystroke on that thread then passes through KeyboardProc. KeyboardProc either runs its own
' paste and swallows the key, or forwards the key with CallNextHookEx. A paste backs up the area
' from the selection to the sheet's end, picks one of three paste calls based on the clipboard
' formats, then records an undo entry. The hook handle, the delegate and the isPasting flag are
' shared between the install call and every callback.
Imports EXCEL必备工具箱
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.Office.Interop

Namespace Global.PasteHotKey
Module KeyboardPasteHook
    ''' <summary>
    ''' Windows hook type for the ordinary keyboard hook, which sees key messages of the hooked
    ''' thread only.
    ''' </summary>
    Private Const WH_KEYBOARD As Integer = 2

    ''' <summary>
    ''' Holding the delegate in a field keeps the garbage collector from reclaiming it while native
    ''' code still calls it.
    ''' </summary>
    Private hookCallback As KeyboardHookProc = Nothing
    Private hookHandle As Integer
    ''' <summary>
    ''' Reentrancy guard, because the message box and the Excel calls can pump messages and let the
    ''' hook fire again mid-paste.
    ''' </summary>
    Private isPasting As Boolean = False

    <DllImport("kernel32.dll", EntryPoint:="GetCurrentThreadId")>
    Private Function GetCurrentThreadId() As UInteger
    End Function

    <DllImport("user32.dll", EntryPoint:="SetWindowsHookEx")>
    Private Function SetWindowsHookEx(ByVal p0 As Integer, ByVal p1 As KeyboardHookProc, ByVal p2 As Integer, ByVal p3 As UInteger) As Integer
    End Function

    <DllImport("user32.dll", EntryPoint:="UnhookWindowsHookEx")>
    Private Function UnhookWindowsHookEx(ByVal p0 As Integer) As Boolean
    End Function

    <DllImport("user32.dll", EntryPoint:="CallNextHookEx")>
    Private Function CallNextHookEx(ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer) As Integer
    End Function

    Private Declare Function GetActiveWindow Lib "user32" Alias "GetActiveWindow" () As Integer
    Private Declare Function SetActiveWindow Lib "user32" Alias "SetActiveWindow" (ByVal p0 As Integer) As Integer
    Private Declare Function IsWindow Lib "user32" Alias "IsWindow" (ByVal p0 As Integer) As Integer

    Delegate Function KeyboardHookProc(ByVal nCode As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' Must run on the thread whose keys are to be watched, because the hook is bound to the
    ''' current thread id with no module handle.
    ''' </summary>
    Public Sub StartKeyboardHook()
        Dim threadId As UInteger
        threadId = GetCurrentThreadId()
        hookCallback = AddressOf KeyboardProc
        hookHandle = SetWindowsHookEx(WH_KEYBOARD, hookCallback, 0, threadId)
    End Sub

    Private Function KeyboardProc(ByVal nCode As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Dim lResult As Integer
        Dim sHotKey As String
        Dim nHotKeyCode As Integer
        Dim A1 As Excel.Application
        Dim rngTarget As Excel.Range
        Dim wks_sheet As Excel.Worksheet
        Dim formats As String()
        Try
            ' Windows requires any code other than 0 to be passed on untouched.
            If nCode <> 0 Then
                lResult = CallNextHookEx(hookHandle, nCode, wParam, lParam)
                Return lResult
            End If

            sHotKey = ReadSetting(HiddenText.StringTable.GetText(252728))
            nHotKeyCode = 0

            ' A positive lParam means bit 31 is clear, so this is a key-down rather than a
            ' release.
            If lParam > 0 AndAlso TabBarDocking.TabBarHook.LatestTabBar IsNot Nothing Then
                ' If the window in LatestTabBar is active and its parent still exists, activation is
                ' handed back to the parent.
                If New IntPtr(GetActiveWindow()) = TabBarDocking.TabBarHook.LatestTabBar.Handle AndAlso IsWindow(TabBarDocking.TabBarHook.LatestTabBar.ParentHandle) <> 0 Then
                    SetActiveWindow(TabBarDocking.TabBarHook.LatestTabBar.ParentHandle)
                End If
            End If

            ' When the setting equals this table string, custom handling is off and every key
            ' falls through to CallNextHookEx.
            If sHotKey <> HiddenText.StringTable.GetText(2220) Then
                sHotKey = ReadSetting(HiddenText.StringTable.GetText(240910))
                If sHotKey = "" Then
                    sHotKey = HiddenText.StringTable.GetText(23396)
                End If
                ' The first character is dropped and the rest becomes a number. For example, "F5"
                ' yields 5, and 111 + 5 = 116, the Windows virtual-key code for F5.
                sHotKey = Right(sHotKey, Len(sHotKey) - 1)
                nHotKeyCode = 111 + CInt(sHotKey)

                If wParam = nHotKeyCode And lParam > 0 Then
                    If Not isPasting Then
                        isPasting = True

                        ' With no clipboard text, the key is still swallowed and the flag is
                        ' cleared, so the next press is not blocked.
                        If Len(Clipboard.GetText()) = 0 Then
                            MsgBox(HiddenText.StringTable.GetText(240996), MsgBoxStyle.Information, HiddenText.StringTable.GetText(760))
                            isPasting = False
                            lResult = 1
                            Return lResult
                        End If

                        A1 = AddInShared.SharedHelpers.ExcelApplication
                        If A1.Workbooks.Count > 0 Then
                            If TypeName(A1.Selection) = HiddenText.StringTable.GetText(2048) Then
                                rngTarget = CType(NewLateBinding.LateGet(AddInShared.SharedHelpers.ExcelApplication.Selection, Nothing, HiddenText.StringTable.GetText(3690), New Object() {1}, Nothing, Nothing, Nothing), Excel.Range)
                                wks_sheet = CType(AddInShared.SharedHelpers.ExcelApplication.ActiveSheet, Excel.Worksheet)
                                ' Stretches the anchor cell to the sheet's last row and column.
                                ' For example, an anchor at C5 on a sheet of 1048576 rows and
                                ' 16384 columns gives 1048572 rows by 16382 columns.
                                rngTarget = rngTarget.Resize(wks_sheet.Rows.Count - rngTarget.Row + 1, wks_sheet.Columns.Count - rngTarget.Column + 1)
                                BackupRange(rngTarget)

                                formats = Clipboard.GetDataObject().GetFormats()
                                If formats.Length > 0 Then
                                    ' The first branch pastes values only onto the selection, the
                                    ' second makes a sheet-level call with two named arguments,
                                    ' and the third makes a parameterless sheet-level call.
                                    If formats.Contains(HiddenText.StringTable.GetText(252776)) OrElse formats.Contains(HiddenText.StringTable.GetText(252790)) OrElse formats.Contains(HiddenText.StringTable.GetText(252804)) Then
                                        NewLateBinding.LateCall(AddInShared.SharedHelpers.ExcelApplication.Selection, Nothing, HiddenText.StringTable.GetText(87016), New Object() {Excel.XlPasteType.xlPasteValues}, New String() {HiddenText.StringTable.GetText(87044)}, Nothing, Nothing, True)
                                    ElseIf formats.Contains(HiddenText.StringTable.GetText(252820)) Then
                                        NewLateBinding.LateCall(A1.ActiveSheet, Nothing, HiddenText.StringTable.GetText(87016), New Object() {HiddenText.StringTable.GetText(252846), True}, New String() {HiddenText.StringTable.GetText(252858), HiddenText.StringTable.GetText(252874)}, Nothing, Nothing, True)
                                    Else
                                        NewLateBinding.LateCall(A1.ActiveSheet, Nothing, HiddenText.StringTable.GetText(87044), New Object() {}, Nothing, Nothing, Nothing, True)
                                    End If
                                End If
                                SaveUndo(HiddenText.StringTable.GetText(240964))
                            End If
                        End If

                        A1 = Nothing
                        isPasting = False
                        ' Returning nonzero swallows the hotkey even when no workbook is open or
                        ' the selection type did not match.
                        lResult = 1
                        Return lResult
                    End If
                End If
            End If
        Catch ex As Exception
            ' The flag is always cleared so later presses are not blocked, and for other errors the
            ' key is consumed.
            isPasting = False
            ' Errors numbered 0 or 5 fall through to CallNextHookEx, so the key still reaches
            ' Excel. Any other error is reported and the key is swallowed.
            If Not (Err.Number = 0 Or Err.Number = 5) Then
                HandleError()
                isPasting = False
                lResult = 1
                Return lResult
            End If
        End Try

        lResult = CallNextHookEx(hookHandle, nCode, wParam, lParam)
        Return lResult
    End Function

End Module
End Namespace
