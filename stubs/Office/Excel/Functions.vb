' Stand-in for Excel's worksheet functions and a small formula evaluator (references, arithmetic and the common
' functions), so that formula cells hold a value; formulas are kept as text.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    Partial Public Class _Workbook
        ''' <summary>Evaluates every formula cell again (twice, so that one level of chained formulas settles).</summary>
        Friend Sub Recalculate()
            Dim cells = SheetList.SelectMany(Function(s) s.Data.Where(Function(kv) kv.Value.Formula IsNot Nothing).Select(Function(kv) Tuple.Create(s, kv.Key, kv.Value))).ToList()
            If cells.Count = 0 Then Return
            ' The cells are evaluated in list order for exactly two passes, so a chain of formulas
            ' more than one level deep can keep stale values. Excel instead recalculates in
            ' dependency order until every dependent cell is current.
            For pass = 1 To 2
                For Each t In cells
                    t.Item3.Value = _Application.Evaluator.Evaluate(t.Item1, t.Item3.Formula, KeyRow(t.Item2), KeyCol(t.Item2))
                Next
            Next
        End Sub
    End Class

    ''' <summary>Moves the relative references of a formula by dr rows and dc columns, as copying a cell does.</summary>
    Friend Module FormulaMover
        Private ReadOnly RefPattern As New Regex("(?<![A-Za-z_""\]'!]*[A-Za-z_])(\$?)([A-Za-z]{1,3})(\$?)(\d+)(?![\d(A-Za-z_])")
        Public Function Move(formula As String, dr As Integer, dc As Integer) As String
            If dr = 0 AndAlso dc = 0 Then Return formula
            Dim parts = formula.Split(""""c)
            For i = 0 To parts.Length - 1 Step 2
                parts(i) = RefPattern.Replace(parts(i), Function(m)
                                                            Dim col = ColumnNumber(m.Groups(2).Value), row = Integer.Parse(m.Groups(4).Value)
                                                            If m.Groups(1).Value = "" Then col += dc
                                                            If m.Groups(3).Value = "" Then row += dr
                                                            If col < 1 OrElse row < 1 Then Return "#REF!"
                                                            Return m.Groups(1).Value & ColumnLetter(col) & m.Groups(3).Value & row
                                                        End Function)
            Next
            Return String.Join("""", parts)
        End Function
    End Module

    Friend Class RefValue
        Public Sheet As Worksheet
        Public Area As Rect
        Public Iterator Function Values() As IEnumerable(Of Object)
            Dim a = Area
            Dim x As Rect
            If CLng(a.Rows) * a.Cols > 100000 AndAlso a.Intersect(Sheet.UsedRect(), x) Then a = x
            For r = a.R1 To a.R2
                For c = a.C1 To a.C2
                    Yield Outward(Sheet.GetCell(r, c, False), True)
                Next
            Next
        End Function
        Public Function First() As Object
            Return Outward(Sheet.GetCell(Area.R1, Area.C1, False), True)
        End Function
    End Class

    Friend Class FormulaEvaluator
        Public Const ErrDiv0 As Integer = -2146826281
        Public Const ErrNA As Integer = -2146826246
        Public Const ErrName As Integer = -2146826259
        Public Const ErrNum As Integer = -2146826252
        Public Const ErrRef As Integer = -2146826265
        Public Const ErrValue As Integer = -2146826273

        Private Class EvalError
            Inherits Exception
            Public ReadOnly Code As Integer
            Public Sub New(code As Integer)
                Me.Code = code
            End Sub
        End Class

        Private Sheet As Worksheet
        Private Row As Integer, Col As Integer
        Private Tokens As List(Of String)
        Private Pos As Integer
        Private Depth As Integer

        Public Function Evaluate(sheet As Worksheet, formula As String, row As Integer, col As Integer) As Object
            If Depth > 20 Then Return ErrRef
            Dim saved = Tuple.Create(Me.Sheet, Me.Row, Me.Col, Tokens, Pos)
            Depth += 1
            Try
                Me.Sheet = sheet : Me.Row = row : Me.Col = col
                Tokens = Tokenize(formula.TrimStart("="c))
                Pos = 0
                Dim v = Expr()
                If Pos < Tokens.Count Then Return ErrName
                If TypeOf v Is RefValue Then v = DirectCast(v, RefValue).First()
                If v Is Nothing Then v = 0.0
                Return v
            Catch ex As EvalError
                Return ex.Code
            Catch
                Return ErrValue
            Finally
                Depth -= 1
                Me.Sheet = saved.Item1 : Me.Row = saved.Item2 : Me.Col = saved.Item3 : Tokens = saved.Item4 : Pos = saved.Item5
            End Try
        End Function

        Private Shared ReadOnly TokenPattern As New Regex(
            "\s*(""(?:[^""]|"""")*""|'(?:[^']|'')+'!\$?[A-Za-z]{1,3}\$?\d+(?::\$?[A-Za-z]{1,3}\$?\d+)?|[^\s!:,()+\-*/^&=<>""']+!\$?[A-Za-z]{1,3}\$?\d+(?::\$?[A-Za-z]{1,3}\$?\d+)?|\$?[A-Za-z]{1,3}\$?\d+:\$?[A-Za-z]{1,3}\$?\d+|\$?[A-Za-z]{1,3}:\$?[A-Za-z]{1,3}|\d+(?:\.\d+)?(?:[eE][+\-]?\d+)?|<>|<=|>=|[A-Za-z_\u4e00-\u9fff][\w.\u4e00-\u9fff]*|[(),+\-*/^&=<>%:{};])")

        Private Shared Function Tokenize(s As String) As List(Of String)
            Dim list As New List(Of String)
            Dim i = 0
            Do While i < s.Length
                Dim m = TokenPattern.Match(s, i)
                If Not m.Success OrElse m.Index <> i Then
                    If Char.IsWhiteSpace(s(i)) Then i += 1 : Continue Do
                    Throw New EvalError(ErrName)
                End If
                list.Add(m.Groups(1).Value)
                i += m.Length
            Loop
            Return list
        End Function

        Private Function Peek() As String
            Return If(Pos < Tokens.Count, Tokens(Pos), Nothing)
        End Function

        Private Function Expr() As Object
            Dim a = Concat()
            Do While Peek() IsNot Nothing AndAlso {"=", "<>", "<", ">", "<=", ">="}.Contains(Peek())
                Dim op = Tokens(Pos) : Pos += 1
                Dim b = Concat()
                Dim c = Compare(Scalar(a), Scalar(b))
                Select Case op
                    Case "=" : a = c = 0
                    Case "<>" : a = c <> 0
                    Case "<" : a = c < 0
                    Case ">" : a = c > 0
                    Case "<=" : a = c <= 0
                    Case ">=" : a = c >= 0
                End Select
            Loop
            Return a
        End Function

        Private Shared Function Compare(a As Object, b As Object) As Integer
            If TypeOf a Is String OrElse TypeOf b Is String Then
                If TypeOf a Is Double AndAlso TypeOf b Is String Then Return -1
                If TypeOf a Is String AndAlso TypeOf b Is Double Then Return 1
                Return String.Compare(CStr(If(a, "")), CStr(If(b, "")), StringComparison.OrdinalIgnoreCase)
            End If
            ' Logical values are compared here as the numbers 1 and 0, so TRUE sorts below 2. In
            ' Excel, logical values rank above every number and all text.
            Return Num(a).CompareTo(Num(b))
        End Function

        Private Function Concat() As Object
            Dim a = Additive()
            Do While Peek() = "&"
                Pos += 1
                a = Str(Scalar(a)) & Str(Scalar(Additive()))
            Loop
            Return a
        End Function

        Private Function Additive() As Object
            Dim a = Term()
            Do While Peek() = "+" OrElse Peek() = "-"
                Dim op = Tokens(Pos) : Pos += 1
                Dim b = Term()
                a = If(op = "+", Num(Scalar(a)) + Num(Scalar(b)), Num(Scalar(a)) - Num(Scalar(b)))
            Loop
            Return a
        End Function

        Private Function Term() As Object
            Dim a = Power()
            Do While Peek() = "*" OrElse Peek() = "/"
                Dim op = Tokens(Pos) : Pos += 1
                Dim b = Num(Scalar(Power()))
                If op = "/" AndAlso b = 0 Then Throw New EvalError(ErrDiv0)
                a = If(op = "*", Num(Scalar(a)) * b, Num(Scalar(a)) / b)
            Loop
            Return a
        End Function

        Private Function Power() As Object
            Dim a = Unary()
            Do While Peek() = "^"
                Pos += 1
                a = Math.Pow(Num(Scalar(a)), Num(Scalar(Unary())))
            Loop
            Return a
        End Function

        Private Function Unary() As Object
            If Peek() = "-" Then Pos += 1 : Return -Num(Scalar(Unary()))
            If Peek() = "+" Then Pos += 1 : Return Unary()
            Dim v = Primary()
            If Peek() = "%" Then Pos += 1 : v = Num(Scalar(v)) / 100
            Return v
        End Function

        Private Function Primary() As Object
            Dim t = Peek()
            If t Is Nothing Then Throw New EvalError(ErrValue)
            Pos += 1
            If t = "(" Then
                Dim v = Expr()
                Expect(")")
                Return v
            End If
            If t.StartsWith("""") Then Return t.Substring(1, t.Length - 2).Replace("""""", """")
            If Char.IsDigit(t(0)) AndAlso Not t.Contains(":") Then
                Dim d As Double
                If Double.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
            End If
            If Peek() = "(" Then
                Pos += 1
                Dim args As New List(Of Object)
                If Peek() <> ")" Then
                    Do
                        If Peek() = "," OrElse Peek() = ")" Then args.Add(Nothing) Else args.Add(Expr())
                        If Peek() = "," Then Pos += 1 Else Exit Do
                    Loop
                End If
                Expect(")")
                Return CallFunction(t.ToUpperInvariant(), args)
            End If
            If String.Equals(t, "TRUE", StringComparison.OrdinalIgnoreCase) Then Return True
            If String.Equals(t, "FALSE", StringComparison.OrdinalIgnoreCase) Then Return False
            Dim r = ResolveRef(t)
            If r Is Nothing Then Throw New EvalError(ErrName)
            Return r
        End Function

        Private Sub Expect(s As String)
            If Peek() <> s Then Throw New EvalError(ErrValue)
            Pos += 1
        End Sub

        Private Function ResolveRef(t As String) As RefValue
            Dim sheetName As String = Nothing
            Dim refText = SplitSheet(t, sheetName)
            Dim target = Sheet
            If sheetName IsNot Nothing Then
                If t.Contains("[") Then
                    Dim book = t.Substring(t.IndexOf("["c) + 1, t.IndexOf("]"c) - t.IndexOf("["c) - 1)
                    Dim wb = Sheet.Application.Workbooks.List.FirstOrDefault(Function(w) String.Equals(w.Name, book, StringComparison.OrdinalIgnoreCase))
                    If wb Is Nothing Then Throw New EvalError(ErrRef)
                    target = wb.SheetList.FirstOrDefault(Function(s) String.Equals(s.Name, sheetName, StringComparison.OrdinalIgnoreCase))
                Else
                    target = Sheet.Parent.SheetList.FirstOrDefault(Function(s) String.Equals(s.Name, sheetName, StringComparison.OrdinalIgnoreCase))
                End If
                If target Is Nothing Then Throw New EvalError(ErrRef)
            End If
            Dim a As Rect
            If TryParseArea(refText, a) Then Return New RefValue With {.Sheet = target, .Area = a}
            Dim n = Sheet.Parent.Names.Find(t, Sheet)
            If n IsNot Nothing AndAlso n.RefersToRange IsNot Nothing Then Return New RefValue With {.Sheet = n.RefersToRange.Sheet, .Area = n.RefersToRange.First}
            Return Nothing
        End Function

        Private Shared Function Scalar(v As Object) As Object
            If TypeOf v Is RefValue Then v = DirectCast(v, RefValue).First()
            If IsErrorCode(v) Then Throw New EvalError(CInt(v))
            Return v
        End Function

        Friend Shared Function Num(v As Object) As Double
            If v Is Nothing Then Return 0
            If TypeOf v Is Double Then Return CDbl(v)
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            If TypeOf v Is Date Then Return CDate(v).ToOADate()
            Dim d As Double
            If TypeOf v Is String AndAlso Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
            ' Empty text counts as 0 in arithmetic here, whereas in Excel ="" + 1 gives #VALUE!.
            If TypeOf v Is String AndAlso CStr(v) = "" Then Return 0
            If IsNumeric(v) Then Return CDbl(v)
            Throw New EvalError(ErrValue)
        End Function

        Private Shared Function Str(v As Object) As String
            If v Is Nothing Then Return ""
            If TypeOf v Is Boolean Then Return If(CBool(v), "TRUE", "FALSE")
            If TypeOf v Is Double Then Return GeneralText(CDbl(v))
            Return CStr(v)
        End Function

        ''' <summary>All values of the arguments, ranges expanded; only numbers count where numbersOnly.</summary>
        Friend Shared Iterator Function Flatten(args As IEnumerable(Of Object)) As IEnumerable(Of Object)
            For Each a In args
                If TypeOf a Is RefValue Then
                    For Each v In DirectCast(a, RefValue).Values()
                        Yield v
                    Next
                ElseIf TypeOf a Is Range Then
                    Dim r = DirectCast(a, Range)
                    For Each area In r.AreaList
                        For Each v In New RefValue With {.Sheet = r.Sheet, .Area = area}.Values()
                            Yield v
                        Next
                    Next
                ElseIf TypeOf a Is Array Then
                    For Each v In DirectCast(a, Array)
                        Yield v
                    Next
                Else
                    Yield a
                End If
            Next
        End Function

        Friend Shared Function Numbers(args As IEnumerable(Of Object)) As List(Of Double)
            Dim list As New List(Of Double)
            For Each v In Flatten(args)
                If IsErrorCode(v) Then Throw New EvalError(CInt(v))
                ' Only numbers and dates count, even for values typed straight into the argument
                ' list. Excel's =SUM(TRUE,1) counts the direct TRUE and gives 2; this gives 1.
                If TypeOf v Is Double Then list.Add(CDbl(v))
                If TypeOf v Is Date Then list.Add(CDate(v).ToOADate())
                If TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal OrElse TypeOf v Is Short Then list.Add(Convert.ToDouble(v))
            Next
            Return list
        End Function

        Friend Shared Function CriterionMatch(v As Object, crit As Object) As Boolean
            Dim s = Str(crit)
            Dim op = "="
            For Each o In {"<>", ">=", "<=", "=", ">", "<"}
                If s.StartsWith(o) Then op = o : s = s.Substring(o.Length) : Exit For
            Next
            Dim d As Double
            Dim isNum = Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d)
            If isNum AndAlso TypeOf v Is Double Then
                Dim x = CDbl(v)
                Select Case op
                    Case "=" : Return x = d
                    Case "<>" : Return x <> d
                    Case ">" : Return x > d
                    Case "<" : Return x < d
                    Case ">=" : Return x >= d
                    Case "<=" : Return x <= d
                End Select
            End If
            Dim text = Str(v)
            Dim eq = Regex.IsMatch(text, FindState.WildcardPattern(s, True), RegexOptions.IgnoreCase)
            Select Case op
                Case "=" : Return eq
                Case "<>" : Return Not eq
                ' With text after an order operator the result is always false here, whereas
                ' Excel's COUNTIF(range,">b") compares the text alphabetically.
                Case Else : Return False
            End Select
        End Function

        Private Function CallFunction(name As String, args As List(Of Object)) As Object
            Select Case name
                ' Every argument has already been parsed and evaluated before this call, and an
                ' error such as division by zero is thrown during parsing. So =IF(TRUE,1,1/0)
                ' gives #DIV/0! here, while Excel evaluates only the chosen branch and gives 1.
                Case "IF"
                    Dim c = Scalar(args(0))
                    Dim t = If(TypeOf c Is Boolean, CBool(c), Num(c) <> 0)
                    If t Then Return If(args.Count > 1, If(args(1), 0.0), True)
                    Return If(args.Count > 2, If(args(2), 0.0), False)
                ' A computed error such as 1/0 is thrown while the arguments are parsed, before
                ' this point, so only error values read from cells are caught here. Excel's
                ' =IFERROR(1/0,0) gives 0.
                Case "IFERROR"
                    Try
                        Dim v = Scalar(args(0))
                        Return v
                    Catch ex As EvalError
                        Return Scalar(args(1))
                    End Try
                ' As with IFERROR, =ISERROR(1/0) gives #DIV/0! here rather than TRUE as in Excel.
                Case "ISERROR"
                    Try
                        Scalar(args(0))
                        Return False
                    Catch ex As EvalError
                        Return True
                    End Try
                Case "ISBLANK" : Return Scalar(args(0)) Is Nothing
                ' An error value in the argument propagates through Scalar, whereas Excel's
                ' ISNUMBER returns FALSE for an error.
                Case "ISNUMBER" : Return TypeOf Scalar(args(0)) Is Double
                Case "ROW" : Return CDbl(If(args.Count > 0 AndAlso TypeOf args(0) Is RefValue, DirectCast(args(0), RefValue).Area.R1, Row))
                Case "COLUMN" : Return CDbl(If(args.Count > 0 AndAlso TypeOf args(0) Is RefValue, DirectCast(args(0), RefValue).Area.C1, Col))
                Case "TODAY" : Return Date.Today.ToOADate()
                Case "NOW" : Return Date.Now.ToOADate()
                Case "SUBTOTAL"
                    ' Mod 100 makes codes 101 to 111 behave like 1 to 11. Those codes differ in
                    ' Excel by also leaving out manually hidden rows, and here no hidden or
                    ' filtered rows are left out for either set.
                    Dim fn = CInt(Num(Scalar(args(0)))) Mod 100
                    Dim names = {"", "AVERAGE", "COUNT", "COUNTA", "MAX", "MIN", "PRODUCT", "STDEV", "STDEVP", "SUM", "VAR", "VARP"}
                    Return WorksheetFunction.Apply(names(fn), args.Skip(1).ToArray())
                Case "INDIRECT"
                    Dim r = ResolveRef(Str(Scalar(args(0))))
                    If r Is Nothing Then Throw New EvalError(ErrRef)
                    Return r
                Case "CONCATENATE"
                    Return String.Concat(args.Select(Function(a) Str(Scalar(a))))
            End Select
            Dim plain = args.Select(Function(a) If(TypeOf a Is RefValue AndAlso (DirectCast(a, RefValue).Area.Rows > 1 OrElse DirectCast(a, RefValue).Area.Cols > 1), a, If(TypeOf a Is RefValue, Scalar(a), a))).ToArray()
            Try
                Return WorksheetFunction.Apply(name, plain)
            Catch ex As EvalError
                Throw
            Catch ex As MissingMemberException
                Throw New EvalError(ErrName)
            Catch ex As COMException
                Throw New EvalError(ErrNA)
            End Try
        End Function
    End Class

    ''' <summary>Application.WorksheetFunction: the functions compute for real on values and ranges.</summary>
    Public Class WorksheetFunction
        Friend Shared Function Apply(name As String, args As Object()) As Object
            Dim wf As New WorksheetFunction
            Dim m = GetType(WorksheetFunction).GetMethods().FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            If m Is Nothing Then Throw New MissingMemberException(name)
            Dim ps = m.GetParameters()
            Dim callArgs(ps.Length - 1) As Object
            If ps.Length > 0 AndAlso ps(ps.Length - 1).GetCustomAttributes(GetType(ParamArrayAttribute), False).Length > 0 Then
                For i = 0 To ps.Length - 2
                    callArgs(i) = If(i < args.Length, args(i), Type.Missing)
                Next
                callArgs(ps.Length - 1) = args.Skip(ps.Length - 1).ToArray()
            Else
                For i = 0 To ps.Length - 1
                    callArgs(i) = If(i < args.Length AndAlso args(i) IsNot Nothing, args(i), If(ps(i).IsOptional, ps(i).DefaultValue, Nothing))
                    If TypeOf callArgs(i) Is RefValue Then
                        Dim rv = DirectCast(callArgs(i), RefValue)
                        callArgs(i) = New Range(rv.Sheet, rv.Area)
                    End If
                Next
            End If
            Try
                Dim r = m.Invoke(wf, callArgs)
                If TypeOf r Is Integer OrElse TypeOf r Is Long Then r = Convert.ToDouble(r)
                Return r
            Catch ex As System.Reflection.TargetInvocationException
                Throw ex.InnerException
            End Try
        End Function

        Private Shared Function Nums(args As Object()) As List(Of Double)
            Dim flat = args.Select(Function(a) If(TypeOf a Is RefValue, CObj(New Range(DirectCast(a, RefValue).Sheet, DirectCast(a, RefValue).Area)), a))
            Return FormulaEvaluator.Numbers(flat)
        End Function

        Public Function Sum(ParamArray args As Object()) As Double
            Return Nums(args).Sum()
        End Function
        Public Function Product(ParamArray args As Object()) As Double
            Return Nums(args).Aggregate(1.0, Function(a, b) a * b)
        End Function
        Public Function Average(ParamArray args As Object()) As Double
            Dim n = Nums(args)
            ' CallFunction turns a COMException into #N/A, so AVERAGE of no numbers gives #N/A
            ' here where Excel gives #DIV/0!.
            If n.Count = 0 Then Throw New COMException("AVERAGE of no numbers")
            Return n.Average()
        End Function
        Public Function Max(ParamArray args As Object()) As Double
            Dim n = Nums(args)
            Return If(n.Count = 0, 0, n.Max())
        End Function
        Public Function Min(ParamArray args As Object()) As Double
            Dim n = Nums(args)
            Return If(n.Count = 0, 0, n.Min())
        End Function
        Public Function Count(ParamArray args As Object()) As Double
            Return Nums(args).Count
        End Function
        Public Function CountA(ParamArray args As Object()) As Double
            Return FormulaEvaluator.Flatten(ToRanges(args)).Count(Function(v) v IsNot Nothing AndAlso Not (TypeOf v Is String AndAlso CStr(v) = "" AndAlso False))
        End Function
        Public Function CountBlank(Range As Range) As Double
            Return FormulaEvaluator.Flatten({Range}).Count(Function(v) v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v) = "")) + CountOutsideUsed(Range)
        End Function
        Private Shared Function CountOutsideUsed(r As Range) As Double
            Dim total As Double = 0, inside As Double = 0
            For Each a In r.AreaList
                total += CDbl(a.Rows) * a.Cols
                Dim x As Rect
                If CLng(a.Rows) * a.Cols > 100000 AndAlso a.Intersect(r.Sheet.UsedRect(), x) Then inside += CDbl(x.Rows) * x.Cols Else inside += CDbl(a.Rows) * a.Cols
            Next
            Return total - inside
        End Function
        Private Shared Function ToRanges(args As Object()) As IEnumerable(Of Object)
            Return args.Select(Function(a) If(TypeOf a Is RefValue, CObj(New Range(DirectCast(a, RefValue).Sheet, DirectCast(a, RefValue).Area)), a))
        End Function
        Public Function CountIf(Range As Object, Criteria As Object) As Double
            Return FormulaEvaluator.Flatten({Range}).Count(Function(v) FormulaEvaluator.CriterionMatch(v, Criteria))
        End Function
        Public Function SumIf(Range As Object, Criteria As Object, Optional Sum_range As Object = Nothing) As Double
            Dim keys = FormulaEvaluator.Flatten({Range}).ToList()
            Dim vals = If(IsMissing(Sum_range), keys, FormulaEvaluator.Flatten({Sum_range}).ToList())
            Dim total = 0.0
            For i = 0 To Math.Min(keys.Count, vals.Count) - 1
                If FormulaEvaluator.CriterionMatch(keys(i), Criteria) AndAlso TypeOf vals(i) Is Double Then total += CDbl(vals(i))
            Next
            Return total
        End Function
        Public Function SumProduct(ParamArray args As Object()) As Double
            Dim lists = args.Select(Function(a) FormulaEvaluator.Flatten({a}).ToList()).ToList()
            Dim total = 0.0
            For i = 0 To lists(0).Count - 1
                Dim p = 1.0
                For Each l In lists
                    p *= If(TypeOf l(i) Is Double, CDbl(l(i)), 0)
                Next
                total += p
            Next
            Return total
        End Function
        Public Function Round(Arg1 As Double, Arg2 As Double) As Double
            Dim f = Math.Pow(10, Arg2)
            Return Math.Sign(Arg1) * Math.Floor(Math.Abs(Arg1) * f + 0.5 + 0.000000001) / f
        End Function
        Public Function RoundUp(Arg1 As Double, Arg2 As Double) As Double
            Dim f = Math.Pow(10, Arg2)
            Return Math.Sign(Arg1) * Math.Ceiling(Math.Abs(Arg1) * f - 0.000000001) / f
        End Function
        Public Function RoundDown(Arg1 As Double, Arg2 As Double) As Double
            Dim f = Math.Pow(10, Arg2)
            Return Math.Sign(Arg1) * Math.Floor(Math.Abs(Arg1) * f + 0.000000001) / f
        End Function
        Public Function Ceiling(Arg1 As Double, Arg2 As Double) As Double
            Return If(Arg2 = 0, 0, Math.Ceiling(Arg1 / Arg2) * Arg2)
        End Function
        Public Function Floor(Arg1 As Double, Arg2 As Double) As Double
            Return If(Arg2 = 0, 0, Math.Floor(Arg1 / Arg2) * Arg2)
        End Function
        Public Function Int(Arg1 As Double) As Double
            Return Math.Floor(Arg1)
        End Function
        Public Function Abs(Arg1 As Double) As Double
            Return Math.Abs(Arg1)
        End Function
        Public Function Power(Arg1 As Double, Arg2 As Double) As Double
            Return Math.Pow(Arg1, Arg2)
        End Function
        Public Function Sqrt(Arg1 As Double) As Double
            ' A negative argument gives NaN here rather than Excel's #NUM!.
            Return Math.Sqrt(Arg1)
        End Function
        Public Function [Mod](Arg1 As Double, Arg2 As Double) As Double
            ' A zero divisor gives NaN here (0 times an infinite floor) rather than Excel's
            ' #DIV/0!.
            Return Arg1 - Arg2 * Math.Floor(Arg1 / Arg2)
        End Function
        Public Function Large(Arg1 As Object, Arg2 As Double) As Double
            ' A k outside 1 to the count of numbers throws from ElementAt, which reaches Evaluate
            ' as #VALUE!. Excel gives #NUM!.
            Return Nums({Arg1}).OrderByDescending(Function(x) x).ElementAt(CInt(Arg2) - 1)
        End Function
        Public Function Small(Arg1 As Object, Arg2 As Double) As Double
            Return Nums({Arg1}).OrderBy(Function(x) x).ElementAt(CInt(Arg2) - 1)
        End Function
        Public Function Median(ParamArray args As Object()) As Double
            Dim n = Nums(args).OrderBy(Function(x) x).ToList()
            Return If(n.Count Mod 2 = 1, n(n.Count \ 2), (n(n.Count \ 2 - 1) + n(n.Count \ 2)) / 2)
        End Function
        Public Function StDev(ParamArray args As Object()) As Double
            Dim n = Nums(args)
            Dim m = n.Average()
            Return Math.Sqrt(n.Sum(Function(x) (x - m) * (x - m)) / (n.Count - 1))
        End Function
        Public Function Var(ParamArray args As Object()) As Double
            Dim s = StDev(args)
            Return s * s
        End Function
        Public Function Len(Arg1 As Object) As Double
            Return CStr(If(Arg1, "")).Length
        End Function
        Public Function Trim(Arg1 As Object) As String
            Return Regex.Replace(CStr(If(Arg1, "")).Trim(" "c), " {2,}", " ")
        End Function
        Public Function Clean(Arg1 As Object) As String
            Return New String(CStr(If(Arg1, "")).Where(Function(ch) AscW(ch) >= 32).ToArray())
        End Function
        Public Function Proper(Arg1 As Object) As String
            Return CultureInfo.InvariantCulture.TextInfo.ToTitleCase(CStr(If(Arg1, "")).ToLowerInvariant())
        End Function
        Public Function Upper(Arg1 As Object) As String
            Return CStr(If(Arg1, "")).ToUpperInvariant()
        End Function
        Public Function Lower(Arg1 As Object) As String
            Return CStr(If(Arg1, "")).ToLowerInvariant()
        End Function
        Public Function Left(Arg1 As Object, Optional Arg2 As Object = 1.0) As String
            Return Microsoft.VisualBasic.Left(CStr(If(Arg1, "")), CInt(If(IsMissing(Arg2), 1, Arg2)))
        End Function
        Public Function Right(Arg1 As Object, Optional Arg2 As Object = 1.0) As String
            Return Microsoft.VisualBasic.Right(CStr(If(Arg1, "")), CInt(If(IsMissing(Arg2), 1, Arg2)))
        End Function
        Public Function Mid(Arg1 As Object, Arg2 As Double, Arg3 As Double) As String
            Return Microsoft.VisualBasic.Mid(CStr(If(Arg1, "")), CInt(Arg2), CInt(Arg3))
        End Function
        Public Function Rept(Arg1 As Object, Arg2 As Double) As String
            Return String.Concat(Enumerable.Repeat(CStr(If(Arg1, "")), CInt(Arg2)))
        End Function
        Public Function Substitute(Arg1 As Object, Arg2 As Object, Arg3 As Object, Optional Arg4 As Object = Nothing) As String
            Dim s = CStr(If(Arg1, "")), a = CStr(If(Arg2, "")), b = CStr(If(Arg3, ""))
            If a = "" Then Return s
            If IsMissing(Arg4) Then Return s.Replace(a, b)
            Dim n = CInt(Arg4), idx = -1
            For i = 1 To n
                idx = s.IndexOf(a, idx + 1, StringComparison.Ordinal)
                If idx < 0 Then Return s
            Next
            Return s.Substring(0, idx) & b & s.Substring(idx + a.Length)
        End Function
        Public Function Find(Arg1 As Object, Arg2 As Object, Optional Arg3 As Object = 1.0) As Double
            Dim i = CStr(Arg2).IndexOf(CStr(Arg1), CInt(If(IsMissing(Arg3), 1, Arg3)) - 1, StringComparison.Ordinal)
            ' Through CallFunction this becomes #N/A, whereas Excel's FIND gives #VALUE! when the
            ' text is not found.
            If i < 0 Then Throw New COMException("FIND: not found")
            Return i + 1
        End Function
        Public Function Search(Arg1 As Object, Arg2 As Object, Optional Arg3 As Object = 1.0) As Double
            Dim i = CStr(Arg2).IndexOf(CStr(Arg1), CInt(If(IsMissing(Arg3), 1, Arg3)) - 1, StringComparison.OrdinalIgnoreCase)
            ' As with Find, a miss gives #N/A here instead of Excel's #VALUE!.
            If i < 0 Then Throw New COMException("SEARCH: not found")
            Return i + 1
        End Function
        Public Function Text(Arg1 As Object, Arg2 As String) As String
            Dim v = If(TypeOf Arg1 Is Date, CDate(Arg1).ToOADate(), Arg1)
            If TypeOf v Is String Then
                Dim d As Double
                If Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then v = d
            End If
            Return FormatValue(v, Arg2)
        End Function
        Public Function Value(Arg1 As Object) As Double
            Return FormulaEvaluator.Num(Arg1)
        End Function
        Public Function IsNumber(Arg1 As Object) As Boolean
            Return TypeOf Arg1 Is Double OrElse TypeOf Arg1 Is Integer OrElse TypeOf Arg1 Is Decimal OrElse TypeOf Arg1 Is Single OrElse TypeOf Arg1 Is Long
        End Function
        Public Function IsText(Arg1 As Object) As Boolean
            Return TypeOf Arg1 Is String
        End Function
        Public Function IsError(Arg1 As Object) As Boolean
            Return IsErrorCode(Arg1)
        End Function
        Public Function [And](ParamArray args As Object()) As Boolean
            ' Empty cells count as 0 and text raises an error here, so AND over a range with a
            ' blank cell is false. Excel ignores empty cells and text inside reference arguments.
            Return FormulaEvaluator.Flatten(args).All(Function(v) FormulaEvaluator.Num(v) <> 0)
        End Function
        Public Function [Or](ParamArray args As Object()) As Boolean
            Return FormulaEvaluator.Flatten(args).Any(Function(v) FormulaEvaluator.Num(v) <> 0)
        End Function
        Public Function [Not](Arg1 As Object) As Boolean
            Return FormulaEvaluator.Num(Arg1) = 0
        End Function
        Public Function Match(Arg1 As Object, Arg2 As Object, Optional Arg3 As Object = 1.0) As Double
            Dim list = FormulaEvaluator.Flatten({Arg2}).ToList()
            Dim kind = If(IsMissing(Arg3), 1, CInt(Arg3))
            If kind = 0 Then
                For i = 0 To list.Count - 1
                    If FormulaEvaluator.CriterionMatch(list(i), If(TypeOf Arg1 Is String, "=" & CStr(Arg1), Arg1)) Then Return i + 1
                Next
                Throw New COMException("MATCH: no match")
            End If
            Dim best = -1
            For i = 0 To list.Count - 1
                If list(i) Is Nothing Then Continue For
                Dim c = Range.CompareValues(list(i), If(TypeOf Arg1 Is Integer, CDbl(Arg1), Arg1))
                If (kind > 0 AndAlso c <= 0) OrElse (kind < 0 AndAlso c >= 0) Then best = i
            Next
            If best < 0 Then Throw New COMException("MATCH: no match")
            Return best + 1
        End Function
        Public Function VLookup(Arg1 As Object, Arg2 As Object, Arg3 As Object, Optional Arg4 As Object = True) As Object
            Dim r = DirectCast(Arg2, Range)
            Dim a = r.First
            Dim exact = Not IsMissing(Arg4) AndAlso Not CBool(Arg4)
            Dim col = CInt(Arg3)
            Dim hit = -1
            For i = a.R1 To Math.Min(a.R2, r.Sheet.UsedRect().R2)
                Dim v = Outward(r.Sheet.GetCell(i, a.C1, False), True)
                If v Is Nothing Then Continue For
                Dim key = If(TypeOf Arg1 Is Integer, CDbl(Arg1), Arg1)
                Dim c = Range.CompareValues(v, key)
                If c = 0 Then hit = i : Exit For
                If Not exact AndAlso c < 0 Then hit = i
            Next
            If hit < 0 Then Throw New COMException("VLOOKUP: no match")
            ' The column number is not checked against the table width, so a column past the right
            ' edge reads that sheet cell instead of giving Excel's #REF!.
            Return Outward(r.Sheet.GetCell(hit, a.C1 + col - 1, False), False)
        End Function
        Public Function HLookup(Arg1 As Object, Arg2 As Object, Arg3 As Object, Optional Arg4 As Object = True) As Object
            ' Arg4 is ignored and only exact matches are found, unlike Excel, which by default
            ' finds an approximate match in sorted data. The row number is also not checked
            ' against the table.
            Dim r = DirectCast(Arg2, Range)
            Dim a = r.First
            For c = a.C1 To a.C2
                If Range.CompareValues(Outward(r.Sheet.GetCell(a.R1, c, False), True), Arg1) = 0 Then Return Outward(r.Sheet.GetCell(a.R1 + CInt(Arg3) - 1, c, False), False)
            Next
            Throw New COMException("HLOOKUP: no match")
        End Function
        Public Function Index(Arg1 As Object, Arg2 As Double, Optional Arg3 As Object = Nothing) As Object
            If TypeOf Arg1 Is Range Then
                Dim r = DirectCast(Arg1, Range)
                Dim a = r.First
                Dim rr = CInt(Arg2), cc = If(IsMissing(Arg3), 1, CInt(Arg3))
                If a.Rows = 1 AndAlso IsMissing(Arg3) Then cc = rr : rr = 1
                ' Row and column are not checked against the area, so an index past its edge reads
                ' a neighbouring sheet cell instead of giving Excel's #REF!.
                Return Outward(r.Sheet.GetCell(a.R1 + rr - 1, a.C1 + cc - 1, False), False)
            End If
            Dim arr = DirectCast(Arg1, Array)
            If arr.Rank = 1 Then Return arr.GetValue(arr.GetLowerBound(0) + CInt(Arg2) - 1)
            Return arr.GetValue(arr.GetLowerBound(0) + CInt(Arg2) - 1, arr.GetLowerBound(1) + If(IsMissing(Arg3), 1, CInt(Arg3)) - 1)
        End Function
        Public Function Transpose(Arg1 As Object) As Object
            Dim src = If(TypeOf Arg1 Is Range, DirectCast(Arg1, Range).Value2, Arg1)
            Dim arr = TryCast(src, Array)
            If arr Is Nothing Then Return src
            If arr.Rank = 1 Then
                Dim res = Array.CreateInstance(GetType(Object), {arr.Length, 1}, {1, 1})
                For i = 0 To arr.Length - 1
                    res.SetValue(arr.GetValue(arr.GetLowerBound(0) + i), i + 1, 1)
                Next
                Return res
            End If
            Dim rows = arr.GetLength(0), cols = arr.GetLength(1)
            If rows = 1 Then
                Dim res1 = Array.CreateInstance(GetType(Object), {cols}, {1})
                For j = 0 To cols - 1
                    res1.SetValue(arr.GetValue(arr.GetLowerBound(0), arr.GetLowerBound(1) + j), j + 1)
                Next
                Return res1
            End If
            Dim t = Array.CreateInstance(GetType(Object), {cols, rows}, {1, 1})
            For i = 0 To rows - 1
                For j = 0 To cols - 1
                    t.SetValue(arr.GetValue(arr.GetLowerBound(0) + i, arr.GetLowerBound(1) + j), j + 1, i + 1)
                Next
            Next
            Return t
        End Function
        Public Function Pmt(Arg1 As Double, Arg2 As Double, Arg3 As Double, Optional Arg4 As Object = 0.0, Optional Arg5 As Object = 0.0) As Double
            Return Financial.Pmt(Arg1, Arg2, Arg3, CDbl(If(IsMissing(Arg4), 0, Arg4)), If(CDbl(If(IsMissing(Arg5), 0, Arg5)) <> 0, DueDate.BegOfPeriod, DueDate.EndOfPeriod))
        End Function
        Public Function Fv(Arg1 As Double, Arg2 As Double, Arg3 As Double, Optional Arg4 As Object = 0.0, Optional Arg5 As Object = 0.0) As Double
            Return Financial.FV(Arg1, Arg2, Arg3, CDbl(If(IsMissing(Arg4), 0, Arg4)), If(CDbl(If(IsMissing(Arg5), 0, Arg5)) <> 0, DueDate.BegOfPeriod, DueDate.EndOfPeriod))
        End Function
        Public Function Pv(Arg1 As Double, Arg2 As Double, Arg3 As Double, Optional Arg4 As Object = 0.0, Optional Arg5 As Object = 0.0) As Double
            Return Financial.PV(Arg1, Arg2, Arg3, CDbl(If(IsMissing(Arg4), 0, Arg4)), If(CDbl(If(IsMissing(Arg5), 0, Arg5)) <> 0, DueDate.BegOfPeriod, DueDate.EndOfPeriod))
        End Function
        Public Function NetworkDays(Arg1 As Object, Arg2 As Object, Optional Arg3 As Object = Nothing) As Double
            Dim a = Date.FromOADate(FormulaEvaluator.Num(Arg1)), b = Date.FromOADate(FormulaEvaluator.Num(Arg2))
            Dim holidays = If(IsMissing(Arg3), New List(Of Double), Nums({Arg3}))
            Dim n = 0
            Dim d = If(a <= b, a, b)
            Do While d <= If(a <= b, b, a)
                If d.DayOfWeek <> DayOfWeek.Saturday AndAlso d.DayOfWeek <> DayOfWeek.Sunday AndAlso Not holidays.Contains(d.ToOADate()) Then n += 1
                d = d.AddDays(1)
            Loop
            Return If(a <= b, n, -n)
        End Function
    End Class
End Namespace
