' Wraps Visual Basic runtime helpers, Windows Forms controls and dialogs, and Word and Excel
' interop members behind Friend members of the WordFieldFiller module. Most wrappers take loosely
' typed Object arguments, make one runtime call, operator or cast, and return the result
' unchanged, so conversion and cast errors reach the caller as they are. No wrapper keeps state of
' its own. The only state they touch belongs to the runtime, such as the Err object and the table
' of open file numbers.
Imports EXCEL必备工具箱
Imports System.Windows.Forms
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word

Namespace Global.WordFill
    Partial Module WordFieldFiller
        Friend Sub vgm3bqNpvYX2vTsuOrx5()
        End Sub
        Friend Function AlwaysTrue() As Boolean
            Return True
        End Function
        Friend Function AlwaysFalse() As Boolean
            Return False
        End Function
        ''' <summary>
        ''' Looks up entry a of HiddenText.StringTable and returns it as Object, leaving any
        ''' conversion to the caller.
        ''' </summary>
        Friend Function TableText(a As Int32) As Object
            Return HiddenText.StringTable.GetText(a)
        End Function
        ''' <summary>
        ''' Late-bound property or field read. a is the instance and b is the type used when a is
        ''' Nothing. e is the member name, g the arguments and m their names. n holds type arguments
        ''' and o the copy-back flags for ByRef arguments.
        ''' </summary>
        Friend Function LateGetValue(a As Object, b As System.Type, e As Object, g As Object, m As Object, n As Object, o As Object) As Object
            Return Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(a, b, e, g, m, n, o)
        End Function
        ''' <summary>
        ''' Late-bound assignment with the same argument order as LateGetValue. o asks for an
        ''' optimistic set and r marks the base as an rvalue.
        ''' </summary>
        Friend Sub LateSetComplexValue(a As Object, b As System.Type, e As Object, g As Object, m As Object, n As Object, o As Boolean, r As Boolean)
            Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateSetComplex(a, b, e, g, m, n, o, r)
        End Sub
        ''' <summary>
        ''' Left returns the whole string when b exceeds its length, and throws ArgumentException
        ''' for a negative b.
        ''' </summary>
        Friend Function LeftChars(a As Object, b As Int32) As Object
            Return Left(a, b)
        End Function
        ''' <summary>
        ''' Returns the 1-based position of b in a. It gives 0 when b is absent or a is empty, and 1
        ''' when b is empty; e chooses binary or text comparison.
        ''' </summary>
        Friend Function InStrPosition(a As Object, b As Object, e As CompareMethod) As Int32
            Return InStr(a, b, e)
        End Function
        ''' <summary>
        ''' Mid is 1-based: a b below 1 throws, and a start past the end gives an empty string.
        ''' </summary>
        Friend Function MidChars(a As Object, b As Int32, e As Int32) As Object
            Return Mid(a, b, e)
        End Function
        ''' <summary>
        ''' Gives -1, 0 or 1; e = True compares as text, ignoring case.
        ''' </summary>
        Friend Function CompareStringValues(a As Object, b As Object, e As Boolean) As Int32
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareString(a, b, e)
        End Function
        ''' <summary>
        ''' DirectCast throws InvalidCastException unless a really is a Control.
        ''' </summary>
        Friend Sub ShowAsControl(a As Object)
            DirectCast(a, Control).Show()
        End Sub
        Friend Function ShowMsgBox(a As Object, b As Microsoft.VisualBasic.MsgBoxStyle, e As Object) As Microsoft.VisualBasic.MsgBoxResult
            Return MsgBox(a, b, e)
        End Function
        Friend Function GetTabPages(a As Object) As Object
            Return DirectCast(a, TabControl).TabPages
        End Function
        Friend Sub SetControlParent(a As Object, b As Object)
            DirectCast(a, Control).Parent = DirectCast(b, Control)
        End Sub
        Friend Sub AssignControlTag(a As Object, b As Object)
            DirectCast(a, Control).Tag = b
        End Sub
        ''' <summary>
        ''' The collection index b is zero-based, unlike the 1-based string helpers.
        ''' </summary>
        Friend Function GetTabPageAt(a As Object, b As Int32) As Object
            Return DirectCast(a, TabControl.TabPageCollection).Item(b)
        End Function
        Friend Function GetErrObject() As Object
            Return Err()
        End Function
        Friend Function ErrNumberOf(a As Object) As Int32
            Return DirectCast(a, ErrObject).Number
        End Function
        Friend Sub CallHandleError()
            HandleError()
        End Sub
        ''' <summary>
        ''' Builds the exception the runtime uses for VB error number a.
        ''' </summary>
        Friend Function CreateProjectErrorFor(a As Int32) As Object
            Return Microsoft.VisualBasic.CompilerServices.ProjectData.CreateProjectError(a)
        End Function
        Friend Sub ClearErr()
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Sub
        ''' <summary>
        ''' The ConditionalCompare forms return a plain Boolean for If tests, while the
        ''' CompareObject forms further down return the result boxed as Object. In both, e = True
        ''' compares strings as text.
        ''' </summary>
        Friend Function ValuesNotEqual(a As Object, b As Object, e As Boolean) As Boolean
            Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectNotEqual(a, b, e)
        End Function
        Friend Function ObjectAsString(a As Object) As Object
            Return CStr(a)
        End Function
        ''' <summary>
        ''' DirectCast accepts only real Strings or Nothing, so a number passed here or to the other
        ''' Join helpers throws instead of converting. Nothing joins as an empty string.
        ''' </summary>
        Friend Function JoinTwoStrings(a As Object, b As Object) As Object
            Return DirectCast(a, String) & DirectCast(b, String)
        End Function
        Friend Function EnvironmentValueOf(a As Object) As Object
            Return Environ(a)
        End Function
        ''' <summary>
        ''' a should come from NextFreeFileNumber; n is the record length passed to FileOpen.
        ''' </summary>
        Friend Sub OpenFileNumber(a As Int32, b As Object, e As Microsoft.VisualBasic.OpenMode, g As Microsoft.VisualBasic.OpenAccess, m As Microsoft.VisualBasic.OpenShare, n As Int32)
            FileOpen(a, b, e, g, m, n)
        End Sub
        Friend Sub CloseFileNumbers(a As Object)
            FileClose(DirectCast(a, Integer()))
        End Sub
        Friend Function NextFreeFileNumber() As Int32
            Return FreeFile()
        End Function
        Friend Function RightChars(a As Object, b As Int32) As Object
            Return Right(a, b)
        End Function
        ''' <summary>
        ''' Len of a Nothing string is 0.
        ''' </summary>
        Friend Function StringLength(a As Object) As Int32
            Return Len(DirectCast(a, String))
        End Function
        Friend Function IdentityOf(a As Object) As Object
            Return a
        End Function
        Friend Function JoinThreeStrings(a As Object, b As Object, e As Object) As Object
            Return DirectCast(a, String) & DirectCast(b, String) & DirectCast(e, String)
        End Function
        Friend Function TrimValue(a As Object) As Object
            Return Trim(a)
        End Function
        Friend Function FormatWithPattern(a As Object, b As Object) As Object
            Return Format(a, b)
        End Function
        ''' <summary>
        ''' Operands are resolved at run time. Dividing two integers with / yields a Double, so 7 /
        ''' 2 gives 3.5.
        ''' </summary>
        Friend Function DivideOperands(a As Object, b As Object) As Object
            Return (a) / (b)
        End Function
        Friend Function ToDoubleValue(a As Object) As Double
            Return CDbl(a)
        End Function
        Friend Function SubtractOperands(a As Object, b As Object) As Object
            Return (a) - (b)
        End Function
        Friend Function MultiplyOperands(a As Object, b As Object) As Object
            Return (a) * (b)
        End Function
        Friend Function IsGreaterThan(a As Object, b As Object, e As Boolean) As Boolean
            Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectGreater(a, b, e)
        End Function
        Friend Function Hd5ZvdNfwP3ZRT1wGNSx(token As Int32) As System.RuntimeTypeHandle
        End Function
        Friend Function TypeFromHandle(a As System.RuntimeTypeHandle) As System.Type
            Return System.Type.GetTypeFromHandle(a)
        End Function
        ''' <summary>
        ''' With late-bound +, two Strings concatenate, but a numeric String plus a number adds
        ''' numerically: "1" + 2 gives 3.
        ''' </summary>
        Friend Function AddOperands(a As Object, b As Object) As Object
            Return (a) + (b)
        End Function
        Friend Function ConcatValues(a As Object, b As Object) As Object
            ' & always converts both sides to String, so 5 & 6 gives "56".
            Return a & b
        End Function
        ''' <summary>
        ''' b must be an Object array; its items are written to file number a, followed by a line
        ''' end.
        ''' </summary>
        Friend Sub PrintLineToFile(a As Int32, b As Object)
            PrintLine(a, DirectCast(b, Object()))
        End Sub
        Friend Function IntegerAsString(a As Int32) As Object
            Return CStr(a)
        End Function
        Friend Function CompareEqualObject(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(a, b, e)
        End Function
        Friend Function ToBooleanValue(a As Object) As Boolean
            Return CBool(a)
        End Function
        ''' <summary>
        ''' Late-bound method call; r set to True discards the return value.
        ''' </summary>
        Friend Function LateCallMethod(a As Object, b As System.Type, e As Object, g As Object, m As Object, n As Object, o As Object, r As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateCall(a, b, e, g, m, n, o, r)
        End Function
        Friend Function CompareNotEqualObject(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectNotEqual(a, b, e)
        End Function
        ''' <summary>
        ''' And is logical on Booleans and bitwise on integers, so 6 And 3 gives 2. Likewise, Not
        ''' below turns 0 into -1.
        ''' </summary>
        Friend Function AndValues(a As Object, b As Object) As Object
            Return (a) And (b)
        End Function
        Friend Function NotValue(a As Object) As Object
            Return Not a
        End Function
        Friend Function JoinFourStrings(a As Object, b As Object, e As Object, g As Object) As Object
            Return DirectCast(a, String) & DirectCast(b, String) & DirectCast(e, String) & DirectCast(g, String)
        End Function
        ''' <summary>
        ''' Starts program a with window style b. When e is True it waits up to g milliseconds, with
        ''' -1 meaning no limit.
        ''' </summary>
        Friend Function RunShell(a As Object, b As AppWinStyle, e As Boolean, g As Int32) As Int32
            Return Shell(a, b, e, g)
        End Function
        Friend Function ErrDescriptionOf(a As Object) As Object
            Return DirectCast(a, ErrObject).Description
        End Function
        ''' <summary>
        ''' Loads the exception into the Err object, so ErrNumberOf and ErrDescriptionOf report it
        ''' until ClearErr runs.
        ''' </summary>
        Friend Sub SetErrFromException(a As Object)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(DirectCast(a, Exception))
        End Sub
        Friend Function CurrentDateTime() As Date
            Return Now
        End Function
        Friend Function YearOfDate(a As Date) As Int32
            Return Year(a)
        End Function
        ''' <summary>
        ''' Parsing follows the current culture's date settings and throws InvalidCastException for
        ''' text it cannot read.
        ''' </summary>
        Friend Function ParseDateText(a As Object) As Date
            Return CDate(DirectCast(a, String))
        End Function
        Friend Function ValuesEqual(a As Object, b As Object, e As Boolean) As Boolean
            Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(a, b, e)
        End Function
        ''' <summary>
        ''' Null entries count as empty strings.
        ''' </summary>
        Friend Function ConcatStringArray(a As Object) As Object
            Return String.Concat(DirectCast(a, String()))
        End Function
        ''' <summary>
        ''' Gives names such as String, Double, Date or Nothing.
        ''' </summary>
        Friend Function TypeNameOf(a As Object) As Object
            Return TypeName(a)
        End Function
        Friend Function ToDateValue(a As Object) As Date
            Return CDate(a)
        End Function
        Friend Function CompareGreaterObject(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectGreater(a, b, e)
        End Function
        Friend Function CompareLessObject(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectLess(a, b, e)
        End Function
        Friend Function IsLessThan(a As Object, b As Object, e As Boolean) As Boolean
            Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectLess(a, b, e)
        End Function
        Friend Function CompareGreaterEqualObject(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectGreaterEqual(a, b, e)
        End Function
        Friend Function CompareLessEqualObject(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectLessEqual(a, b, e)
        End Function
        ''' <summary>
        ''' The whole part counts days in the OLE Automation scheme and the fractional part is the
        ''' time of day, so a value ending in .5 is noon.
        ''' </summary>
        Friend Function DateFromOADate(a As Double) As Date
            Return DateTime.FromOADate(a)
        End Function
        Friend Function OrValues(a As Object, b As Object) As Object
            Return (a) Or (b)
        End Function
        Friend Function ToDecimalValue(a As Object) As Decimal
            Return CDec(a)
        End Function
        ''' <summary>
        ''' Math.Round without a digit count rounds halves to the even neighbour: 2.5 gives 2 and
        ''' 3.5 gives 4.
        ''' </summary>
        Friend Function RoundToEven(a As Double) As Double
            Return Math.Round(a)
        End Function
        ''' <summary>
        ''' The filter string pairs descriptions with patterns, all separated by |, as in
        ''' Text|*.txt|All|*.*.
        ''' </summary>
        Friend Sub SetFileDialogFilter(a As Object, b As Object)
            DirectCast(a, FileDialog).Filter = b
        End Sub
        Friend Function ShowCommonDialog(a As Object) As DialogResult
            Return DirectCast(a, CommonDialog).ShowDialog()
        End Function
        Friend Sub SetFileDialogTitle(a As Object, b As Object)
            DirectCast(a, FileDialog).Title = b
        End Sub
        Friend Function GetFileDialogFileName(a As Object) As Object
            Return DirectCast(a, FileDialog).FileName
        End Function
        ''' <summary>
        ''' FilterIndex is 1-based and counts filter pairs.
        ''' </summary>
        Friend Function GetFileDialogFilterIndex(a As Object) As Int32
            Return DirectCast(a, FileDialog).FilterIndex
        End Function
        Friend Sub ActivateWordApp(a As Object)
            DirectCast(a, Word._Application).Activate()
        End Sub
        Friend Function WordSectionCount(a As Object) As Int32
            Return DirectCast(a, Word.Sections).Count
        End Function
        Friend Sub ClearFindFormatting(a As Object)
            DirectCast(a, Word.Find).ClearFormatting()
        End Sub
        ''' <summary>
        ''' Val reads the leading number and ignores spaces: 12abc gives 12, 1 2 gives 12, and empty
        ''' text gives 0.
        ''' </summary>
        Friend Function ValOfText(a As Object) As Double
            Return Val(CStr(a))
        End Function
        Friend Function CountSheets(a As Object) As Int32
            Return DirectCast(a, Excel.Sheets).Count
        End Function
        ''' <summary>
        ''' Chars is zero-based and throws IndexOutOfRangeException past the end.
        ''' </summary>
        Friend Function CharAtIndex(a As Object, b As Int32) As Char
            Return DirectCast(a, String).Chars(b)
        End Function
        Friend Function IsEmptyCellValue(a As Object) As Boolean
            Return IsEmptyValue(a)
        End Function
        ''' <summary>
        ''' String.Contains is ordinal, so the test is case-sensitive.
        ''' </summary>
        Friend Function TextContains(a As Object, b As Object) As Boolean
            Return DirectCast(a, String).Contains(b)
        End Function
        ''' <summary>
        ''' Returns False for a path that names a directory.
        ''' </summary>
        Friend Function FileExistsAtPath(a As Object) As Boolean
            Return FileIO.FileSystem.FileExists(DirectCast(a, String))
        End Function
        ''' <summary>
        ''' IIf is an ordinary call, so both b and e are evaluated before the choice is made.
        ''' </summary>
        Friend Function IIfValue(a As Boolean, b As Object, e As Object) As Object
            Return IIf(a, b, e)
        End Function
        Friend Function DefaultBorderStyleOf(a As Object) As Word.WdLineStyle
            Return DirectCast(a, Word.Options).DefaultBorderLineStyle
        End Function
        Friend Function LengthOf(a As Object) As Int32
            Return Len(a)
        End Function
        Friend Function ValOfObject(a As Object) As Double
            Return Val(a)
        End Function
        ''' <summary>
        ''' Month gives 1–12, and Day below gives 1–31.
        ''' </summary>
        Friend Function MonthOfDate(a As Date) As Int32
            Return Month(a)
        End Function
        Friend Function DayOfDate(a As Date) As Int32
            Return DateAndTime.Day(a)
        End Function
    End Module
End Namespace
