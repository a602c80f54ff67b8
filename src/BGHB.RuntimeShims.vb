' Static one-step helpers on the BGHB form, each taking Object arguments, casting them to a
' concrete type and making a single call. They cover WinForms controls, Excel interop workbooks,
' sheets and ranges, the Visual Basic Err object, late binding and loosely typed string and
' arithmetic operators. No state is kept between calls. A wrong argument type fails at the cast
' with InvalidCastException rather than inside the underlying call.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic.CompilerServices
Partial Public Class BGHB

    Inherits System.Windows.Forms.Form

    Friend Shared Sub ClearError()
        Err.Clear()
    End Sub

    Friend Shared Sub CloseForm(a As Object)
        CType(a, Form).Close()
    End Sub

    Friend Shared Function GetComboSelectedIndex(a As Object) As Integer
        Return CType(a, ComboBox).SelectedIndex
    End Function

    Friend Shared Function GetNumericValue(a As Object) As Decimal
        Return CType(a, NumericUpDown).Value
    End Function

    Friend Shared Function AddDecimals(a As Decimal, b As Decimal) As Decimal
        Return a + b
    End Function

    Friend Shared Function GetFormText(a As Object) As Object
        Return CType(a, Form).Text
    End Function

    ''' <summary>
    ''' When e is True, StrComp compares as text, ignoring case, so "abc" against "ABC" gives 0.
    ''' When False it compares binary. Either way the result is -1, 0 or 1.
    ''' </summary>
    Friend Shared Function CompareStrings(a As Object, b As Object, e As Boolean) As Integer
        Return StrComp(DirectCast(a, String), DirectCast(b, String), If(e, CompareMethod.Text, CompareMethod.Binary))
    End Function

    ''' <summary>
    ''' The dialog is modal, so the caller waits here until the form closes, then gets its
    ''' DialogResult.
    ''' </summary>
    Friend Shared Function ShowFormDialog(a As Object) As DialogResult
        Return CType(a, Form).ShowDialog()
    End Function

    Friend Shared Function IsCheckBoxChecked(a As Object) As Boolean
        Return CType(a, CheckBox).Checked
    End Function

    Friend Shared Function ShowMessage(a As Object, b As MsgBoxStyle, e As Object) As MsgBoxResult
        Return MsgBox(a, b, e)
    End Function

    Friend Shared Function GetValue(a As Object) As Object
        Return a
    End Function

    Friend Shared Function IsRadioChecked(a As Object) As Boolean
        Return CType(a, RadioButton).Checked
    End Function

    ''' <summary>
    ''' Wraps NewLateBinding.LateSetComplex: e is the member name, g holds the arguments with the
    ''' assigned value last, and m and n are the named-argument names and type arguments.
    ''' </summary>
    Friend Shared Sub LateSetMember(a As Object, b As Type, e As Object, g As Object, m As Object, n As Object, o As Boolean, r As Boolean)
        NewLateBinding.LateSetComplex(a, b, DirectCast(e, String), DirectCast(g, Object()), DirectCast(m, String()), DirectCast(n, Type()), o, r)
    End Sub

    Friend Shared Function GetRecordCwjj(a As Object) As Object
        Return CType(a, FLHZ_SJLY).cWJJ
    End Function

    Friend Shared Sub SetCheckBoxChecked(a As Object, b As Boolean)
        CType(a, CheckBox).Checked = b
    End Sub

    Friend Shared Function GetRecordCzml(a As Object) As Object
        Return CType(a, FLHZ_SJLY).Czml
    End Function

    ''' <summary>
    ''' Convert.ToInt32 rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4. Values outside the
    ''' Integer range throw OverflowException.
    ''' </summary>
    Friend Shared Function DecimalToInteger(a As Decimal) As Integer
        Return System.Convert.ToInt32(a)
    End Function

    Friend Shared Function GetComboText(a As Object) As Object
        Return CType(a, ComboBox).Text
    End Function

    ''' <summary>
    ''' Expects the ErrObject returned by GetErr.
    ''' </summary>
    Friend Shared Function GetErrorNumber(a As Object) As Integer
        Return CType(a, ErrObject).Number
    End Function

    ''' <summary>
    ''' Turns a Visual Basic error number into an exception object the caller can throw.
    ''' </summary>
    Friend Shared Function CreateError(a As Integer) As Object
        Return ProjectData.CreateProjectError(a)
    End Function

    Friend Shared Function GetRangeCount(a As Object) As Integer
        Return CType(a, Excel.Range).Count
    End Function

    ''' <summary>
    ''' The dimension b counts from 1, so b = 1 gives the upper bound of the first dimension.
    ''' </summary>
    Friend Shared Function GetUpperBound(a As Object, b As Integer) As Integer
        Return UBound(CType(a, Array), b)
    End Function

    ''' <summary>
    ''' Strings.Right returns the whole string when b exceeds its length and throws
    ''' ArgumentException when b is negative.
    ''' </summary>
    Friend Shared Function RightText(a As Object, b As Integer) As Object
        Return Strings.Right(DirectCast(a, String), b)
    End Function

    Friend Shared Function IsStructureProtected(a As Object) As Boolean
        Return CType(a, Excel._Workbook).ProtectStructure
    End Function

    ''' <summary>
    ''' ProgressBar.Value throws ArgumentOutOfRangeException for a value outside Minimum to Maximum,
    ''' so callers must keep b in that range.
    ''' </summary>
    Friend Shared Sub SetProgressValue(a As Object, b As Integer)
        CType(a, ProgressBar).Value = b
    End Sub

    Friend Shared Function GetProgressValue(a As Object) As Integer
        Return CType(a, ProgressBar).Value
    End Function

    Friend Shared Sub ShowControl(a As Object)
        CType(a, Control).Show()
    End Sub

    ''' <summary>
    ''' Pumps pending window messages so controls such as the progress bar repaint during long
    ''' loops. Event handlers can run again inside this call.
    ''' </summary>
    Friend Shared Sub ProcessEvents()
        Application.DoEvents()
    End Sub

    Friend Shared Sub SetTopMost(a As Object, b As Boolean)
        CType(a, Form).TopMost = b
    End Sub

    Friend Shared Function GetSheetCount(a As Object) As Integer
        Return CType(a, Excel.Sheets).Count
    End Function

    ''' <summary>
    ''' Returns whatever SharedHelpers.GetLastUsedRow reports for the cast worksheet, unchanged.
    ''' </summary>
    Friend Shared Function QuerySheet(a As Object) As Integer
        Return AddInShared.SharedHelpers.GetLastUsedRow(CType(a, Excel.Worksheet))
    End Function

    Friend Shared Function IntegerToText(a As Integer) As Object
        Return CStr(a)
    End Function

    Friend Shared Function ConcatTwo(a As Object, b As Object) As Object
        ' DirectCast needs real String values, so a number here throws. ConcatObjects accepts any
        ' values because its & operator converts them.
        Return DirectCast(a, String) & DirectCast(b, String)
    End Function

    ''' <summary>
    ''' The Boolean array o marks which arguments receive copied-back ByRef values after the call.
    ''' </summary>
    Friend Shared Function LateCallMember(a As Object, b As Type, e As Object, g As Object, m As Object, n As Object, o As Object, r As Boolean) As Object
        Return NewLateBinding.LateCall(a, b, DirectCast(e, String), DirectCast(g, Object()), DirectCast(m, String()), DirectCast(n, Type()), DirectCast(o, Boolean()), r)
    End Function

    Friend Shared Function LateGetMember(a As Object, b As Type, e As Object, g As Object, m As Object, n As Object, o As Object) As Object
        Return NewLateBinding.LateGet(a, b, DirectCast(e, String), DirectCast(g, Object()), DirectCast(m, String()), DirectCast(n, Type()), DirectCast(o, Boolean()))
    End Function

    Friend Shared Function ToUpperText(a As Object) As Object
        Return UCase(DirectCast(a, String))
    End Function

    Friend Shared Function IsContentsProtected(a As Object) As Boolean
        Return CType(a, Excel._Worksheet).ProtectContents
    End Function

    Friend Shared Function ConcatObjects(a As Object, b As Object) As Object
        ' The & operator converts both operands to strings, so 1 and 2 give "12".
        Return (a) & (b)
    End Function

    ''' <summary>
    ''' Reports whether a filter is active. ShowAllSheetData relies on this, since Excel's
    ''' ShowAllData raises an error when no filter is applied.
    ''' </summary>
    Friend Shared Function IsFilterMode(a As Object) As Boolean
        Return CType(a, Excel._Worksheet).FilterMode
    End Function

    Friend Shared Function ConcatThree(a As Object, b As Object, e As Object) As Object
        Return DirectCast(a, String) & DirectCast(b, String) & DirectCast(e, String)
    End Function

    ''' <summary>
    ''' The + is late bound: two numbers add, two strings join, and a numeric string with a number
    ''' adds numerically, so "1" + 2 gives 3.
    ''' </summary>
    Friend Shared Function AddObjects(a As Object, b As Object) As Object
        Return a + b
    End Function

    Friend Shared Sub ShowAllSheetData(a As Object)
        CType(a, Excel._Worksheet).ShowAllData()
    End Sub

    Friend Shared Function ObjectToText(a As Object) As Object
        Return CStr(a)
    End Function

    Friend Shared Sub ActivateSheet(a As Object)
        CType(a, Excel._Worksheet).Activate()
    End Sub

    Friend Shared Function GetListObjectCount(a As Object) As Integer
        Return CType(a, Excel.ListObjects).Count
    End Function

    ''' <summary>
    ''' Unlist turns the table back into a plain range. The cell data stays where it is.
    ''' </summary>
    Friend Shared Sub UnlistListObject(a As Object)
        CType(a, Excel.ListObject).Unlist()
    End Sub

    ''' <summary>
    ''' Returns a plain Boolean. CompareObjectsEqual below returns the comparison boxed as Object.
    ''' In both, e = True compares strings as text.
    ''' </summary>
    Friend Shared Function ObjectsEqual(a As Object, b As Object, e As Boolean) As Boolean
        Return Operators.ConditionalCompareObjectEqual(a, b, e)
    End Function

    Friend Shared Sub SaveWorkbook(a As Object)
        CType(a, Excel._Workbook).Save()
    End Sub

    Friend Shared Function SubtractObjects(a As Object, b As Object) As Object
        Return a - b
    End Function

    ''' <summary>
    ''' Conversion from Object rounds half to even, so "2.5" gives 2.
    ''' </summary>
    Friend Shared Function ObjectToInteger(a As Object) As Integer
        Return CType(a, Integer)
    End Function

    Friend Shared Function GetErr() As Object
        Return Err()
    End Function

    Friend Shared Function GetErrorDescription(a As Object) As Object
        Return CType(a, ErrObject).Description
    End Function

    ''' <summary>
    ''' IIf gets both values already evaluated, because they arrive as arguments, so no branch is
    ''' skipped.
    ''' </summary>
    Friend Shared Function ChooseValue(a As Boolean, b As Object, e As Object) As Object
        Return IIf(a, b, e)
    End Function

    Friend Shared Function GetTypeName(a As Object) As Object
        Return TypeName(a)
    End Function

    ''' <summary>
    ''' InStr returns a 1-based position, or 0 when b is not found, so finding "c" in "abc" gives 3.
    ''' </summary>
    Friend Shared Function FindText(a As Object, b As Object, e As CompareMethod) As Integer
        Return InStr(DirectCast(a, String), DirectCast(b, String), e)
    End Function

    Friend Shared Function CompareObjectsEqual(a As Object, b As Object, e As Boolean) As Object
        Return Operators.CompareObjectEqual(a, b, e)
    End Function

    ''' <summary>
    ''' The Or is late bound: it is bitwise on integers, so 5 Or 3 gives 7, and logical on Booleans.
    ''' </summary>
    Friend Shared Function OrObjects(a As Object, b As Object) As Object
        Return (a) Or (b)
    End Function

    Friend Shared Function ObjectToBoolean(a As Object) As Boolean
        Return CType(a, Boolean)
    End Function

    Friend Shared Sub RunHelper()
        HandleError()
    End Sub

    Friend Shared Sub RunHelperWith(a As Object)
        AddInShared.SharedHelpers.SelectAllListItems(a)
    End Sub
End Class
