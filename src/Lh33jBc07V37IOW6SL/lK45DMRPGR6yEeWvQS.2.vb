Imports EXCEL必备工具箱
Imports System.Windows.Forms
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word

Namespace Global.Lh33jBc07V37IOW6SL
    Partial Module lK45DMRPGR6yEeWvQS
        Friend Sub vgm3bqNpvYX2vTsuOrx5()
        End Sub
        ''' <summary>
        ''' Always returns True.
        ''' </summary>
        Friend Function A0Hn6eNplfyGXXf1BKkM() As Boolean
            Return True
        End Function
        ''' <summary>
        ''' Always returns False.
        ''' </summary>
        Friend Function Wyn3l9NpYdWIH2ECZHwc() As Boolean
            Return False
        End Function
        Friend Function EoFtkoNpPd3l6FHsSvZ8(a As Int32) As Object
            Return HiddenText.StringTable.GetText(a)
        End Function
        ''' <summary>
        ''' Late-bound read. The member name and arguments are resolved only at run time, so a
        ''' misspelt name fails when executed, with MissingMemberException.
        ''' </summary>
        Friend Function dYau9cNp6yX5RvB0CTsl(a As Object, b As System.Type, e As Object, g As Object, m As Object, n As Object, o As Object) As Object
            Return Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(a, b, e, g, m, n, o)
        End Function
        ''' <summary>
        ''' Late-bound assignment. Both Boolean flags are passed to LateSetComplex unchanged.
        ''' </summary>
        Friend Sub w0nW0UNpogwDIG8XLTGV(a As Object, b As System.Type, e As Object, g As Object, m As Object, n As Object, o As Boolean, r As Boolean)
            Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateSetComplex(a, b, e, g, m, n, o, r)
        End Sub
        Friend Function Bx22YtNpENneai1orxyw(a As Object, b As Int32) As Object
            Return Left(a, b)
        End Function
        ''' <summary>
        ''' InStr is 1-based and returns 0 when b is absent. It never returns a negative number.
        ''' </summary>
        Friend Function TrF0opNp428e0RCYnJUY(a As Object, b As Object, e As CompareMethod) As Int32
            Return InStr(a, b, e)
        End Function
        ''' <summary>
        ''' Mid is 1-based. A start position past the end yields an empty string.
        ''' </summary>
        Friend Function Ve3QvyNpOepoiWCFj7mm(a As Object, b As Int32, e As Int32) As Object
            Return Mid(a, b, e)
        End Function
        ''' <summary>
        ''' Returns a value below zero, zero, or above zero. With e = True the comparison is textual
        ''' and ignores case.
        ''' </summary>
        Friend Function RofO3lNpCdujYF6MOM86(a As Object, b As Object, e As Boolean) As Int32
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareString(a, b, e)
        End Function
        Friend Sub t6sxFDNpSTmnXpYRwq93(a As Object)
            DirectCast(a, Control).Show()
        End Sub
        ''' <summary>
        ''' Blocks until the user closes the box. The result names the button that was pressed.
        ''' </summary>
        Friend Function iVen1RNpz5YA08F2HtCr(a As Object, b As Microsoft.VisualBasic.MsgBoxStyle, e As Object) As Microsoft.VisualBasic.MsgBoxResult
            Return MsgBox(a, b, e)
        End Function
        ''' <summary>
        ''' The collection's indexes are zero-based, unlike the string helpers here.
        ''' </summary>
        Friend Function N0eI3YNfRXoR1kB5AtHr(a As Object) As Object
            Return DirectCast(a, TabControl).TabPages
        End Function
        Friend Sub FL0ehRNfVr2sE9XtMRuj(a As Object, b As Object)
            DirectCast(a, Control).Parent = DirectCast(b, Control)
        End Sub
        Friend Sub VLhY3SNfkjvJpm7pfk5K(a As Object, b As Object)
            DirectCast(a, Control).Tag = b
        End Sub
        Friend Function PhpI6pNfx5BaJSUQw4wk(a As Object, b As Int32) As Object
            Return DirectCast(a, TabControl.TabPageCollection).Item(b)
        End Function
        ''' <summary>
        ''' The ErrObject reflects the last recorded error. Number 0 means there is none.
        ''' </summary>
        Friend Function XBXoBMNfqkUxLthHPw2Y() As Object
            Return Err()
        End Function
        Friend Function lcX7FCNfGVaIh3S7Bkwg(a As Object) As Int32
            Return DirectCast(a, ErrObject).Number
        End Function
        Friend Sub kW32bKNfmfEUUgIS1OS6()
            HandleError()
        End Sub
        Friend Function IndhkNNfA6xrrcH9vPam(a As Int32) As Object
            ' Builds the exception that matches the given error number.
            Return Microsoft.VisualBasic.CompilerServices.ProjectData.CreateProjectError(a)
        End Function
        ''' <summary>
        ''' Resets Err, so its Number becomes 0.
        ''' </summary>
        Friend Sub bgU54DNfZbOUl9X6ZKUj()
            Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError()
        End Sub
        ''' <summary>
        ''' Conditional compares return Boolean, ready for If tests. The CompareObject forms further
        ''' down return Object and must be converted.
        ''' </summary>
        Friend Function dyxG5FNf7JuTHNtsmHIU(a As Object, b As Object, e As Boolean) As Boolean
            Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectNotEqual(a, b, e)
        End Function
        Friend Function XQf8agNfsgUcCNcgiS0G(a As Object) As Object
            Return CStr(a)
        End Function
        ''' <summary>
        ''' DirectCast accepts only a String or Nothing. A boxed number throws InvalidCastException
        ''' instead of being converted. Nothing joins as an empty string.
        ''' </summary>
        Friend Function E5B9JUNfJ3EJZrTGJSwT(a As Object, b As Object) As Object
            Return DirectCast(a, String) & DirectCast(b, String)
        End Function
        Friend Function rynNsTNfcqbQLqxYbwwK(a As Object) As Object
            ' Environ accepts a variable name or a 1-based index, and returns an empty string when
            ' nothing matches.
            Return Environ(a)
        End Function
        ''' <summary>
        ''' a should come from FreeFile. Opening a number that is already in use fails.
        ''' </summary>
        Friend Sub CiFPxBNfjrcZiZGokSHH(a As Int32, b As Object, e As Microsoft.VisualBasic.OpenMode, g As Microsoft.VisualBasic.OpenAccess, m As Microsoft.VisualBasic.OpenShare, n As Int32)
            FileOpen(a, b, e, g, m, n)
        End Sub
        ''' <summary>
        ''' a must be an Integer array. An empty array closes every open file.
        ''' </summary>
        Friend Sub Q4GKQ5NfDciCwwX723U1(a As Object)
            FileClose(DirectCast(a, Integer()))
        End Sub
        ''' <summary>
        ''' The number stays free only until FileOpen uses it, so take it right before opening.
        ''' </summary>
        Friend Function hx1vL4Nfbkue0apENq5P() As Int32
            Return FreeFile()
        End Function
        Friend Function bL4AGSNf8cYwHSJnJcA7(a As Object, b As Int32) As Object
            Return Right(a, b)
        End Function
        ''' <summary>
        ''' Nothing counts as length 0, but a non-string throws. The Len(a) wrapper further down
        ''' accepts any value.
        ''' </summary>
        Friend Function tGxTmFNfaJ1BbH8vZdIi(a As Object) As Int32
            Return Len(DirectCast(a, String))
        End Function
        Friend Function n12pUnNfBgyu8iGyKI7A(a As Object) As Object
            Return a
        End Function
        Friend Function PZLGvvNf0JuJuNpeUKmZ(a As Object, b As Object, e As Object) As Object
            Return DirectCast(a, String) & DirectCast(b, String) & DirectCast(e, String)
        End Function
        Friend Function EUhu85NfIe2lbCTSoHI8(a As Object) As Object
            Return Trim(a)
        End Function
        Friend Function oJpGUvNf3vb7v2Ryv1S2(a As Object, b As Object) As Object
            Return Format(a, b)
        End Function
        ''' <summary>
        ''' / always divides as floating point. The operand types are resolved at run time.
        ''' </summary>
        Friend Function Qc8PTtNfg0l6soMcQmOb(a As Object, b As Object) As Object
            Return (a) / (b)
        End Function
        Friend Function RNU4ccNfhw5MPFODudPn(a As Object) As Double
            Return CDbl(a)
        End Function
        Friend Function aMFABiNftEv6OETf4uwP(a As Object, b As Object) As Object
            Return (a) - (b)
        End Function
        Friend Function Qt0kyFNf5s9IuV70N2p1(a As Object, b As Object) As Object
            Return (a) * (b)
        End Function
        Friend Function xpulPjNfTch0yOdRvBwR(a As Object, b As Object, e As Boolean) As Boolean
            Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectGreater(a, b, e)
        End Function
        Friend Function Hd5ZvdNfwP3ZRT1wGNSx(token As Int32) As System.RuntimeTypeHandle
        End Function
        Friend Function gRwrlvNf97kIcaghC5IO(a As System.RuntimeTypeHandle) As System.Type
            Return System.Type.GetTypeFromHandle(a)
        End Function
        Friend Function ySdPHUNfLCMpgGXLPCpZ(a As Object, b As Object) As Object
            Return (a) + (b)
        End Function
        Friend Function ilPUsiNfpVJxUFpu2ESS(a As Object, b As Object) As Object
            Return a & b
        End Function
        Friend Sub kRjmWyNffLCv5tVy2llh(a As Int32, b As Object)
            ' b must be an Object array. Its items are written to file number a, followed by a
            ' line break.
            PrintLine(a, DirectCast(b, Object()))
        End Sub
        Friend Function svsvqbNfK4Z8AEpShKQ4(a As Int32) As Object
            Return CStr(a)
        End Function
        Friend Function mBJxT8NfXArVUwUsXEkY(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(a, b, e)
        End Function
        Friend Function ps2rVdNfMWyBS3EUwOrB(a As Object) As Boolean
            Return CBool(a)
        End Function
        Friend Function hP6FlKNfi1YPECJNUrDx(a As Object, b As System.Type, e As Object, g As Object, m As Object, n As Object, o As Object, r As Boolean) As Object
            ' Late-bound call. r asks LateCall to ignore any return value.
            Return Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateCall(a, b, e, g, m, n, o, r)
        End Function
        Friend Function JUFRMTNfdxZT0jQsWiBr(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectNotEqual(a, b, e)
        End Function
        Friend Function rosXnRNfnYQosUAAH8jY(a As Object, b As Object) As Object
            Return (a) And (b)
        End Function
        Friend Function M46MfvNfF5rQMNTcP3Wg(a As Object) As Object
            Return Not a
        End Function
        Friend Function y6Ot3UNfuHxH3gMYFwFe(a As Object, b As Object, e As Object, g As Object) As Object
            Return DirectCast(a, String) & DirectCast(b, String) & DirectCast(e, String) & DirectCast(g, String)
        End Function
        ''' <summary>
        ''' With e True, Shell waits up to g milliseconds, where -1 means no limit. It returns 0 if
        ''' the program ended in time, and otherwise the process ID.
        ''' </summary>
        Friend Function UDJodpNfW1vtZm3KujWE(a As Object, b As AppWinStyle, e As Boolean, g As Int32) As Int32
            Return Shell(a, b, e, g)
        End Function
        Friend Function iELbOENfUxE19ePCHVec(a As Object) As Object
            Return DirectCast(a, ErrObject).Description
        End Function
        ''' <summary>
        ''' Records the exception into Err.
        ''' </summary>
        Friend Sub UCpuLdNf1AXWsXO0DRvv(a As Object)
            Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(DirectCast(a, Exception))
        End Sub
        Friend Function di61CTNfQxpII4WmteHw() As Date
            Return Now
        End Function
        Friend Function fFJDBANf2mggFhZFLi7n(a As Date) As Int32
            Return Year(a)
        End Function
        ''' <summary>
        ''' Parses with the current culture's date rules, so the same text can yield different dates
        ''' on different machines.
        ''' </summary>
        Friend Function gVFN9gNflISvoRd1w538(a As Object) As Date
            Return CDate(DirectCast(a, String))
        End Function
        Friend Function iVKVxtNfYwwgVxgas1jl(a As Object, b As Object, e As Boolean) As Boolean
            Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(a, b, e)
        End Function
        Friend Function P2rw2VNfvVyt3hQ9WGUU(a As Object) As Object
            Return String.Concat(DirectCast(a, String()))
        End Function
        Friend Function NboBReNfPCYcXft4LprU(a As Object) As Object
            Return TypeName(a)
        End Function
        Friend Function HdrBlANf6qfm7CTZjVfi(a As Object) As Date
            Return CDate(a)
        End Function
        Friend Function zUWwckNfoEKKEG8Q5Xse(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectGreater(a, b, e)
        End Function
        Friend Function TFSLhsNfEbtbXuWXOUJw(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectLess(a, b, e)
        End Function
        Friend Function xeW6CfNf4jbG5WxpAOXL(a As Object, b As Object, e As Boolean) As Boolean
            Return Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectLess(a, b, e)
        End Function
        Friend Function c7qvSPNfOb3lGt8BSebC(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectGreaterEqual(a, b, e)
        End Function
        Friend Function z6Xh9CNfH92gSGRgvk2A(a As Object, b As Object, e As Boolean) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectLessEqual(a, b, e)
        End Function
        ''' <summary>
        ''' Converts an OLE Automation date number as Excel stores it. The integer part counts days
        ''' and the fraction is the time of day, so .5 is noon.
        ''' </summary>
        Friend Function XR4OaANfC9PNogC5WoH8(a As Double) As Date
            Return DateTime.FromOADate(a)
        End Function
        Friend Function Crw8aqNfSBfh022jippL(a As Object, b As Object) As Object
            Return (a) Or (b)
        End Function
        Friend Function S6iGVENfzVcqsBRYbvCY(a As Object) As Decimal
            Return CDec(a)
        End Function
        ''' <summary>
        ''' Rounds half to even: 2.5 gives 2 and 3.5 gives 4.
        ''' </summary>
        Friend Function fCvRpZNKyWU0VXcRGEV9(a As Double) As Double
            Return Math.Round(a)
        End Function
        Friend Sub UtU7EvNKrNbtxpqhZZWw(a As Object, b As Object)
            ' The filter string alternates descriptions and patterns, separated by |.
            DirectCast(a, FileDialog).Filter = b
        End Sub
        ''' <summary>
        ''' Blocks until the dialog closes. Read FileName only after an OK result.
        ''' </summary>
        Friend Function FapMmINKe1TpZNyjfCtQ(a As Object) As DialogResult
            Return DirectCast(a, CommonDialog).ShowDialog()
        End Function
        Friend Sub dcCjnFNKNSEHAQWBcNn1(a As Object, b As Object)
            DirectCast(a, FileDialog).Title = b
        End Sub
        Friend Function hCViQBNKR2EPMxYp7gLT(a As Object) As Object
            Return DirectCast(a, FileDialog).FileName
        End Function
        ''' <summary>
        ''' FilterIndex is 1-based, so the first filter pair is 1.
        ''' </summary>
        Friend Function ctjKPJNKVTDCkJvFjseL(a As Object) As Int32
            Return DirectCast(a, FileDialog).FilterIndex
        End Function
        Friend Sub dCE5w3NKkjo5Q4O0Lkxf(a As Object)
            DirectCast(a, Word._Application).Activate()
        End Sub
        Friend Function ent4wmNKxyV2VOGTilmN(a As Object) As Int32
            Return DirectCast(a, Word.Sections).Count
        End Function
        Friend Sub dlwMHjNKqk4WMkmX1UxA(a As Object)
            DirectCast(a, Word.Find).ClearFormatting()
        End Sub
        ''' <summary>
        ''' Val stops at the first character it cannot read and ignores the culture. Example: "12,5"
        ''' gives 12, and text with no leading number gives 0.
        ''' </summary>
        Friend Function RwayQ5NKG25EBZ9eEsb2(a As Object) As Double
            Return Val(CStr(a))
        End Function
        Friend Function rVILjmNKm1QjIfrKosbN(a As Object) As Int32
            ' Sheets also counts chart sheets, so this can exceed Worksheets.Count.
            Return DirectCast(a, Excel.Sheets).Count
        End Function
        ''' <summary>
        ''' Chars is zero-based, unlike Mid, Left and Right. An index past the end throws.
        ''' </summary>
        Friend Function jVkHgMNKAK7htPlFCSM2(a As Object, b As Int32) As Char
            Return DirectCast(a, String).Chars(b)
        End Function
        Friend Function dsCioUNKZaAj3O1cNj3q(a As Object) As Boolean
            Return IsEmptyValue(a)
        End Function
        Friend Function O1DnL6NK75pxFKTLInVw(a As Object, b As Object) As Boolean
            Return DirectCast(a, String).Contains(b)
        End Function
        Friend Function pK0lC9NKswUlJ0gkhRb9(a As Object) As Boolean
            Return FileIO.FileSystem.FileExists(DirectCast(a, String))
        End Function
        ''' <summary>
        ''' IIf evaluates both b and e before choosing, so neither argument may fail or rely on the
        ''' condition.
        ''' </summary>
        Friend Function Tpf4EwNKJ6RStkywHMKJ(a As Boolean, b As Object, e As Object) As Object
            Return IIf(a, b, e)
        End Function
        Friend Function lfktKuNKceg8uPyyBOqW(a As Object) As Word.WdLineStyle
            Return DirectCast(a, Word.Options).DefaultBorderLineStyle
        End Function
        Friend Function hEjCItNKjMCWO1HrU4la(a As Object) As Int32
            Return Len(a)
        End Function
        Friend Function KmIEQhNKDXf1xnlJ47fu(a As Object) As Double
            Return Val(a)
        End Function
        Friend Function nh5wJqNKba2GDUpouWtP(a As Date) As Int32
            Return Month(a)
        End Function
        Friend Function Y214hJNK8TQytqMWKWo6(a As Date) As Int32
            Return DateAndTime.Day(a)
        End Function
    End Module
End Namespace
