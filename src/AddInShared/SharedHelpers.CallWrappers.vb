' Thin call wrappers that take loosely typed Object arguments, cast each one with DirectCast to
' the concrete type the call needs, and forward to a VB runtime function, a .NET library member,
' an Excel interop member or another member of this module. The cast happens inside the wrapper,
' so the caller can pass any value. A value of the wrong type raises InvalidCastException at the
' wrapper rather than at the caller. Each wrapper is marked NoInlining, so the JIT keeps it as its
' own call frame. Several groups are meant to be used together in order: Err handling,
' enumerators, registry access and random numbers.
Imports EXCEL必备工具箱
Imports System.Runtime.CompilerServices
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.Office.Interop

Namespace Global.AddInShared
Partial Module SharedHelpers
    ''' <summary>
    ''' CStr on an Integer gives plain digits with a leading minus for negatives and no leading
    ''' space, so -42 becomes "-42".
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function IntegerText(number As Integer) As Object
        Return CStr(number)
    End Function

    ''' <summary>
    ''' Only a VSTO CustomTaskPane is accepted; any other object makes the DirectCast throw
    ''' InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function TaskPaneHeight(pane As Object) As Integer
        Return DirectCast(pane, Microsoft.Office.Tools.CustomTaskPane).Height
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function TaskPaneWidth(pane As Object) As Integer
        Return DirectCast(pane, Microsoft.Office.Tools.CustomTaskPane).Width
    End Function

    ''' <summary>
    ''' Space(3) gives three blanks and Space(0) gives a zero-length string; a negative count throws
    ''' ArgumentException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function SpaceText(count As Integer) As Object
        Return Space(count)
    End Function

    ''' <summary>
    ''' Left("Sheet1", 3) gives "She". A length past the end returns the whole text, a Nothing text
    ''' gives a zero-length result, and a negative length throws ArgumentException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function LeftOfText(text As Object, length As Integer) As Object
        Return Left(DirectCast(text, String), length)
    End Function

    ''' <summary>
    ''' Resets the thread's Err object (Number back to 0, Description cleared), so a later
    ''' NumberOfErrObject check only sees errors raised after this call.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub ClearErrState()
        Err.Clear()
    End Sub

    ''' <summary>
    ''' ResourceManager.GetObject returns Nothing when no resource has that name, so callers must
    ''' test the result before casting it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ResourceObject(manager As Object, name As Object) As Object
        Return DirectCast(manager, System.Resources.ResourceManager).GetObject(DirectCast(name, String))
    End Function

    ''' <summary>
    ''' Casts the key to String and hands it to the module's ReadSetting.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ReadSettingText(text As Object) As Object
        Return ReadSetting(DirectCast(text, String))
    End Function

    ''' <summary>
    ''' Returns -1, 0 or 1, and Nothing counts as a zero-length string. With textCompare True, "abc"
    ''' and "ABC" compare as 0; with False they differ.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function CompareTextValues(left As Object, right As Object, textCompare As Boolean) As Integer
        Return Operators.CompareString(DirectCast(left, String), DirectCast(right, String), textCompare)
    End Function

    ''' <summary>
    ''' Loads the exception into the Err object, as a VB Catch block does, so NumberOfErrObject and
    ''' DescriptionOfErrObject can then read it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub SetErrorFrom(ex As Object)
        ProjectData.SetProjectError(DirectCast(ex, System.Exception))
    End Sub

    ''' <summary>
    ''' GetExecutingAssembly reports the assembly holding the running code, which is the one this
    ''' module is in, whichever assembly the caller belongs to.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ExecutingAssembly() As Object
        Return System.Reflection.Assembly.GetExecutingAssembly()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function AssemblyNameOf(assembly As Object) As Object
        Return DirectCast(assembly, System.Reflection.Assembly).GetName()
    End Function

    ''' <summary>
    ''' The resource name is case-sensitive and must be the full manifest name. An unknown name
    ''' returns Nothing rather than throwing.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ManifestResourceStream(assembly As Object, name As Object) As Object
        Return DirectCast(assembly, System.Reflection.Assembly).GetManifestResourceStream(DirectCast(name, String))
    End Function

    ''' <summary>
    ''' Returns a byte value from 0 to 255, or -1 once the end of the stream is reached; a read loop
    ''' must stop on -1.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ReadStreamByte(stream As Object) As Integer
        Return DirectCast(stream, System.IO.Stream).ReadByte()
    End Function

    ''' <summary>
    ''' Needs a FileStream, not just any Stream. It writes count bytes from buffer starting at
    ''' offset, so offset plus count must not exceed the buffer length.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub WriteFileStream(stream As Object, buffer As Object, offset As Integer, count As Integer)
        DirectCast(stream, System.IO.FileStream).Write(DirectCast(buffer, Byte()), offset, count)
    End Sub

    ''' <summary>
    ''' After Close, further reads or writes on the same stream throw ObjectDisposedException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub CloseStream(stream As Object)
        DirectCast(stream, System.IO.Stream).Close()
    End Sub

    ''' <summary>
    ''' Builds the exception that matches a VB error number but does not raise it; the caller must
    ''' Throw the result.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ErrorFromNumber(errorNumber As Integer) As Object
        Return ProjectData.CreateProjectError(errorNumber)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function MyComputer() As Object
        Return My.Computer
    End Function

    ''' <summary>
    ''' The cast to ServerComputer also accepts My.Computer's Computer type, because Computer
    ''' derives from ServerComputer.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ComputerRegistry(computer As Object) As Object
        Return DirectCast(computer, Microsoft.VisualBasic.Devices.ServerComputer).Registry
    End Function

    ''' <summary>
    ''' keyName must start with a hive name such as HKEY_CURRENT_USER. If the key exists but the
    ''' value name does not, defaultValue comes back. If the key itself is absent, the result is
    ''' Nothing.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function GetRegistryValue(registry As Object, keyName As Object, valueName As Object, defaultValue As Object) As Object
        Return DirectCast(registry, Microsoft.VisualBasic.MyServices.RegistryProxy).GetValue(DirectCast(keyName, String), DirectCast(valueName, String), defaultValue)
    End Function

    ''' <summary>
    ''' CStr(Nothing) gives a zero-length string and CStr(True) gives "True"; DBNull.Value throws
    ''' InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ValueText(value As Object) As Object
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Writes under the full key path, and RegistryProxy.SetValue creates the key when it does not
    ''' yet exist.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub SetRegistryValue(registry As Object, keyName As Object, valueName As Object, value As Object)
        DirectCast(registry, Microsoft.VisualBasic.MyServices.RegistryProxy).SetValue(DirectCast(keyName, String), DirectCast(valueName, String), value)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function AddInIsOpen(addIn As Object) As Boolean
        Return DirectCast(addIn, Excel.AddIn).IsOpen
    End Function

    ''' <summary>
    ''' Numbers convert as 0 to False and anything else to True. "True" and "False" strings parse,
    ''' and other text throws InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ValueAsBoolean(value As Object) As Boolean
        Return CBool(value)
    End Function

    ''' <summary>
    ''' Returns its argument unchanged.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function SameValue(value As Object) As Object
        Return value
    End Function

    ''' <summary>
    ''' Read the number right after the failing step and before ClearErrState, since that call
    ''' resets it to 0.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function NumberOfErrObject(errObject As Object) As Integer
        Return DirectCast(errObject, ErrObject).Number
    End Function

    ''' <summary>
    ''' Err() returns the one ErrObject for the current thread, so every wrapper here that reads or
    ''' clears errors shares that state.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ActiveErrObject() As Object
        Return Err()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function DescriptionOfErrObject(errObject As Object) As Object
        Return DirectCast(errObject, ErrObject).Description
    End Function

    ''' <summary>
    ''' The argument must be a String array; Nothing elements add nothing to the result.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ConcatTextArray(parts As Object) As Object
        Return String.Concat(DirectCast(parts, String()))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ConcatFourTexts(first As Object, second As Object, third As Object, fourth As Object) As Object
        Return String.Concat(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String), DirectCast(fourth, String))
    End Function

    ''' <summary>
    ''' The message box is modal, so this call blocks until the user answers and then returns the
    ''' pressed button, such as MsgBoxResult.Yes.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function PromptMsgBox(prompt As Object, buttons As MsgBoxStyle, title As Object) As MsgBoxResult
        Return MsgBox(prompt, buttons, title)
    End Function

    ''' <summary>
    ''' Counts the separate blocks of a multi-area range: a selection of A1:B2 plus D4 gives 2.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function AreasCount(areas As Object) As Integer
        Return DirectCast(areas, Excel.Areas).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ConcatThreeTexts(first As Object, second As Object, third As Object) As Object
        Return String.Concat(DirectCast(first, String), DirectCast(second, String), DirectCast(third, String))
    End Function

    ''' <summary>
    ''' Len on a Nothing string returns 0 rather than throwing.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function LengthOfText(text As Object) As Integer
        Return Len(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ExceptionMessage(ex As Object) As Object
        Return DirectCast(ex, System.Exception).Message
    End Function

    ''' <summary>
    ''' Returns a 1-based position, or 0 when the search text is absent: for "Sheet1!A1" and "!" it
    ''' returns 7.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function InStrText(text As Object, search As Object, compare As CompareMethod) As Integer
        Return InStr(DirectCast(text, String), DirectCast(search, String), compare)
    End Function

    ''' <summary>
    ''' Right("Sheet1!A1", 2) gives "A1". A length past the start returns the whole text.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function RightOfText(text As Object, length As Integer) As Object
        Return Right(DirectCast(text, String), length)
    End Function

    ''' <summary>
    ''' start is 1-based: Mid("Sheet1!A1", 8, 2) gives "A1". A start below 1 throws
    ''' ArgumentException, and a start past the end gives a zero-length result.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function MidOfText(text As Object, start As Integer, length As Integer) As Object
        Return Mid(DirectCast(text, String), start, length)
    End Function

    ''' <summary>
    ''' ToUpper uses the current culture, and a Nothing argument throws NullReferenceException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function UpperText(text As Object) As Object
        Return DirectCast(text, String).ToUpper()
    End Function

    ''' <summary>
    ''' Casts to String and forwards to the module's StripSheetPrefix.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function TextAfterLastExclamation(text As Object) As Object
        Return StripSheetPrefix(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ComputerFileSystem(computer As Object) As Object
        Return DirectCast(computer, Microsoft.VisualBasic.Devices.ServerComputer).FileSystem
    End Function

    ''' <summary>
    ''' DirectoryExists returns False, not an error, when the path names a file instead of a folder.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function FolderExists(fileSystem As Object, path As Object) As Boolean
        Return DirectCast(fileSystem, Microsoft.VisualBasic.MyServices.FileSystemProxy).DirectoryExists(DirectCast(path, String))
    End Function

    ''' <summary>
    ''' The selected path sets which folder the dialog shows as chosen when it opens.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub SetFolderDialogPath(dialog As Object, path As Object)
        DirectCast(dialog, System.Windows.Forms.FolderBrowserDialog).SelectedPath = DirectCast(path, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub SetFolderDialogDescription(dialog As Object, description As Object)
        DirectCast(dialog, System.Windows.Forms.FolderBrowserDialog).Description = DirectCast(description, String)
    End Sub

    ''' <summary>
    ''' Both parts are already evaluated by the time they are passed in, so IIf never skips
    ''' computing the unused one.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function IIfChoice(condition As Boolean, truePart As Object, falsePart As Object) As Object
        Return IIf(condition, truePart, falsePart)
    End Function

    ''' <summary>
    ''' Uses VB late-bound = rules, where Nothing takes the default of the other side's type:
    ''' Nothing compares equal to 0.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ObjectsAreEqual(left As Object, right As Object, textCompare As Boolean) As Boolean
        Return Operators.ConditionalCompareObjectEqual(left, right, textCompare)
    End Function

    ''' <summary>
    ''' rank is 1-based. For a Range.Value array from A1:C5, which Excel returns 1-based, rank 1
    ''' gives 5 and rank 2 gives 3. A rank beyond the array's dimensions throws RankException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ArrayUpperBound(array As Object, rank As Integer) As Integer
        Return UBound(DirectCast(array, System.Array), rank)
    End Function

    ''' <summary>
    ''' Use with EnumeratorMoveNext, EnumeratorCurrentItem and DisposeObject: call MoveNext before
    ''' each read of Current, and stop when it returns False.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ItemsEnumerator(items As Object) As Object
        Return DirectCast(items, IEnumerable).GetEnumerator()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function EnumeratorMoveNext(enumerator As Object) As Boolean
        Return DirectCast(enumerator, IEnumerator).MoveNext()
    End Function

    ''' <summary>
    ''' Throws InvalidCastException if the object does not implement IDisposable, so pass only
    ''' enumerators or objects known to support it.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub DisposeObject(disposable As Object)
        DirectCast(disposable, IDisposable).Dispose()
    End Sub

    ''' <summary>
    ''' Forwards to the module's HandleError.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub ShowCurrentError()
        HandleError()
    End Sub

    ''' <summary>
    ''' Searches backward from start, and -1 means from the end. For "Book1!Sheet1!A1" and "!", it
    ''' returns 13, the position of the last "!".
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function InStrRevText(text As Object, search As Object, start As Integer, compare As CompareMethod) As Integer
        Return InStrRev(DirectCast(text, String), DirectCast(search, String), start, compare)
    End Function

    ''' <summary>
    ''' CInt rounds half to even, so 2.5 gives 2 and 3.5 gives 4. Values outside the Integer range
    ''' throw OverflowException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ValueAsInteger(value As Object) As Integer
        Return CInt(value)
    End Function

    ''' <summary>
    ''' Hex of a Short keeps 16-bit width for negatives: 255 gives "FF" and -1 gives "FFFF".
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function HexText(number As Short) As Object
        Return Hex(number)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ConcatTwoTexts(first As Object, second As Object) As Object
        Return String.Concat(DirectCast(first, String), DirectCast(second, String))
    End Function

    ''' <summary>
    ''' Single holds about seven significant digits, so longer Decimal values lose precision.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function DecimalAsSingle(value As Decimal) As Single
        Return Convert.ToSingle(value)
    End Function

    ''' <summary>
    ''' Rnd returns a value of at least 0 and below 1. Without Randomize, the sequence repeats on
    ''' each run.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function RandomSingle() As Single
        Return Rnd()
    End Function

    ''' <summary>
    ''' Int rounds down toward negative infinity, so -2.5 gives -3. FloorSingle(RandomSingle() * 10)
    ''' yields a whole number from 0 to 9.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function FloorSingle(value As Single) As Single
        Return Int(value)
    End Function

    ''' <summary>
    ''' Chr(65) gives "A". Codes outside -32768 to 65535 throw ArgumentException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function CharOfCode(charCode As Integer) As Char
        Return Chr(charCode)
    End Function

    ''' <summary>
    ''' Returns the code of the first character only: "Abc" gives 65. Nothing or zero-length text
    ''' throws ArgumentException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function FirstCharCode(text As Object) As Integer
        Return Asc(DirectCast(text, String))
    End Function

    ''' <summary>
    ''' fromBase must be 2, 8, 10 or 16. ToByte("FF", 16) gives 255, and "100" in base 16 throws
    ''' OverflowException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ByteFromText(text As Object, fromBase As Integer) As Byte
        Return System.Convert.ToByte(DirectCast(text, String), fromBase)
    End Function

    ''' <summary>
    ''' An encoding name that the runtime does not recognize throws ArgumentException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function EncodingByName(name As Object) As Object
        Return System.Text.Encoding.GetEncoding(DirectCast(name, String))
    End Function

    ''' <summary>
    ''' For A1:C5 the count is 15 cells.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function RangeCellCount(range As Object) As Integer
        Return DirectCast(range, Excel.Range).Count
    End Function

    ''' <summary>
    ''' Resolves and reads a member by name at run time. copyBack marks which arguments are written
    ''' back as ByRef.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function LateBoundGet(instance As Object, type As System.Type, memberName As Object, arguments As Object, argumentNames As Object, typeArguments As Object, copyBack As Object) As Object
        Return NewLateBinding.LateGet(instance, type, DirectCast(memberName, String), DirectCast(arguments, Object()), DirectCast(argumentNames, String()), DirectCast(typeArguments, System.Type()), DirectCast(copyBack, Boolean()))
    End Function

    ''' <summary>
    ''' Trim strips leading and trailing spaces only, not tabs or line breaks; Nothing gives a
    ''' zero-length result.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function WaN3SHkUXVF2gKltuQ3n(text As Object) As Object
        Return Trim(DirectCast(text, String))
    End Function

    ''' <summary>
    ''' Parses the text: "12" gives 12 and "2.5" rounds half to even to 2. A negative value throws
    ''' OverflowException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function TextAsUInteger(text As Object) As UInteger
        Return CUInt(DirectCast(text, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function EnumeratorCurrentItem(enumerator As Object) As Object
        Return DirectCast(enumerator, IEnumerator).Current
    End Function

    ''' <summary>
    ''' Forwards to the module's IsEmptyValue.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ValueIsEmpty(value As Object) As Boolean
        Return IsEmptyValue(value)
    End Function

    ''' <summary>
    ''' Late-bound assignment to a member named at run time. The two flags are passed straight to
    ''' NewLateBinding.LateSetComplex.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub LateBoundSetComplex(instance As Object, type As System.Type, memberName As Object, arguments As Object, argumentNames As Object, typeArguments As Object, optimisticSet As Boolean, rValueBase As Boolean)
        NewLateBinding.LateSetComplex(instance, type, DirectCast(memberName, String), DirectCast(arguments, Object()), DirectCast(argumentNames, String()), DirectCast(typeArguments, System.Type()), optimisticSet, rValueBase)
    End Sub

    ''' <summary>
    ''' Gives the top-left cell's row: for B2:D9 both RangeRow and RangeColumn return 2, and for C5
    ''' the column is 3.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function RangeRow(range As Object) As Integer
        Return DirectCast(range, Excel.Range).Row
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function RangeColumn(range As Object) As Integer
        Return DirectCast(range, Excel.Range).Column
    End Function

    ''' <summary>
    ''' The Sheets collection counts chart sheets as well as worksheets.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function SheetsCount(sheets As Object) As Integer
        Return DirectCast(sheets, Excel.Sheets).Count
    End Function

    ''' <summary>
    ''' Like LateBoundGet but invokes a method. When ignoreReturn is True, the return value is
    ''' discarded.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function LateBoundCall(instance As Object, type As System.Type, memberName As Object, arguments As Object, argumentNames As Object, typeArguments As Object, copyBack As Object, ignoreReturn As Boolean) As Object
        Return NewLateBinding.LateCall(instance, type, DirectCast(memberName, String), DirectCast(arguments, Object()), DirectCast(argumentNames, String()), DirectCast(typeArguments, System.Type()), DirectCast(copyBack, Boolean()), ignoreReturn)
    End Function

    ''' <summary>
    ''' Freezing uses the split position, so set SplitRow and SplitColumn before FreezePanes:
    ''' SplitRow 1 and SplitColumn 0 freeze the top row.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub SetDisplayGridlines(window As Object, value As Boolean)
        DirectCast(window, Excel.Window).DisplayGridlines = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub SetFreezePanes(window As Object, value As Boolean)
        DirectCast(window, Excel.Window).FreezePanes = value
    End Sub

    ''' <summary>
    ''' Decimal addition throws OverflowException instead of wrapping around.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function DecimalSum(first As Decimal, second As Decimal) As Decimal
        Return first + second
    End Function

    ''' <summary>
    ''' Formats with the current culture's decimal separator.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function DecimalText(value As Decimal) As Object
        Return CStr(value)
    End Function

    ''' <summary>
    ''' IsNumeric("12.5") is True, while "abc" and Nothing are False.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function IsNumericValue(value As Object) As Boolean
        Return IsNumeric(value)
    End Function

    ''' <summary>
    ''' Replaces any existing file at the path with the given contents.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub WriteTextFile(path As Object, contents As Object)
        System.IO.File.WriteAllText(DirectCast(path, String), DirectCast(contents, String))
    End Sub

    ''' <summary>
    ''' With wait False, it returns the new process ID. With wait True, it returns 0 if the program
    ''' ends within timeout milliseconds, otherwise the process ID. A timeout of -1 waits without
    ''' limit.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ShellProgram(pathName As Object, style As AppWinStyle, wait As Boolean, timeout As Integer) As Integer
        Return Shell(DirectCast(pathName, String), style, wait, timeout)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function WorkbookCollectionCount(workbooks As Object) As Integer
        Return DirectCast(workbooks, Excel.Workbooks).Count
    End Function

    ''' <summary>
    ''' Gives VB type names such as "String" or "Integer", and "Nothing" for a null argument.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function TypeNameText(value As Object) As Object
        Return TypeName(value)
    End Function

    ''' <summary>
    ''' Uses the same late-bound rules as ObjectsAreEqual, with the result reversed.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ObjectsNotEqual(left As Object, right As Object, textCompare As Boolean) As Boolean
        Return Operators.ConditionalCompareObjectNotEqual(left, right, textCompare)
    End Function

    ''' <summary>
    ''' The &amp; operator turns both sides into strings, so 1 and 2 give "12".
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function JoinTwoValues(left As Object, right As Object) As Object
        Return left & right
    End Function

    ''' <summary>
    ''' The connection must be closed when this runs; setting it on an open connection throws
    ''' InvalidOperationException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub SetConnectionString(connection As Object, connectionString As Object)
        DirectCast(connection, System.Data.OleDb.OleDbConnection).ConnectionString = DirectCast(connectionString, String)
    End Sub

    ''' <summary>
    ''' Opens the file with its associated program. It can return Nothing when no new process is
    ''' started.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function StartFileProcess(fileName As Object) As Object
        Return System.Diagnostics.Process.Start(DirectCast(fileName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function TableRows(table As Object) As Object
        Return DirectCast(table, System.Data.DataTable).Rows
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function RowsEnumerator(rows As Object) As Object
        Return DirectCast(rows, System.Data.DataRowCollection).GetEnumerator()
    End Function

    ''' <summary>
    ''' A null database field comes back as DBNull.Value, not Nothing, and an unknown column name
    ''' throws ArgumentException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function RowField(row As Object, columnName As Object) As Object
        Return DirectCast(row, System.Data.DataRow)(DirectCast(columnName, String))
    End Function

    ''' <summary>
    ''' Unlike ObjectsAreEqual, this returns the comparison result as Object.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function EqualityResult(left As Object, right As Object, textCompare As Boolean) As Object
        Return Operators.CompareObjectEqual(left, right, textCompare)
    End Function

    ''' <summary>
    ''' Late-bound Or is bitwise on numbers and logical on Booleans, and it evaluates both operands:
    ''' 5 Or 3 gives 7.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function OrOperands(left As Object, right As Object) As Object
        Return left Or right
    End Function

    ''' <summary>
    ''' Closing an already closed connection does not throw.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub CloseOleDbConnection(connection As Object)
        DirectCast(connection, System.Data.OleDb.OleDbConnection).Close()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub SetSplitColumn(window As Object, value As Integer)
        DirectCast(window, Excel.Window).SplitColumn = value
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub SetSplitRow(window As Object, value As Integer)
        DirectCast(window, Excel.Window).SplitRow = value
    End Sub

    ''' <summary>
    ''' CDec parses text using the current culture's number format.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ValueAsDecimal(value As Object) As Decimal
        Return CDec(value)
    End Function

    ''' <summary>
    ''' The ordinal is 0-based, and Read must have returned True before any field is read.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function ReaderField(reader As Object, ordinal As Integer) As Object
        Return DirectCast(reader, System.Data.OleDb.OleDbDataReader)(ordinal)
    End Function

    ''' <summary>
    ''' True when the workbook's structure is protected, which blocks adding, deleting or moving
    ''' sheets.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function WorkbookStructureProtected(workbook As Object) As Boolean
        Return DirectCast(workbook, Excel._Workbook).ProtectStructure
    End Function

    ''' <summary>
    ''' Returns the process's current directory, which is shared with every other caller in the
    ''' process.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function CurrentFolder() As Object
        Return CurDir()
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub AssignFileDialogFileName(dialog As Object, fileName As Object)
        DirectCast(dialog, System.Windows.Forms.FileDialog).FileName = DirectCast(fileName, String)
    End Sub

    ''' <summary>
    ''' The filter is written as pairs such as "Excel files|*.xlsx|All files|*.*", and
    ''' FileDialogFilterIndex reports the chosen pair 1-based, so the second pair gives 2.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub AssignFileDialogFilter(dialog As Object, filter As Object)
        DirectCast(dialog, System.Windows.Forms.FileDialog).Filter = DirectCast(filter, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub AssignFileDialogTitle(dialog As Object, title As Object)
        DirectCast(dialog, System.Windows.Forms.FileDialog).Title = DirectCast(title, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function FileDialogFilterIndex(dialog As Object) As Integer
        Return DirectCast(dialog, System.Windows.Forms.FileDialog).FilterIndex
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function SheetContentsProtected(worksheet As Object) As Boolean
        Return DirectCast(worksheet, Excel._Worksheet).ProtectContents
    End Function

    ''' <summary>
    ''' Changes Excel's active sheet, which later calls that rely on the active sheet will see.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub ActivateWorksheet(worksheet As Object)
        DirectCast(worksheet, Excel._Worksheet).Activate()
    End Sub

    ''' <summary>
    ''' A value outside the control's Minimum to Maximum range throws ArgumentOutOfRangeException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub SetUpDownValue(upDown As Object, value As Decimal)
        DirectCast(upDown, System.Windows.Forms.NumericUpDown).Value = value
    End Sub

    ''' <summary>
    ''' Show is modeless and returns at once without waiting for the user.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub DisplayControl(control As Object)
        DirectCast(control, System.Windows.Forms.Control).Show()
    End Sub

    ''' <summary>Whether the add-in is registered.</summary>
    Private Function vxhTeTR4H1B() As Boolean
        Return RegCode <> ""
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Function DplM4Vk1jPuiXCpeJKVq() As Boolean
        ' Exposes the private RegCode check to callers outside this module.
        Return vxhTeTR4H1B()
    End Function

    ''' <summary>
    ''' Casts the text to String and forwards it with the value to the module's
    ''' WriteVersionedRegistryValue.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Sub CallWriteVersionedRegistryValue(text As Object, value As Integer)
        WriteVersionedRegistryValue(DirectCast(text, String), value)
    End Sub

End Module
End Namespace
