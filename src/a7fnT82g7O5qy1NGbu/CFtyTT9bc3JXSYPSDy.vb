Option Explicit On
Imports EXCEL必备工具箱
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.a7fnT82g7O5qy1NGbu
Partial Module CFtyTT9bc3JXSYPSDy
    <DllImport("kernel32.dll", EntryPoint:="GetCurrentThreadId")>
    Private Function GetCurrentThreadId() As Integer
    End Function
    <DllImport("user32.dll", EntryPoint:="SetWindowsHookEx")>
    Private Function SetWindowsHookEx(ByVal p0 As Integer, ByVal p1 As DTMStokDfVDbkBDViu, ByVal p2 As Integer, ByVal p3 As Integer) As Integer
    End Function
    Public B4nK1QrnJX As Dictionary(Of Integer, EXCEL必备工具箱.MultiTabForm)
    <DllImport("user32.dll", EntryPoint:="UnhookWindowsHookEx")>
    Private Function UnhookWindowsHookEx(ByVal p0 As Integer) As Boolean
    End Function
    <DllImport("user32.dll", EntryPoint:="CallNextHookEx")>
    Private Function CallNextHookEx(ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As IntPtr, ByVal p3 As IntPtr) As Integer
    End Function
    Public yoVK80sLx0 As EXCEL必备工具箱.MultiTabForm
    Private Declare Function FindWindowA Lib "user32" (ByVal p0 As String, ByVal p1 As String) As Integer
    Public dELK9yfUJQ As Dictionary(Of Integer, EXCEL必备工具箱.NativeWindowListener)
    Private Declare Function FindWindowExA Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As String, ByVal p3 As String) As Integer
    Public oTpK7SWTl5 As EXCEL必备工具箱.NativeWindowListener
    Private Declare Function MoveWindow Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer, ByVal p4 As Integer, ByVal p5 As Integer) As Integer
    Public BEcKrXl6Yj As Boolean
    Private Declare Function SetParent Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer) As Integer
    Public Oe7KGEbPKB As List(Of String)
    Public EkBKch9vX4 As List(Of String)
    Public ySlKqLhTOi As Boolean
    Private pendingFlag As Boolean

    Private Declare Function GetWindowRect Lib "user32.dll " (ByVal p0 As Integer, ByRef p1 As jEwtA4PuVvUqnDCYGL) As Integer
    Private Declare Function GetClientRect Lib "user32" (ByVal p0 As Integer, ByVal p1 As jEwtA4PuVvUqnDCYGL) As Integer
    ''' <summary>
    ''' Same delegate type as SetWindowsHookEx takes. A delegate handed to native code must stay
    ''' referenced for as long as the hook is installed, or the collector can free it while Windows
    ''' still calls it.
    ''' </summary>
    Public g1NK2tZE4Q As DTMStokDfVDbkBDViu
    Private Declare Function ScreenToClient Lib "user32" (ByVal p0 As Integer, ByRef p1 As Point) As Boolean
    Public Declare Function WZrHNg4iBo Lib "user32" Alias "IsWindow" (ByVal p0 As Integer) As Integer
    Private Declare Function SendMessageA Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer) As Integer
    Private hookHandle As Integer
    Private Declare Function SetForegroundWindow Lib "user32" (ByVal p0 As Integer) As Integer
    Private Declare Function SetWindowLongA Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As Integer) As Integer
    Private Declare Function SetWindowPos Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer, ByVal p2 As Integer, ByVal p3 As Integer, ByVal p4 As Integer, ByVal p5 As Integer, ByVal p6 As Integer) As Integer
    Private Declare Function GetWindowLongA Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer) As Integer
    Public Declare Function XLXKmQYHSw Lib "user32" Alias "GetActiveWindow" () As Integer
    Public Declare Function H1pK3qCwJK Lib "user32" Alias "SetActiveWindow" (ByVal p0 As Integer) As Integer
    Private Declare Function GetWindowTextA Lib "user32" (ByVal p0 As Integer, ByVal p1 As String, ByVal p2 As Integer) As Integer
    Private ignoreMoveSize As Boolean
    Private startupSetting As Integer

    ''' <summary>
    ''' Both setup calls run before any field here is assigned, so neither of them may rely on these
    ''' fields.
    ''' </summary>
    Sub New()
        Og9ZMSOhIVcPhgSO49D()
        ignoreMoveSize = False
        startupSetting = AddInShared.SharedHelpers.ExcelMajorVersion
        B4nK1QrnJX = New Dictionary(Of Integer, EXCEL必备工具箱.MultiTabForm)()
        dELK9yfUJQ = New Dictionary(Of Integer, EXCEL必备工具箱.NativeWindowListener)()
        BEcKrXl6Yj = False
        Oe7KGEbPKB = New List(Of String)()
        EkBKch9vX4 = New List(Of String)()
        ' True unless the stored setting equals the looked-up string.
        ySlKqLhTOi = CBool(IIf(CStr(ReadSetting(CStr(HiddenText.StringTable.GetText(38988)))) = CStr(TableText(2220)), False, True))
        pendingFlag = False
        g1NK2tZE4Q = Nothing
        hookHandle = 0
    End Sub

    Private Function ReadWindowText(a As Integer) As String
        Dim length As Long
        Dim buffer As String

        ' The buffer holds 255 characters plus the terminating null, so longer titles come back
        ' cut to 255. GetWindowTextA returns the copied length, or 0 on failure, and Left trims
        ' the space padding, giving an empty string when nothing was read.
        buffer = Space(256)
        length = GetWindowTextA(a, buffer, 256)
        Return Left(buffer, CInt(length))
    End Function
    Sub GwhKfSupVt()
        Try
            ' Runs the cleanup at most once per set flag, and the flag is cleared only after the
            ' cleanup returns without an exception.
            If BEcKrXl6Yj Then
                dXUV4TOvyNiHbxK8mc9()
                BEcKrXl6Yj = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Sub esPKFJenu4()
        Try
            ' Zero means no hook is installed, so repeated calls do nothing. Resetting to zero
            ' stops a second unhook of a stale handle.
            If hookHandle <> 0 Then
                UnhookWindowsHookEx(hookHandle)
                hookHandle = 0
                BEcKrXl6Yj = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Delegate Function DTMStokDfVDbkBDViu(ByVal nCode As Integer, ByVal wParam As Integer, ByRef info As fU3PD4jmwwic9eZV1w) As Integer

    ''' <summary>Hooks the window messages of a thread (0: this one), so that the tab bars follow Excel's window.</summary>
    Function acSKeCk25Z(ByVal a As Integer) As Boolean
        If hookHandle = 0 Then
            g1NK2tZE4Q = AddressOf CallWndProcHook
            hookHandle = SetWindowsHookEx(4, g1NK2tZE4Q, 0, If(a = 0, GetCurrentThreadId(), a))
            BEcKrXl6Yj = hookHandle <> 0
        End If
        Return hookHandle <> 0
    End Function

    ''' <summary>Lays each Excel window's tab bar along the top of its workbook area (the child window that
    ''' CallWndProcHook watches), a pixels lower.</summary>
    Sub W0kKBNf7mG(ByVal a As Integer)
        Dim r As jEwtA4PuVvUqnDCYGL
        ignoreMoveSize = True
        For Each f In B4nK1QrnJX.Values
            GetWindowRect(FindWindowExA(f.ParentHandle, 0, CStr(TableText(15222)), Nothing), r)
            Dim p As New Point(r.YOdTx4MLKhL, r.b3TTxPgAgv7)
            ScreenToClient(f.ParentHandle, p)
            MoveWindow(CInt(f.Handle), p.X, p.Y + a, r.KBdTxJiwjTJ - r.YOdTx4MLKhL, f.Height, 1)
        Next
        ignoreMoveSize = False
    End Sub

    ''' <summary>Takes the tab bars down: the hook, each window's tab bar and its listener.</summary>
    Sub C04KoOQRNR()
        esPKFJenu4()
        For Each f In B4nK1QrnJX.Values.ToList()
            f.Close()
        Next
        For Each l In dELK9yfUJQ.Values
            l.ReleaseHandle()
        Next
        B4nK1QrnJX.Clear()
        dELK9yfUJQ.Clear()
        yoVK80sLx0 = Nothing
    End Sub

    Private Function PassToNextHook(nCode As Integer, wParam As Integer, info As fU3PD4jmwwic9eZV1w) As Integer
        Dim record As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(fU3PD4jmwwic9eZV1w)))
        Try
            Marshal.StructureToPtr(info, record, False)
            Return CallNextHookEx(hookHandle, nCode, CType(wParam, IntPtr), record)
        Finally
            Marshal.FreeHGlobal(record)
        End Try
    End Function

    Private Function CallWndProcHook(nCode As Integer, wParam As Integer,
                                     ByRef info As fU3PD4jmwwic9eZV1w) As Integer
        Dim result As Integer
        Dim targetWindow As Integer

        Try
            ' A negative code means the hook must hand the call straight on without looking at the
            ' message record, so this test comes before any other work.
            If nCode < 0 Then
                result = PassToNextHook(nCode, wParam, info)
                Return result
            End If
            If nCode = 0 Then
                ' 3 and 5 are WM_MOVE and WM_SIZE. The reaction is skipped while ignoreMoveSize is
                ' set.
                If Not ignoreMoveSize AndAlso (info.XSdTxyYPJXr = CType(3, IntPtr) Or info.XSdTxyYPJXr = CType(5, IntPtr)) Then
                    targetWindow = FindWindowExA(mxxotkO1ch8lDUStsae(AddInShared.SharedHelpers.ExcelApplication), 0, CStr(TableText(15222)), Nothing)
                    ' Only a move or resize of this child of the Excel main window triggers the
                    ' reaction; every other window's messages pass through untouched.
                    If info.a6aTxXpRjaZ = targetWindow Then
                        W0kKBNf7mG(0)
                    End If
                End If
            End If
            result = PassToNextHook(nCode, wParam, info)
        Catch ex As Exception
            ' Even when handling fails, the call is still passed along so later hooks in the chain
            ' keep receiving messages.
            result = PassToNextHook(nCode, wParam, info)
        End Try
        Return result
    End Function

    Friend Sub Og9ZMSOhIVcPhgSO49D()
    End Sub

    Friend Function TableText(a As Integer) As Object
        Return HiddenText.StringTable.GetText(a)
    End Function

    Friend Function xq1P8tO56qXBCP74FVb(a As Object,
                      b As Object, e As Boolean) As Integer
        ' With e set, the comparison ignores case. The result is -1, 0 or 1.
        Return StrComp(CStr(a), CStr(b), If(e, CompareMethod.Text, CompareMethod.Binary))
    End Function

    Friend Function MoRAYlOTvTQt6X3uTIO(a As Boolean, b As Object,
                      e As Object) As Object
        ' Both b and e are evaluated by the caller before the choice is made.
        Return IIf(a, b, e)
    End Function

    Friend Function LFuTf7OwMVhV4eRdYSG(a As Object) As Boolean
        Return CBool(a)
    End Function

    Friend Function C87uTTO331fmAAR3b3G() As Boolean
        Return True
    End Function

    Friend Function VEaZNUOgyxLmItrWjsR() As Boolean
        Return False
    End Function

    Friend Function ztPwMHO9p0x2noUPHo8() As Object
        Return Err()
    End Function

    Friend Function KLr8RjOLCTe2chrX32U(a As Object) As Integer
        ' Throws InvalidCastException unless a is an ErrObject.
        Return CType(a, ErrObject).Number
    End Function

    Friend Sub SDGmBsOptKEFA3HBjXE(a As Object)
        ProjectData.SetProjectError(CType(a, Exception))
    End Sub

    Friend Function zxXaI7OfH76Wes2HrNx(a As Integer) As Object
        Return ProjectData.CreateProjectError(a)
    End Function

    Friend Sub lePrecOKnb5pjsZV0J6()
        ProjectData.ClearProjectError()
    End Sub

    Friend Function bJGXLDOXhSkXnqexTfR(a As Integer) As Boolean
        Return acSKeCk25Z(a)
    End Function

    Friend Sub hYluW8OMK7vYC3yZA5j()
        HandleError()
    End Sub

    Friend Function ctRraDOiunFfDQLqaC1(
                      a As Object) As Integer
        Return CType(a, Microsoft.Office.Interop.Excel.Workbooks).Count
    End Function

    Friend Function bNGI1gOdqnLO6FOdwgH(a As Object) As Object
        Return a
    End Function

    Friend Function n9AcsCOnbtSIIZvuiwD(a As Object) As Object
        Return TypeName(a)
    End Function

    Friend Sub jeB1fTOFFwC9tQc2uDQ()
        SendKeys.Flush()
    End Sub

    Friend Sub UalnXwOumhvyyVcMDK4(a As Object)
        ' Blocks until the target application has processed the keys.
        SendKeys.SendWait(CStr(a))
    End Sub

    Friend Function MByAMaOWIWua3JytXsf(a As Integer) As Object
        Return Space(a)
    End Function

    Friend Function lgrFdFOUyuA1RIcGGgp(a As Object) As Object
        Return ReadSetting(CStr(a))
    End Function

    Friend Function mxxotkO1ch8lDUStsae(a As Object) As Integer
        Return CType(a, Microsoft.Office.Interop.Excel._Application).Hwnd
    End Function

    Friend Function qNCUJyOQOToogrOhDJ1(a As Integer) As Object
        Return ReadWindowText(a)
    End Function

    Friend Sub yVTMiUO2MOh9030oWfp(a As Object)
        CType(a, EXCEL必备工具箱.MultiTabForm).FillTab()
    End Sub

    Friend Function iavNobOlX9vQOOIutY1(a As Object) As Object
        Return CType(a, System.Collections.IEnumerator).Current
    End Function

    Friend Function YGhN5uOYgrs8CB6oxV5(a As Object) As Integer
        Return CType(a, Microsoft.Office.Interop.Excel.Window).Hwnd
    End Function

    Friend Sub dXUV4TOvyNiHbxK8mc9()
        C04KoOQRNR()
    End Sub

    Friend Function MU2kj2OPed4jLK6aUyv(a As Integer) As IntPtr
        Return CType(a, IntPtr)
    End Function

    Friend Function zlJiyYO6MNDr8EG5x5Q(a As IntPtr, b As IntPtr) As Boolean
        Return (a = b)
    End Function

    Friend Function ObR7s2Oo5KuFpU7YjYe(a As IntPtr) As Integer
        ' On a 64-bit process this throws OverflowException for values outside the Int32 range.
        Return CType(a, Integer)
    End Function

    Friend Sub mMeguKOEtTYBSPJL0ND(a As Object, b As Boolean)
        CType(a, Control).Visible = b
    End Sub
    Friend Function Ndj0BpOHIpd8RiK7IFx(a As Object) As IntPtr
        Return CType(a, Control).Handle
    End Function

    Friend Sub CeYI6JO46Ua9sIwlATb(a As Object)
        CType(a, Control).Show()
    End Sub

    Friend Sub foPOOKOOjULhUbCm8od(a As Object)
        CType(a, Form).Close()
    End Sub

    ''' <summary>
    ''' Field order and widths must match the native record the hook receives. Reordering or
    ''' resizing a field shifts every field after it.
    ''' </summary>
    Public Structure fU3PD4jmwwic9eZV1w
        Public OtwTxWULEUT As IntPtr
        Public uHETxgEilWs As IntPtr
        Public XSdTxyYPJXr As IntPtr
        Public a6aTxXpRjaZ As Integer
    End Structure

    ''' <summary>
    ''' Receives a RECT: four 32-bit values in the order left, top, right, bottom.
    ''' </summary>
    Public Structure jEwtA4PuVvUqnDCYGL
        Public YOdTx4MLKhL As Integer
        Public b3TTxPgAgv7 As Integer
        Public KBdTxJiwjTJ As Integer
        Public WgQTxQ5DxDx As Integer
    End Structure

End Module
End Namespace
