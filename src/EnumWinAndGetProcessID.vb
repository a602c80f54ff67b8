''' <summary>
''' Counts windows of class XLMAIN that sit two levels below a top-level XLMAIN window belonging to
''' the current process. GetWorkbooksCount zeroes the shared WorkbooksCount field, and EnumWindows
''' then hands each top-level window to CheckWnd, which adds to that field. CheckWnd skips any
''' window with another class, an empty title, an owner window or another process. It always returns
''' True, so enumeration continues.
''' </summary>
Public Class EnumWinAndGetProcessID
	Private Shared WorkbooksCount As Integer = 0
	Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
	Private Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal HWnd1 As Integer, ByVal HWnd2 As Integer, ByVal lpsz1 As String, ByVal lpsz2 As String) As Integer
	Private Declare Function EnumWindows Lib "user32" (ByVal AddressOfProc As EWP, ByVal lParam As Integer) As Integer
	Private Delegate Function EWP(ByVal lhWnd As Integer, ByVal lParam As Integer) As Integer
	Private Declare Function GetClassName Lib "user32" Alias "GetClassNameA" (ByVal HWnd As Integer, ByVal lpClassName As String, ByVal nMaxCount As Integer) As Integer
	Private Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal HWnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
	Private Declare Function GetWindow Lib "user32" Alias "GetWindow" (ByVal HWnd As Integer, ByVal wCmd As Integer) As Integer
	Private Declare Function GetWindowThreadProcessId Lib "user32" Alias "GetWindowThreadProcessId" (ByVal HWnd As Integer, ByRef lpdwProcessId As Integer) As Integer
	Private Declare Function GetCurrentProcessId Lib "kernel32" Alias "GetCurrentProcessId" () As Integer
	Private Shared Function GetClassNameFunc(ByVal WinWnd As Integer) As String
		' GetClassName fills the padded buffer and returns the number of characters copied. Left
		' keeps only those, so a failed call that returns 0 yields an empty string.
		Dim ClassName As String = Space(256)
		Dim Size As Long = GetClassName(WinWnd, ClassName, 256)
		Return Left(ClassName, CInt(Size))
	End Function
	Public Shared Function GetWindowTextFunc(ByVal WinWnd As Integer) As String
		Dim Title As String = Space(256)
		' As with the class name, a return of 0 gives an empty title, which CheckWnd treats as a
		' reason to skip the window.
		Dim Size As Long = GetWindowText(WinWnd, Title, 256)
		Return Left(Title, CInt(Size))
	End Function
	Public Shared Function GetWorkbooksCount() As Integer
		Try
			' The count is reset before each enumeration because CheckWnd only ever adds to the
			' shared field. If an exception is thrown, the partial count is returned.
			WorkbooksCount = 0
			EnumWindows(AddressOf CheckWnd, 0)
		Catch ex As Exception
		End Try
		Return WorkbooksCount
	End Function
	Private Shared Function CheckWnd(ByVal WinWnd As Long, ByVal lParam As Integer) As Boolean
		Try
			Dim MainGuid As Integer = GetCurrentProcessId()
			Dim iProcess As Integer = 0
			If Not GetClassNameFunc(CInt(WinWnd)) = "XLMAIN" Then Return True
			If GetWindowTextFunc(CInt(WinWnd)) = "" Then Return True
			' Command 4 is GW_OWNER, so a nonzero result means the window has an owner and is
			' skipped.
			If Not GetWindow(CInt(WinWnd), 4) = 0 Then Return True
			iProcess = 0
			GetWindowThreadProcessId(CInt(WinWnd), iProcess)
			If Not MainGuid = iProcess Then Return True
			Dim Xlmain As Integer = FindWindowEx(CInt(WinWnd), 0, "XLMAIN", Nothing)
			If Xlmain = 0 Then Return True
			Dim Child As Integer = 0
			' Passing the previous Child as the start makes FindWindowEx return the next XLMAIN
			' sibling under Xlmain. The loop ends when it returns 0.
			Child = FindWindowEx(Xlmain, 0, "XLMAIN", Nothing)
			Do While Child <> 0
				WorkbooksCount += 1
				Child = FindWindowEx(Xlmain, Child, "XLMAIN", Nothing)
			Loop
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
		Return True
	End Function
End Class
