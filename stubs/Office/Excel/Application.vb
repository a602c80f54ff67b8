' Stand-in for Excel's Application: open workbooks, the active sheet and selection, the clipboard of ranges,
' Application.InputBox as a small modal dialog, file pickers, print records and the events the add-in listens to.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    Public Delegate Sub WorkbookEventHandler(Wb As Workbook)
    Public Delegate Sub WorkbookBeforeCloseEventHandler(Wb As Workbook, ByRef Cancel As Boolean)
    Public Delegate Sub SheetEventHandler(Sh As Object)
    Public Delegate Sub SheetRangeEventHandler(Sh As Object, Target As Range)
    Public Delegate Sub WindowEventHandler(Wb As Workbook, Wn As Window)

    Public Class _Application
        Private BookList As Workbooks
        Friend ActiveWorkbookValue As Workbook
        Friend ClipboardRange As Range
        Friend ClipboardShape As Shape
        Friend CutCopyModeValue As XlCutCopyMode
        Private Shared ReadOnly Evaluators As New FormulaEvaluator

        ''' <summary>Each PrintOut call, as "book!sheet[!range] xN": the stand-in has no printer.</summary>
        Public ReadOnly Property PrintLog As New List(Of String)

        Public Event WorkbookOpen As WorkbookEventHandler
        Public Event NewWorkbook As WorkbookEventHandler
        Public Event WorkbookActivate As WorkbookEventHandler
        Public Event WorkbookBeforeClose As WorkbookBeforeCloseEventHandler
        ''' <summary>Stand-in event: raised after a workbook has been closed, so that views can refresh.</summary>
        Public Event WorkbookClosed As WorkbookEventHandler
        Public Event SheetActivate As SheetEventHandler
        Public Event SheetSelectionChange As SheetRangeEventHandler
        Public Event SheetChange As SheetRangeEventHandler
        ''' <summary>Raised when the stand-in window is shown, active (its workbook windows all live in that one window).</summary>
        Public Event WindowActivate As WindowEventHandler

        Public Sub New()
            BookList = New Workbooks(DirectCast(Me, Application))
        End Sub

        Friend Shared ReadOnly Property Evaluator As FormulaEvaluator
            Get
                Return Evaluators
            End Get
        End Property

        ''' <summary>
        ''' Workbook and window events are raised in this stub even while EnableEvents is False,
        ''' whereas Excel holds those back too; only the three sheet events below check it.
        ''' </summary>
        Friend Sub RaiseWorkbookOpen(wb As Workbook)
            Microsoft.Office.Tools.HostEvents.RaiseEach(WorkbookOpenEvent, wb)
            Microsoft.Office.Tools.HostEvents.RaiseEach(WorkbookActivateEvent, wb)
        End Sub
        Friend Sub RaiseWindowActivate()
            If ActiveWorkbook IsNot Nothing Then Microsoft.Office.Tools.HostEvents.RaiseEach(WindowActivateEvent, ActiveWorkbook, ActiveWindow)
        End Sub
        Friend Sub RaiseNewWorkbook(wb As Workbook)
            Microsoft.Office.Tools.HostEvents.RaiseEach(NewWorkbookEvent, wb)
            Microsoft.Office.Tools.HostEvents.RaiseEach(WorkbookActivateEvent, wb)
        End Sub
        Friend Sub RaiseWorkbookActivate(wb As Workbook)
            Microsoft.Office.Tools.HostEvents.RaiseEach(WorkbookActivateEvent, wb)
        End Sub
        Friend Sub RaiseWorkbookBeforeClose(wb As Workbook, ByRef cancel As Boolean)
            Dim c = cancel
            Microsoft.Office.Tools.HostEvents.Guard(Sub() RaiseEvent WorkbookBeforeClose(wb, c))
            cancel = c
        End Sub
        Friend Sub RaiseWorkbookClosed(wb As Workbook)
            Microsoft.Office.Tools.HostEvents.RaiseEach(WorkbookClosedEvent, wb)
        End Sub
        Friend Sub RaiseSheetActivate(sh As Worksheet)
            If EnableEvents Then Microsoft.Office.Tools.HostEvents.RaiseEach(SheetActivateEvent, sh)
        End Sub
        Friend Sub RaiseSelectionChange(sh As Worksheet, target As Range)
            If EnableEvents Then Microsoft.Office.Tools.HostEvents.RaiseEach(SheetSelectionChangeEvent, sh, target)
        End Sub
        Friend Sub RaiseSheetChange(sh As Worksheet, target As Range)
            ' The workbook is recalculated on every change in this stub, even when Calculation is
            ' manual, whereas Excel then waits for a calculate call.
            sh.Parent.Recalculate()
            If EnableEvents Then Microsoft.Office.Tools.HostEvents.RaiseEach(SheetChangeEvent, sh, target)
        End Sub

        Friend Sub SetClipboard(r As Range, mode As XlCutCopyMode)
            ClipboardRange = r
            CutCopyModeValue = mode
            Try
                Dim f = r.First
                Dim lines As New List(Of String)
                For rr = f.R1 To Math.Min(f.R2, r.Sheet.UsedRect().R2)
                    Dim cells As New List(Of String)
                    For cc = f.C1 To Math.Min(f.C2, r.Sheet.UsedRect().C2)
                        Dim c = r.Sheet.GetCell(rr, cc, False)
                        cells.Add(If(c Is Nothing, "", FormatValue(c.Value, c.NumberFormat)))
                    Next
                    lines.Add(String.Join(ControlChars.Tab, cells))
                Next
                Clipboard.SetText(String.Join(vbCrLf, lines) & vbCrLf)
            Catch
                ' no clipboard on this display: the range stays the paste source
            End Try
        End Sub

        Friend Sub RecordPrint(what As String, copies As Object)
            PrintLog.Add(what & " x" & If(IsMissing(copies), 1, CInt(copies)))
        End Sub

        ' ---- workbooks and sheets ----

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return BookList
            End Get
        End Property

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return ActiveWorkbookValue
            End Get
        End Property

        ''' <summary>
        ''' Gives the active workbook in this stub, whereas Excel gives the workbook that holds the
        ''' running macro code.
        ''' </summary>
        Public ReadOnly Property ThisWorkbook As Workbook
            Get
                Return ActiveWorkbookValue
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return If(ActiveWorkbookValue Is Nothing, Nothing, ActiveWorkbookValue.ActiveSheetValue)
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return If(ActiveWorkbookValue Is Nothing, Nothing, ActiveWorkbookValue.Sheets)
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Sheets
            End Get
        End Property

        Public ReadOnly Property ActiveWindow As Window
            Get
                Return If(ActiveWorkbookValue Is Nothing, Nothing, ActiveWorkbookValue.Windows(1))
            End Get
        End Property

        Public ReadOnly Property Windows As Windows
            Get
                Return New Windows(BookList.List.Select(Function(b) b.Windows(1)).ToList())
            End Get
        End Property

        Friend Function SelectionOf(book As Workbook) As Object
            Dim sh = book.ActiveSheetValue
            If sh Is Nothing Then Return Nothing
            If sh.SelectedShape IsNot Nothing Then Return sh.SelectedShape
            If sh.SelectionRange Is Nothing Then sh.SelectionRange = New Range(sh, New Rect(1, 1, 1, 1))
            Return sh.SelectionRange
        End Function

        Friend Function ActiveCellOf(book As Workbook) As Range
            Dim sh = book.ActiveSheetValue
            If sh Is Nothing Then Return Nothing
            Return New Range(sh, sh.ActiveCellPos)
        End Function

        Public ReadOnly Property Selection As Object
            Get
                Return If(ActiveWorkbookValue Is Nothing, Nothing, SelectionOf(ActiveWorkbookValue))
            End Get
        End Property

        Public ReadOnly Property ActiveCell As Range
            Get
                Return If(ActiveWorkbookValue Is Nothing, Nothing, ActiveCellOf(ActiveWorkbookValue))
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return DirectCast(ActiveSheet, Worksheet).Cells
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return DirectCast(ActiveSheet, Worksheet).Rows
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return DirectCast(ActiveSheet, Worksheet).Columns
            End Get
        End Property

        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                If TypeOf Cell1 Is String AndAlso CStr(Cell1).Contains("!") Then
                    Dim sheetName As String = Nothing
                    SplitSheet(CStr(Cell1), sheetName)
                    For Each wb In BookList.List
                        Dim s = wb.SheetList.FirstOrDefault(Function(x) String.Equals(x.Name, sheetName, StringComparison.OrdinalIgnoreCase))
                        If s IsNot Nothing AndAlso (wb Is ActiveWorkbookValue OrElse CStr(Cell1).Contains("[" & wb.Name & "]")) Then Return s.Range(Cell1, Cell2)
                    Next
                End If
                Return DirectCast(ActiveSheet, Worksheet).Range(Cell1, Cell2)
            End Get
        End Property

        Public Function Union(Arg1 As Range, Arg2 As Range, ParamArray more As Object()) As Range
            Dim all = {Arg1, Arg2}.Concat(more.Where(Function(m) Not IsMissing(m)).Cast(Of Range)()).ToList()
            If all.Any(Function(x) x.Sheet IsNot Arg1.Sheet) Then Throw New COMException("Union needs ranges on one sheet.")
            Return New Range(Arg1.Sheet, all.SelectMany(Function(x) x.AreaList))
        End Function

        Public Function Intersect(Arg1 As Range, Arg2 As Range, ParamArray more As Object()) As Range
            If Arg1 Is Nothing OrElse Arg2 Is Nothing Then Throw New COMException("Intersect needs two ranges.")
            Dim result = Arg1
            For Each other In {Arg2}.Concat(more.Where(Function(m) Not IsMissing(m)).Cast(Of Range)())
                If other.Sheet IsNot result.Sheet Then Return Nothing
                Dim list As New List(Of Rect)
                For Each a In result.AreaList
                    For Each b In other.AreaList
                        Dim x As Rect
                        If a.Intersect(b, x) Then list.Add(x)
                    Next
                Next
                If list.Count = 0 Then Return Nothing
                result = New Range(result.Sheet, list)
            Next
            Return result
        End Function

        Public Function [Goto](Optional Reference As Object = Nothing, Optional Scroll As Object = Nothing) As Object
            Dim r As Range
            If TypeOf Reference Is Range Then
                r = DirectCast(Reference, Range)
            Else
                Dim text = CStr(Reference).TrimStart("="c)
                Dim sheetName As String = Nothing
                SplitSheet(text, sheetName)
                r = Range(text)
            End If
            r.Sheet.Activate()
            r.Select()
            Return True
        End Function

        ' ---- state ----

        Public Property ScreenUpdating As Boolean = True
        Public Property DisplayAlerts As Boolean = True
        Public Property EnableEvents As Boolean = True
        Public Property Interactive As Boolean = True
        Public Property AskToUpdateLinks As Boolean = True
        Public Property DisplayStatusBar As Boolean = True
        Public Property DisplayFormulaBar As Boolean = True
        Public Property DisplayFullScreen As Boolean
        Public Property StatusBar As Object = False
        Public Property Calculation As XlCalculation = XlCalculation.xlCalculationAutomatic
        Public Property Cursor As XlMousePointer = XlMousePointer.xlDefault
        Public Property SheetsInNewWorkbook As Integer = 1
        Public Property Caption As String = "Microsoft Excel"
        Public Property UserName As String = Environment.UserName
        Public Property DefaultFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Public Property WindowState As XlWindowState = XlWindowState.xlMaximized
        Public Property EnableCancelKey As Object = 1
        Public Property ReferenceStyle As XlReferenceStyle = XlReferenceStyle.xlA1
        Public Property CopyObjectsWithCells As Boolean = True
        Public Property Width As Double = 1024
        Public Property Height As Double = 768
        Public Property Left As Double
        Public Property Top As Double
        Public Property ActivePrinter As String = ""

        Private VisibleValue As Boolean
        ''' <summary>Setting it shows the stand-in Excel window (ExcelWindow).</summary>
        Public Property Visible As Boolean
            Get
                Return VisibleValue
            End Get
            Set(value As Boolean)
                VisibleValue = value
                RaiseEvent VisibleChanged(Me, EventArgs.Empty)
            End Set
        End Property
        ''' <summary>Stand-in event for the window that shows this application.</summary>
        Public Event VisibleChanged As EventHandler

        Public Property CutCopyMode As Object
            Get
                Return If(ClipboardRange Is Nothing, CObj(False), CObj(CInt(CutCopyModeValue)))
            End Get
            Set(value As Object)
                If TypeOf value Is Boolean AndAlso Not CBool(value) Then ClipboardRange = Nothing
            End Set
        End Property

        Public ReadOnly Property Version As String
            Get
                ' Fixed in this stub, as is Build below, whereas Excel reports the version and
                ' build that are running.
                Return "16.0"
            End Get
        End Property

        Public ReadOnly Property Build As Integer
            Get
                Return 10000
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return "Microsoft Excel"
            End Get
        End Property

        Public ReadOnly Property OperatingSystem As String
            Get
                Return Environment.OSVersion.VersionString
            End Get
        End Property

        ''' <summary>
        ''' Gives the program's base folder in this stub, whereas Excel gives its install folder;
        ''' StartupPath and TemplatesPath below also give that base folder instead of Excel's
        ''' startup and templates folders.
        ''' </summary>
        Public ReadOnly Property Path As String
            Get
                Return AppDomain.CurrentDomain.BaseDirectory
            End Get
        End Property

        Public ReadOnly Property PathSeparator As String
            Get
                Return System.IO.Path.DirectorySeparatorChar.ToString()
            End Get
        End Property

        Public ReadOnly Property StartupPath As String
            Get
                Return AppDomain.CurrentDomain.BaseDirectory
            End Get
        End Property

        Public ReadOnly Property TemplatesPath As String
            Get
                Return AppDomain.CurrentDomain.BaseDirectory
            End Get
        End Property

        Public Property Hwnd As Integer

        Public ReadOnly Property Application As Application
            Get
                Return DirectCast(Me, Application)
            End Get
        End Property

        Public ReadOnly Property WorksheetFunction As WorksheetFunction = New WorksheetFunction

        Public ReadOnly Property International(Index As Object) As Object
            Get
                ' Only indexes 3, 4 and 5 get fixed answers in this stub and any other index gives
                ' an empty string, whereas Excel answers each index from the regional settings.
                Select Case CInt(Index)
                    Case 3 : Return "."
                    Case 4 : Return ","
                    Case 5 : Return ","
                    Case Else : Return ""
                End Select
            End Get
        End Property

        Public ReadOnly Property CommandBars As Core.CommandBars = New Core.CommandBars
        Public ReadOnly Property COMAddIns As Core.COMAddIns = New Core.COMAddIns
        Public ReadOnly Property AddIns As New List(Of Object)

        ' ---- helpers of the object model ----

        Public Function InchesToPoints(Inches As Double) As Double
            Return Inches * 72
        End Function

        Public Function CentimetersToPoints(Centimeters As Double) As Double
            Return Centimeters * 72 / 2.54
        End Function

        Public Function ConvertFormula(Formula As Object, FromReferenceStyle As XlReferenceStyle, Optional ToReferenceStyle As Object = Nothing, Optional ToAbsolute As Object = Nothing, Optional RelativeTo As Object = Nothing) As Object
            ' Returns the formula unchanged in this stub, whereas Excel converts its references
            ' between A1 and R1C1 style and to the requested absolute form.
            Return Formula
        End Function

        Public Function Evaluate(Name As Object) As Object
            If TypeOf ActiveSheet Is Worksheet Then Return DirectCast(ActiveSheet, Worksheet).Evaluate(Name)
            Return Nothing
        End Function

        Public Function Wait(Time As Object) As Boolean
            ' Returns at once in this stub, whereas Excel pauses until the given time.
            Return True
        End Function

        Public Sub Calculate()
            For Each wb In BookList.List
                wb.Recalculate()
            Next
        End Sub

        Public Sub CalculateFull()
            Calculate()
        End Sub

        Public Function Run(Macro As Object, ParamArray args As Object()) As Object
            Throw New COMException("The stand-in runs no VBA macros: " & CStr(Macro))
        End Function

        ''' <summary>
        ''' OnKey and SendKeys below do nothing in this stub, whereas Excel assigns a key to a
        ''' procedure and sends keystrokes.
        ''' </summary>
        Public Sub OnKey(Key As String, Optional Procedure As Object = Nothing)
        End Sub

        Public Sub SendKeys(Keys As Object, Optional Wait As Object = Nothing)
        End Sub

        Public Sub Quit()
            ' Closes each workbook without saving and leaves the application running in this stub,
            ' whereas Excel asks about unsaved changes when alerts are on and then exits.
            For Each wb In BookList.List.ToList()
                wb.Close(False)
            Next
        End Sub

        Public Function FileDialog(fileDialogType As Core.MsoFileDialogType) As Core.FileDialog
            Return New Core.FileDialog(fileDialogType)
        End Function

        Public Function GetOpenFilename(Optional FileFilter As Object = Nothing, Optional FilterIndex As Object = Nothing, Optional Title As Object = Nothing, Optional ButtonText As Object = Nothing, Optional MultiSelect As Object = Nothing) As Object
            Using d As New OpenFileDialog
                d.Filter = ExcelFilter(FileFilter)
                If Not IsMissing(FilterIndex) Then d.FilterIndex = CInt(FilterIndex)
                If Not IsMissing(Title) Then d.Title = CStr(Title)
                d.Multiselect = Not IsMissing(MultiSelect) AndAlso CBool(MultiSelect)
                If d.ShowDialog() <> DialogResult.OK Then Return False
                If Not d.Multiselect Then Return d.FileName
                Dim arr = Array.CreateInstance(GetType(Object), {d.FileNames.Length}, {1})
                For i = 0 To d.FileNames.Length - 1
                    arr.SetValue(d.FileNames(i), i + 1)
                Next
                Return arr
            End Using
        End Function

        Public Function GetSaveAsFilename(Optional InitialFilename As Object = Nothing, Optional FileFilter As Object = Nothing, Optional FilterIndex As Object = Nothing, Optional Title As Object = Nothing, Optional ButtonText As Object = Nothing) As Object
            Using d As New SaveFileDialog
                d.Filter = ExcelFilter(FileFilter)
                If Not IsMissing(InitialFilename) Then d.FileName = CStr(InitialFilename)
                If Not IsMissing(Title) Then d.Title = CStr(Title)
                If d.ShowDialog() <> DialogResult.OK Then Return False
                Return d.FileName
            End Using
        End Function

        ''' <summary>Excel's "Name,*.ext,Name2,*.x" filters become WinForms' "Name|*.ext|Name2|*.x".</summary>
        Private Shared Function ExcelFilter(f As Object) As String
            If IsMissing(f) Then Return "All files (*.*)|*.*"
            Dim parts = CStr(f).Split(","c)
            Dim pairs As New List(Of String)
            For i = 0 To parts.Length - 2 Step 2
                pairs.Add(parts(i).Trim() & "|" & parts(i + 1).Trim())
            Next
            Return If(pairs.Count = 0, "All files (*.*)|*.*", String.Join("|", pairs))
        End Function

        ''' <summary>Excel's InputBox: Type 8 answers a Range, 1 a number, 2 text, 4 a Boolean; Cancel answers False.</summary>
        Public Function InputBox(Prompt As String, Optional Title As Object = Nothing, Optional [Default] As Object = Nothing, Optional Left As Object = Nothing, Optional Top As Object = Nothing, Optional HelpFile As Object = Nothing, Optional HelpContextID As Object = Nothing, Optional Type As Object = Nothing) As Object
            ' Only 8, 1 and 4 are told apart in this stub; any other Type, including a sum such as
            ' 3 that Excel accepts as either kind, returns the typed text, and Left, Top and the
            ' help arguments are never read.
            Dim kind = If(IsMissing(Type), 2, CInt(Type))
            Dim def = ""
            If TypeOf [Default] Is Range Then
                def = DirectCast([Default], Range).Address()
            ElseIf Not IsMissing([Default]) Then
                def = CStr([Default])
            ElseIf kind = 8 AndAlso TypeOf Selection Is Range Then
                def = DirectCast(Selection, Range).Address()
            End If
            Do
                Dim answer As String = Nothing
                Using f As New InputBoxForm(Prompt, If(IsMissing(Title), "Input", CStr(Title)), def)
                    If f.ShowDialog() <> DialogResult.OK Then Return False
                    answer = f.Answer
                End Using
                Try
                    Select Case kind
                        Case 8
                            Return Range(answer.TrimStart("="c))
                        Case 1
                            Return CDbl(answer)
                        Case 4
                            Return CBool(answer)
                        Case Else
                            Return answer
                    End Select
                Catch ex As Exception
                    MessageBox.Show("The reference is not valid.", "Microsoft Excel")
                    def = answer
                End Try
            Loop
        End Function
    End Class

    Public Class Application
        Inherits _Application
    End Class

    ''' <summary>The small modal dialog behind Application.InputBox; a test answers it like any other modal form.</summary>
    Public Class InputBoxForm
        Inherits Form
        Public ReadOnly AnswerBox As New TextBox
        Public Sub New(prompt As String, title As String, def As String)
            Text = title
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(360, 130)
            Dim lbl As New Label With {.Text = prompt, .Location = New Point(10, 10), .Size = New Size(340, 40)}
            AnswerBox.Location = New Point(10, 55) : AnswerBox.Width = 340 : AnswerBox.Text = def
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(190, 90)}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(275, 90)}
            Controls.AddRange({lbl, AnswerBox, ok, cancel})
            AcceptButton = ok : CancelButton = cancel
        End Sub
        Public ReadOnly Property Answer As String
            Get
                Return AnswerBox.Text
            End Get
        End Property
    End Class

    ''' <summary>An Excel add-in (Application.AddIns): whether it is open.</summary>
    Public Class AddIn
        Public Property IsOpen As Boolean
    End Class
End Namespace
