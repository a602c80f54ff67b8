' Gives EF a set of Shared forwarding helpers that hand their arguments to Visual Basic runtime
' functions, Windows Forms members, the settings read and write calls, or the nested SharedModule.
' Most helpers take loosely typed Object arguments and cast them with DirectCast, so a wrong type
' fails at the cast with InvalidCastException. The helpers keep no state of their own. Call order
' matters only where the callee keeps state, as with RandomizeSeed and GetRandom, or IsEndOfFile
' and ReadLine on the same file number.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Tools.Excel
Imports Microsoft.Office.Tools
Imports System.Math
Imports System.Threading
Imports System.Windows.Forms
Imports Excel = Microsoft.Office.Interop.Excel
Imports WinForms = System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports Ionic.Zip
Imports System.Security
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class EF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads Number from an ErrObject that is passed in, such as the runtime Err object that
    ''' SetError fills.
    ''' </summary>
    Friend Shared Function GetErrorNumber(ByVal a As Object) As Integer
        Return DirectCast(a, ErrObject).Number
    End Function

    Friend Shared Sub CallInitialize()
        SharedModule.Initialize()
    End Sub

    ''' <summary>
    ''' SetProjectError records the exception in the runtime Err object, so later reads of
    ''' Err.Number reflect it.
    ''' </summary>
    Friend Shared Sub SetError(ByVal a As Object)
        ProjectData.SetProjectError(DirectCast(a, Exception))
    End Sub

    Friend Shared Sub CloseForm(ByVal a As Object)
        DirectCast(a, WinForms.Form).Close()
    End Sub

    ''' <summary>
    ''' Environ returns an empty string when the variable is not defined.
    ''' </summary>
    Friend Shared Function GetEnvironmentValue(ByVal a As Object) As Object
        Return Environ(DirectCast(a, String))
    End Function

    Friend Shared Function GetCurrentDirectory() As Object
        Return CurDir()
    End Function

    Friend Shared Sub SetDialogTitle(ByVal a As Object, ByVal b As Object)
        DirectCast(a, WinForms.FileDialog).Title = DirectCast(b, String)
    End Sub

    Friend Shared Function GetDialogFileName(ByVal a As Object) As Object
        Return DirectCast(a, WinForms.FileDialog).FileName
    End Function

    ''' <summary>
    ''' Counts from the end, so RightText("abcdef", 2) gives "ef". A count past the length returns
    ''' the whole string.
    ''' </summary>
    Friend Shared Function RightText(ByVal a As Object, ByVal b As Integer) As Object
        Return Strings.Right(DirectCast(a, String), b)
    End Function

    Friend Shared Function CallLookup(ByVal a As Object) As Object
        Return ReadSetting(DirectCast(a, String))
    End Function

    ''' <summary>
    ''' With e True the comparison ignores case. The result is 0 when equal, negative when a sorts
    ''' first and positive otherwise.
    ''' </summary>
    Friend Shared Function CompareText(ByVal a As Object, ByVal b As Object, ByVal e As Boolean) As Integer
        Return Operators.CompareString(DirectCast(a, String), DirectCast(b, String), e)
    End Function

    Friend Shared Sub ShowControl(ByVal a As Object)
        DirectCast(a, WinForms.Control).Show()
    End Sub

    Friend Shared Sub ChangeDirectory(ByVal a As Object)
        ChDir(DirectCast(a, String))
    End Sub

    Friend Shared Function GetComputer() As Object
        Return My.Computer
    End Function

    ''' <summary>
    ''' My.Computer derives from ServerComputer, so the value from GetComputer passes this cast.
    ''' </summary>
    Friend Shared Function GetFileSystem(ByVal a As Object) As Object
        Return DirectCast(a, Microsoft.VisualBasic.Devices.ServerComputer).FileSystem
    End Function

    ''' <summary>
    ''' Timer counts seconds since midnight, so it drops back to zero when the day changes.
    ''' </summary>
    Friend Shared Function GetTimer() As Double
        Return DateAndTime.Timer
    End Function

    ''' <summary>
    ''' Seeds the generator that GetRandom reads through Rnd.
    ''' </summary>
    Friend Shared Sub RandomizeSeed(ByVal a As Double)
        Randomize(a)
    End Sub

    ''' <summary>
    ''' a is a file number opened with FileOpen. Check it before ReadLine, because LineInput past
    ''' the end throws EndOfStreamException.
    ''' </summary>
    Friend Shared Function IsEndOfFile(ByVal a As Integer) As Boolean
        Return EOF(a)
    End Function

    Friend Shared Function ReadLine(ByVal a As Integer) As Object
        Return LineInput(a)
    End Function

    ''' <summary>
    ''' Rnd returns a value of at least 0 and less than 1.
    ''' </summary>
    Friend Shared Function GetRandom() As Single
        Return Rnd()
    End Function

    ''' <summary>
    ''' Start is 1-based, so MidText("abcdef", 2, 3) gives "bcd". A start below 1 throws
    ''' ArgumentException.
    ''' </summary>
    Friend Shared Function MidText(ByVal a As Object, ByVal b As Integer, ByVal e As Integer) As Object
        Return Mid(DirectCast(a, String), b, e)
    End Function

    Friend Shared Function ConcatTwo(ByVal a As Object, ByVal b As Object) As Object
        Return DirectCast(a, String) & DirectCast(b, String)
    End Function

    Friend Shared Sub CallStore(ByVal a As Object, ByVal b As Object)
        WriteSetting(DirectCast(a, String), DirectCast(b, String))
    End Sub

    ''' <summary>
    ''' Int rounds toward negative infinity: 2.7 gives 2 and -2.3 gives -3.
    ''' </summary>
    Friend Shared Function IntegerPart(ByVal a As Single) As Single
        Return Int(a)
    End Function

    ''' <summary>
    ''' Math.Round rounds halves to even, so 2.5 gives 2 and 3.5 gives 4.
    ''' </summary>
    Friend Shared Function RoundValue(ByVal a As Double) As Double
        Return Math.Round(a)
    End Function

    Friend Shared Function CallConvert(ByVal a As Object) As Object
        Return SharedModule.ConvertValue(DirectCast(a, String))
    End Function

    Friend Shared Function TextLength(ByVal a As Object) As Integer
        Return Len(DirectCast(a, String))
    End Function

    Friend Shared Function LeftText(ByVal a As Object, ByVal b As Integer) As Object
        Return Strings.Left(DirectCast(a, String), b)
    End Function

    ''' <summary>
    ''' Codes 128 to 255 map through the current ANSI code page, not through Unicode.
    ''' </summary>
    Friend Shared Function CharFromCode(ByVal a As Integer) As Char
        Return Chr(a)
    End Function

    Friend Shared Function CharToString(ByVal a As Char) As Object
        Return CStr(a)
    End Function

    ''' <summary>
    ''' Returns the 1-based position of b in a, or 0 when b is absent. For example,
    ''' FindText("abcabc", "c", Binary) gives 3.
    ''' </summary>
    Friend Shared Function FindText(ByVal a As Object, ByVal b As Object, ByVal e As CompareMethod) As Integer
        Return InStr(DirectCast(a, String), DirectCast(b, String), e)
    End Function

    Friend Shared Function BooleanToString(ByVal a As Boolean) As Object
        Return CStr(a)
    End Function

    Friend Shared Function ShowMessage(ByVal a As Object, ByVal b As MsgBoxStyle, ByVal e As Object) As MsgBoxResult
        Return MsgBox(a, b, e)
    End Function

    ''' <summary>
    ''' CInt rounds halves to even, so "2.5" gives 2. Non-numeric text throws InvalidCastException.
    ''' </summary>
    Friend Shared Function TextToInteger(ByVal a As Object) As Integer
        Return CInt(DirectCast(a, String))
    End Function

    Friend Shared Function GetTextBoxText(ByVal a As Object) As Object
        Return DirectCast(a, WinForms.TextBox).Text
    End Function

    ''' <summary>
    ''' b counts dimensions from 1, so for Dim x(4, 9) a call of UpperBound(x, 2) gives 9.
    ''' </summary>
    Friend Shared Function UpperBound(ByVal a As Object, ByVal b As Integer) As Integer
        Return UBound(DirectCast(a, Array), b)
    End Function

    Friend Shared Function IntegerToString(ByVal a As Integer) As Object
        Return CStr(a)
    End Function

    ''' <summary>
    ''' Elements that are Nothing count as empty strings in String.Concat.
    ''' </summary>
    Friend Shared Function ConcatArray(ByVal a As Object) As Object
        Return String.Concat(DirectCast(a, String()))
    End Function

    Friend Shared Function ConcatThree(ByVal a As Object, ByVal b As Object, ByVal e As Object) As Object
        Return DirectCast(a, String) & DirectCast(b, String) & DirectCast(e, String)
    End Function

    Friend Shared Sub ClearItems(ByVal a As Object)
        DirectCast(a, WinForms.ComboBox.ObjectCollection).Clear()
    End Sub

    ''' <summary>
    ''' String.Replace is case-sensitive and replaces every occurrence. An empty b throws
    ''' ArgumentException.
    ''' </summary>
    Friend Shared Function ReplaceText(ByVal a As Object, ByVal b As Object, ByVal e As Object) As Object
        Return DirectCast(a, String).Replace(DirectCast(b, String), DirectCast(e, String))
    End Function

    ''' <summary>
    ''' Returns the zero-based index of the newly added item.
    ''' </summary>
    Friend Shared Function AddItem(ByVal a As Object, ByVal b As Object) As Integer
        Return DirectCast(a, WinForms.ComboBox.ObjectCollection).Add(b)
    End Function

    Friend Shared Function GetComboBoxText(ByVal a As Object) As Object
        Return DirectCast(a, WinForms.ComboBox).Text
    End Function

    Friend Shared Function GetUSLetter(ByVal a As Object, ByVal b As Object) As Object
        Return DirectCast(a, USClass).getSNDLetter(DirectCast(b, String))
    End Function

    ''' <summary>
    ''' CreateProjectError builds an exception that carries error number a.
    ''' </summary>
    Friend Shared Function CreateError(ByVal a As Integer) As Object
        Return ProjectData.CreateProjectError(a)
    End Function

    Friend Shared Function GetItemCount(ByVal a As Object) As Integer
        Return DirectCast(a, WinForms.ComboBox.ObjectCollection).Count
    End Function

    Friend Shared Function GetYDLetter(ByVal a As Object) As Object
        Return YDClass.getSNDLetter(DirectCast(a, String))
    End Function

    ''' <summary>The settings store as EF's proxies name it: it needs no start, and its values are kept as given.</summary>
    Private NotInheritable Class SharedModule
        Shared Sub Initialize()
        End Sub

        Shared Function ConvertValue(ByVal a As String) As Object
            Return a
        End Function
    End Class

End Class
