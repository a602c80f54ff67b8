' Runs a regex test on a background thread, started with F5 and aborted with Escape. Form_KeyDown
' reads the test button's caption to decide which of the two applies. Run_正则引擎 sets the status
' text and starts a thread whose entry, Run2, calls RunMatches, and 中止运行 aborts that same thread
' through the shared mythread1 field. Loading records the starting caret positions and the text
' box location, disables cross-thread call checks and applies the unchecked replace mode.
Partial Public Class RegExTest
    Inherits System.Windows.Forms.Form

    Private WithEvents testButton As System.Windows.Forms.Button
    Private WithEvents replaceModeCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents indentedInputCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents singleLineCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents multiLineCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents ignoreCaseCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents cultureInvariantCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents regExLabel As System.Windows.Forms.Label

    Dim currentTree As Integer = 0
    Dim currentText As Integer = 0
    Dim currentPosition As Point
    Dim mythread1 As System.Threading.Thread

    Public Sub New()
        InitializeComponent()
        Me.ActiveControl = Me.Controls("regExTextBox")
    End Sub

    Private Sub RegExTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = GetFormIcon(Me)
        currentTree = regExTextBox.SelectionStart
        currentText = textRichTextBox.SelectionStart
        currentPosition = Me.textRichTextBox.Location
        Me.sbpContext.Text = String.Format("", System.AppDomain.CurrentDomain.BaseDirectory, Environment.Version.ToString())
        Control.CheckForIllegalCrossThreadCalls = False
        replaceModeCheckBox.Checked = False
        ' Invoked directly, with no event args, so the unchecked replace-mode state is applied
        ' once at load.
        replaceModeCheckBox_CheckedChanged(Me, Nothing)
    End Sub

    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Reacts only to a bare F5, with no Ctrl, Alt or Shift, and only while the button shows
        ' its idle caption.
        If e.KeyCode = System.Windows.Forms.Keys.F5 AndAlso Me.testButton.Text = "开始查找" AndAlso (Not e.Control) AndAlso Not (e.Alt OrElse e.Shift) Then
            Run_正则引擎()
            Exit Sub
        End If

        If e.KeyCode = System.Windows.Forms.Keys.Escape AndAlso Me.testButton.Text = "运行中" AndAlso (Not e.Control) AndAlso (Not e.Alt) AndAlso (Not e.Shift) Then
            中止运行()
        End If
    End Sub

    Private Sub Run_正则引擎()
        Me.sbpStatus.Text = "运行中"
        mythread1 = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf Run2))
        ' A background thread does not keep the process alive once the foreground threads have
        ' ended.
        mythread1.IsBackground = True
        mythread1.Start()
    End Sub

    Private Sub Run2()
        RunMatches()
    End Sub

    Private Sub 中止运行()
        If mythread1.IsAlive Then
            mythread1.Abort()
        End If
    End Sub

End Class
