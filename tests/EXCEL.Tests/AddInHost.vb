' Test helpers: start the add-in as stubs/Host does, and answer the modal windows that a job opens.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module AddInHost
    Friend App As Excel.Application
    Friend AddIn As ThisAddIn

    ''' <summary>
    ''' A new Excel stand-in with the add-in loaded (as the VSTO runtime does) and one new workbook. Each test starts
    ''' as a new user would: no window of an earlier test open and no saved settings, unless keepSettings (a restart).
    ''' </summary>
    Friend Function Start(Optional keepSettings As Boolean = False) As Excel.Application
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        If Not keepSettings Then
            ' Values are deleted one by one: Mono writes a changed key back to disk later, which would bring back a deleted key.
            Using k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\" & GetType(PublicModule).Namespace, True)
                If k IsNot Nothing Then
                    For Each n In k.GetValueNames()
                        k.DeleteValue(n)
                    Next
                End If
            End Using
        End If
        ' Mono's file dialog opens in the folder that ~/.mono/mwf_config names, and hangs if an earlier run deleted it.
        GetType(FileDialog).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("RemoveClassValue").Invoke(Nothing, {"FileDialog", "LastFolder"})
        App = New Excel.Application
        AddIn = New ThisAddIn(New Microsoft.Office.Tools.Excel.ApplicationFactory, Nothing)
        AddIn.Load(App)
        App.Workbooks.Add()
        Return App
    End Function

    Friend ReadOnly Property Ribbon As GNQ
        Get
            Return EXCEL必备工具箱.Globals.Ribbons.GNQ
        End Get
    End Property

    ' SharedState is touched only from here, after Start: Mono runs a module's initialiser when it compiles the
    ' first method that names it, and SharedState's reads Globals.ThisAddIn.
    Friend ReadOnly Property Pane As MyTaskPane
        Get
            Return PaneControl
        End Get
    End Property

    Friend ReadOnly Property PaneWindow As Microsoft.Office.Tools.CustomTaskPane
        Get
            Return TaskPane
        End Get
    End Property

    Friend ReadOnly Property ModuleExcel As Excel.Application
        Get
            Return ExcelApp
        End Get
    End Property

    ''' <summary>The registration code (PublicModule.RegCode): "" while unregistered.</summary>
    Friend Property Registration As String
        Get
            Return RegCode
        End Get
        Set(value As String)
            RegCode = value
        End Set
    End Property

    Friend ReadOnly Property LicenceAnswer As Integer
        Get
            Return CheckRight(17)
        End Get
    End Property

    Friend Property Setting(key As String) As String
        Get
            Return ReadSetting(key)
        End Get
        Set(value As String)
            WriteSetting(key, value)
        End Set
    End Property

    Friend ReadOnly Property Sheet As Excel.Worksheet
        Get
            Return App.ActiveSheet
        End Get
    End Property

    ''' <summary>An answer that closes the window with this result (a MsgBox button, OK or Cancel).</summary>
    Friend Function Reply(result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>An answer that types text into the window's text box (InputBox, Application.InputBox) and presses OK.</summary>
    Friend Function Type(text As String) As Action(Of Form)
        Return Sub(f)
                   Dim box = AllControls(f).OfType(Of TextBox)().First()
                   box.Text = text
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>An answer to an open or save file dialog: types the name(s) (a path, or "a" "b" in its folder) and presses Open/Save.</summary>
    Friend Function ChooseFile(text As String) As Action(Of Form)
        Return Sub(f)
                   Dim d = DialogOf(f)
                   Dim bf = BindingFlags.NonPublic Or BindingFlags.Instance
                   DirectCast(GetType(FileDialog).GetField("fileNameComboBox", bf).GetValue(d), ComboBox).Text = text
                   DirectCast(GetType(FileDialog).GetField("openSaveButton", bf).GetValue(d), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>An answer to a folder dialog: picks the folder and presses OK.</summary>
    Friend Function ChooseFolder(path As String) As Action(Of Form)
        Return Sub(f)
                   DirectCast(DialogOf(f), FolderBrowserDialog).SelectedPath = path
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>The common dialog (file or folder picker) that a modal window shows, if it is one.</summary>
    Private Function DialogOf(f As Form) As CommonDialog
        Return DirectCast(f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), CommonDialog)
    End Function

    Friend Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each grand In AllControls(child)
                Yield grand
            Next
        Next
    End Function

    ''' <summary>Text of a modal window: its caption and, for a message box, its message.</summary>
    Friend Function Describe(f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim msg = If(field Is Nothing, "", CStr(field.GetValue(f)))
        Return f.Text & "|" & msg
    End Function
End Module

''' <summary>
''' While it lives, answers each modal window that opens with the next answer (then with OK), and records what
''' each showed. Its timer runs inside the modal loop of the test's own thread.
''' </summary>
Friend Class Answering
    Implements IDisposable
    Private ReadOnly Answers As Queue(Of Action(Of Form))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private WithEvents Clock As New Timer With {.Interval = 50}
    Friend ReadOnly Seen As New List(Of String)

    Friend Sub New(ParamArray answers As Action(Of Form)())
        Me.Answers = New Queue(Of Action(Of Form))(answers)
        Clock.Start()
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible OrElse Handled.Contains(f) Then Continue For
            Handled.Add(f)
            Seen.Add(Describe(f))
            Dim answer = If(Answers.Count > 0, Answers.Dequeue(), Reply(DialogResult.OK))
            answer(f)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Stop()
        Clock.Dispose()
    End Sub
End Class
