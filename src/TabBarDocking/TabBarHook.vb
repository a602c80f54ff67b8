' Keeps one tab bar form docked along the top of each Excel window's workbook area. It does this
' by installing a per-thread hook on window-procedure calls. The module constructor sets up the
' shared dictionaries keyed by window handle and reads a setting into TabBarEnabled.
' InstallWndProcHook registers CallWndProcHook, which calls DockTabBars when the watched child
' window is moved or sized. DockTabBars raises ignoreMoveSize so that its own MoveWindow calls do
' not start docking again. TearDownTabBars removes the hook, closes every tab bar, releases the
' listeners and clears the shared state; the small Friend wrappers route other calls through the
' module.
Option Explicit On
Imports EXCEL必备工具箱
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.TabBarDocking
Partial Module TabBarHook
    ''' <summary>
    ''' Window and thread handles are passed to these user32 and kernel32 entry points as Integer.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GetCurrentThreadId")>
    Private Function GetCurrentThreadId() As Integer
    End Function
    <DllImport("user32.dll", EntryPoint:="SetWindowsHookEx")>
    Private Function SetWindowsHookEx(ByVal p0 As Integer, ByVal p1 As WndProcHookProc, ByVal p2 As Integer, ByVal p3 As Integer) As Integer
    End Function
    ''' <summary>
    ''' Maps a window handle to its tab bar. DockTabBars walks the values, and TearDownTabBars
    ''' closes each bar and then clears the dictionary.
    ''' </summary>
    Public TabBarsByWindow As Dictionary(Of Integer, EXCEL必备工具箱.MultiTabForm)
    <DllImport("user32.dll", EntryPoint:="UnhookWindowsHookEx")>
    Private Function UnhookWindowsHookEx(ByVal p0 As Integer) As Boolean
    End Function
    <DllImport("user32.dll", EntryPoint:="CallNextHookEx")>
    Private Function CallNextHookEx(ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As IntPtr, ByVal p3 As IntPtr) As Integer
    End Function
    ''' <summary>
    ''' TearDownTabBars resets this to Nothing.
    ''' </summary>
    Public LatestTabBar As EXCEL必备工具箱.MultiTabForm
    Private Declare Function FindWindowA Lib "user32" (ByVal p0 As String, ByVal p1 As String) As Integer
    ''' <summary>
    ''' Each listener has ReleaseHandle called on it during TearDownTabBars before the dictionary is
    ''' cleared.
    ''' </summary>
    Public ListenersByWindow As Dictionary(Of Integer, EXCEL必备工具箱.NativeWindowListener)
    Private Declare Function FindWindowExA Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As String, ByVal p3 As String) As Integer
    Public SharedWindowListener As EXCEL必备工具箱.NativeWindowListener
    Private Declare Function MoveWindow Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer, ByVal p4 As Integer, ByVal p5 As Integer) As Integer
    ''' <summary>
    ''' Becomes True only when InstallWndProcHook gets a nonzero hook handle. UninstallWndProcHook
    ''' and ShutdownTabBars reset it.
    ''' </summary>
    Public HookInstalled As Boolean
    Private Declare Function SetParent Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer) As Integer
    Public Oe7KGEbPKB As List(Of String)
    Public EkBKch9vX4 As List(Of String)
    Public TabBarEnabled As Boolean
    Private pendingFlag As Boolean

    ''' <summary>
    ''' Fills the ByRef rectangle with the window's bounds in screen coordinates.
    ''' </summary>
    Private Declare Function GetWindowRect Lib "user32.dll " (ByVal p0 As Integer, ByRef p1 As NativeRect) As Integer
    Private Declare Function GetClientRect Lib "user32" (ByVal p0 As Integer, ByVal p1 As NativeRect) As Integer
    ''' <summary>
    ''' Holding the delegate in a module field keeps it reachable for as long as the hook is
    ''' registered, so the garbage collector cannot reclaim the callback that unmanaged code still
    ''' calls.
    ''' </summary>
    Public WndProcHookCallback As WndProcHookProc
    Private Declare Function ScreenToClient Lib "user32" (ByVal p0 As Integer, ByRef p1 As Point) As Boolean
    Public Declare Function IsWindowHandle Lib "user32" Alias "IsWindow" (ByVal p0 As Integer) As Integer
    Private Declare Function SendMessageA Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer) As Integer
    ''' <summary>
    ''' Zero means no hook is installed. InstallWndProcHook installs only while this is zero, so
    ''' calling it again does not stack hooks.
    ''' </summary>
    Private hookHandle As Integer
    Private Declare Function SetForegroundWindow Lib "user32" (ByVal p0 As Integer) As Integer
    Private Declare Function SetWindowLongA Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As Integer) As Integer
    Private Declare Function SetWindowPos Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer, ByVal p4 As Integer, ByVal p5 As Integer, ByVal p6 As Integer) As Integer
    Private Declare Function GetWindowLongA Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer) As Integer
    Public Declare Function GetActiveWindowHandle Lib "user32" Alias "GetActiveWindow" () As Integer
    Public Declare Function SetActiveWindowHandle Lib "user32" Alias "SetActiveWindow" (ByVal p0 As Integer) As Integer
    Private Declare Function GetWindowTextA Lib "user32" (ByVal p0 As Integer, ByVal p1 As String, ByVal p2 As Integer) As Integer
    ''' <summary>
    ''' Stays True while DockTabBars moves windows, so the move and size messages it causes are not
    ''' handled by the hook again.
    ''' </summary>
    Private ignoreMoveSize As Boolean
    Private startupSetting As Integer

    ''' <summary>
    ''' The module constructor runs before first use. TabBarEnabled is False only when the stored
    ''' setting equals one table text; any other value enables the tab bars.
    ''' </summary>
    Sub New()
        NoOpSetup()
        ignoreMoveSize = False
        startupSetting = AddInShared.SharedHelpers.ExcelMajorVersion
        TabBarsByWindow = New Dictionary(Of Integer, EXCEL必备工具箱.MultiTabForm)()
        ListenersByWindow = New Dictionary(Of Integer, EXCEL必备工具箱.NativeWindowListener)()
        HookInstalled = False
        Oe7KGEbPKB = New List(Of String)()
        EkBKch9vX4 = New List(Of String)()
        TabBarEnabled = CBool(IIf(CStr(ReadSetting(CStr(HiddenText.StringTable.GetText(38988)))) = CStr(TableText(2220)), False, True))
        pendingFlag = False
        WndProcHookCallback = Nothing
        hookHandle = 0
    End Sub

    ''' <summary>
    ''' GetWindowTextA writes at most 255 characters plus a terminator into the 256-space buffer and
    ''' returns the number copied. Left keeps just that many, so a title "Book1" returns 5
    ''' characters and a failure returning 0 gives an empty string.
    ''' </summary>
    Private Function ReadWindowText(a As Integer) As String
        Dim length As Long
        Dim buffer As String

        buffer = Space(256)
        length = GetWindowTextA(a, buffer, 256)
        Return Left(buffer, CInt(length))
    End Function
    ''' <summary>
    ''' Runs teardown only when the hook is flagged as installed, and swallows any error it raises.
    ''' </summary>
    Sub ShutdownTabBars()
        Try
            If HookInstalled Then
                CallTearDownTabBars()
                HookInstalled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resets the handle to zero so InstallWndProcHook can install a hook again later.
    ''' </summary>
    Sub UninstallWndProcHook()
        Try
            If hookHandle <> 0 Then
                UnhookWindowsHookEx(hookHandle)
                hookHandle = 0
                HookInstalled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' info is ByRef so the record that lParam points to is marshalled into a CwpStruct for the
    ''' callback.
    ''' </summary>
    Public Delegate Function WndProcHookProc(ByVal nCode As Integer, ByVal wParam As Integer, ByRef info As CwpStruct) As Integer

    ''' <summary>Hooks the window messages of a thread (0: this one), so that the tab bars follow Excel's window.</summary>
    Function InstallWndProcHook(ByVal a As Integer) As Boolean
        If hookHandle = 0 Then
            WndProcHookCallback = AddressOf CallWndProcHook
            ' Hook id 4 is WH_CALLWNDPROC. A module handle of 0 together with a thread id makes
            ' this a hook local to that thread, and an argument of 0 selects the current thread.
            hookHandle = SetWindowsHookEx(4, WndProcHookCallback, 0, If(a = 0, GetCurrentThreadId(), a))
            HookInstalled = hookHandle <> 0
        End If
        ' Also returns True when a hook was already in place before this call.
        Return hookHandle <> 0
    End Function

    ''' <summary>Lays each Excel window's tab bar along the top of its workbook area (the child window that
    ''' CallWndProcHook watches), a pixels lower.</summary>
    Sub DockTabBars(ByVal a As Integer)
        Dim r As NativeRect
        ignoreMoveSize = True
        For Each f In TabBarsByWindow.Values
            ' Finds the first child of the tab bar's parent that has the table-named class, then
            ' reads its screen rectangle.
            GetWindowRect(FindWindowExA(f.ParentHandle, 0, CStr(TableText(15222)), Nothing), r)
            Dim p As New Point(r.RectLeft, r.RectTop)
            ' MoveWindow places a child window in its parent's client coordinates, so the top-left
            ' corner is converted first.
            ScreenToClient(f.ParentHandle, p)
            ' For example, a child rectangle at screen left 10, top 100, right 810, with the
            ' parent's client origin at screen (0,60), gives p=(10,40). With a=0 the bar is moved
            ' to (10,40), 800 wide, keeping its own height.
            MoveWindow(CInt(f.Handle), p.X, p.Y + a, r.RectRight - r.RectLeft, f.Height, 1)
        Next
        ignoreMoveSize = False
    End Sub

    ''' <summary>Takes the tab bars down: the hook, each window's tab bar and its listener.</summary>
    Sub TearDownTabBars()
        UninstallWndProcHook()
        ' Iterates a copied list, so the loop does not depend on the dictionary staying unchanged
        ' while forms close.
        For Each f In TabBarsByWindow.Values.ToList()
            f.Close()
        Next
        For Each l In ListenersByWindow.Values
            l.ReleaseHandle()
        Next
        TabBarsByWindow.Clear()
        ListenersByWindow.Clear()
        LatestTabBar = Nothing
    End Sub

    Private Function PassToNextHook(nCode As Integer, wParam As Integer, info As CwpStruct) As Integer
        ' CallNextHookEx needs a pointer, so the record is copied into unmanaged memory. That
        ' memory is freed in Finally even if the call throws, and changes made there by later
        ' hooks are not copied back into info.
        Dim record As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(CwpStruct)))
        Try
            Marshal.StructureToPtr(info, record, False)
            Return CallNextHookEx(hookHandle, nCode, CType(wParam, IntPtr), record)
        Finally
            Marshal.FreeHGlobal(record)
        End Try
    End Function

    Private Function CallWndProcHook(nCode As Integer, wParam As Integer,
                                     ByRef info As CwpStruct) As Integer
        Dim result As Integer
        Dim targetWindow As Integer

        Try
            ' Win32 requires negative codes to be passed on without any processing.
            If nCode < 0 Then
                result = PassToNextHook(nCode, wParam, info)
                Return result
            End If
            If nCode = 0 Then
                ' Messages 3 and 5 are WM_MOVE and WM_SIZE.
                If Not ignoreMoveSize AndAlso (info.MsgId = CType(3, IntPtr) Or info.MsgId = CType(5, IntPtr)) Then
                    ' Looks up the workbook-area child of Excel's main window on every matching
                    ' message, rather than caching it.
                    targetWindow = FindWindowExA(ApplicationHwnd(AddInShared.SharedHelpers.ExcelApplication), 0, CStr(TableText(15222)), Nothing)
                    If info.MsgHwnd = targetWindow Then
                        DockTabBars(0)
                    End If
                End If
            End If
            result = PassToNextHook(nCode, wParam, info)
        Catch ex As Exception
            result = PassToNextHook(nCode, wParam, info)
        End Try
        Return result
    End Function

    Friend Sub NoOpSetup()
    End Sub

    Friend Function TableText(a As Integer) As Object
        Return HiddenText.StringTable.GetText(a)
    End Function

    ''' <summary>
    ''' StrComp returns -1, 0 or 1. With e True, "abc" and "ABC" compare as 0; with a binary compare
    ''' they give 1.
    ''' </summary>
    Friend Function CompareAsStrings(a As Object,
                      b As Object, e As Boolean) As Integer
        Return StrComp(CStr(a), CStr(b), If(e, CompareMethod.Text, CompareMethod.Binary))
    End Function

    ''' <summary>
    ''' IIf evaluates both b and e before choosing, so both argument expressions always run.
    ''' </summary>
    Friend Function PickByCondition(a As Boolean, b As Object,
                      e As Object) As Object
        Return IIf(a, b, e)
    End Function

    Friend Function AsBoolean(a As Object) As Boolean
        Return CBool(a)
    End Function

    Friend Function AlwaysTrue() As Boolean
        Return True
    End Function

    Friend Function AlwaysFalse() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returns the VB ErrObject; ErrObjectNumber casts it back to read Number.
    ''' </summary>
    Friend Function CurrentErrObject() As Object
        Return Err()
    End Function

    Friend Function ErrObjectNumber(a As Object) As Integer
        Return CType(a, ErrObject).Number
    End Function

    Friend Sub RecordProjectError(a As Object)
        ProjectData.SetProjectError(CType(a, Exception))
    End Sub

    Friend Function NewProjectError(a As Integer) As Object
        Return ProjectData.CreateProjectError(a)
    End Function

    Friend Sub ResetProjectError()
        ProjectData.ClearProjectError()
    End Sub

    Friend Function CallInstallWndProcHook(a As Integer) As Boolean
        Return InstallWndProcHook(a)
    End Function

    Friend Sub CallHandleError()
        HandleError()
    End Sub

    Friend Function WorkbookCountOf(
                      a As Object) As Integer
        ' Throws InvalidCastException unless a is a Workbooks collection.
        Return CType(a, Microsoft.Office.Interop.Excel.Workbooks).Count
    End Function

    Friend Function PassThrough(a As Object) As Object
        Return a
    End Function

    Friend Function TypeNameOf(a As Object) As Object
        Return TypeName(a)
    End Function

    ''' <summary>
    ''' Flush processes pending messages, and SendWait blocks until the application has handled the
    ''' keys.
    ''' </summary>
    Friend Sub FlushSendKeys()
        SendKeys.Flush()
    End Sub

    Friend Sub SendKeysWait(a As Object)
        SendKeys.SendWait(CStr(a))
    End Sub

    Friend Function SpacesOf(a As Integer) As Object
        Return Space(a)
    End Function

    Friend Function ReadSettingObject(a As Object) As Object
        Return ReadSetting(CStr(a))
    End Function

    Friend Function ApplicationHwnd(a As Object) As Integer
        ' The Application's Hwnd is the main-window handle under which CallWndProcHook searches
        ' for the workbook area.
        Return CType(a, Microsoft.Office.Interop.Excel._Application).Hwnd
    End Function

    Friend Function WindowTextOf(a As Integer) As Object
        Return ReadWindowText(a)
    End Function

    Friend Sub FillTabsOf(a As Object)
        CType(a, EXCEL必备工具箱.MultiTabForm).FillTab()
    End Sub

    Friend Function EnumeratorCurrent(a As Object) As Object
        Return CType(a, System.Collections.IEnumerator).Current
    End Function

    Friend Function ExcelWindowHwnd(a As Object) As Integer
        Return CType(a, Microsoft.Office.Interop.Excel.Window).Hwnd
    End Function

    Friend Sub CallTearDownTabBars()
        TearDownTabBars()
    End Sub

    Friend Function IntToPtr(a As Integer) As IntPtr
        Return CType(a, IntPtr)
    End Function

    Friend Function PtrEquals(a As IntPtr, b As IntPtr) As Boolean
        Return (a = b)
    End Function

    ''' <summary>
    ''' Converting an IntPtr to Integer throws OverflowException when the value does not fit in 32
    ''' bits.
    ''' </summary>
    Friend Function PtrToInt(a As IntPtr) As Integer
        Return CType(a, Integer)
    End Function

    Friend Sub SetControlVisible(a As Object, b As Boolean)
        CType(a, Control).Visible = b
    End Sub
    Friend Function ControlHandleOf(a As Object) As IntPtr
        Return CType(a, Control).Handle
    End Function

    Friend Sub ShowControlObject(a As Object)
        CType(a, Control).Show()
    End Sub

    Friend Sub CloseFormObject(a As Object)
        CType(a, Form).Close()
    End Sub

    ''' <summary>
    ''' The field order matches the Win32 CWPSTRUCT: lParam, wParam, message, then hwnd. It depends
    ''' on the default sequential layout of a Structure.
    ''' </summary>
    Public Structure CwpStruct
        Public MsgLParam As IntPtr
        Public MsgWParam As IntPtr
        Public MsgId As IntPtr
        Public MsgHwnd As Integer
    End Structure

    ''' <summary>
    ''' Mirrors the Win32 RECT layout; GetWindowRect fills it with screen coordinates.
    ''' </summary>
    Public Structure NativeRect
        Public RectLeft As Integer
        Public RectTop As Integer
        Public RectRight As Integer
        Public RectBottom As Integer
    End Structure

End Module
End Namespace
