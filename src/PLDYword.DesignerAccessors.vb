' Lets WinForms setup code reach the PLDYword form, its controls and their properties through
' shared helpers that take and return plain Object values. Each helper DirectCasts its first
' argument to one WinForms or PLDYword type, then reads or assigns exactly one member, so a caller
' can fetch a control with a Get helper, change it with Set helpers and attach it with GetControls
' plus AddControl. Most values shared between calls are the form instance and the control objects
' held in its fields, which the getters return unchanged. The helpers do not enforce any order
' among themselves. NoInlining keeps every helper a real call instead of letting the JIT fold it
' into the caller.
Imports System.Runtime.CompilerServices

Partial Class PLDYword
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A first argument that is not a PLDYword raises InvalidCastException before anything is
    ''' stored. A Nothing second argument passes DirectCast and leaves the field as Nothing.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ApplyFolderBrowserDialog(a As Object, b As Object)
        DirectCast(a, PLDYword).FolderBrowserDialog1 = DirectCast(b, FolderBrowserDialog)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLinkLabel2(a As Object, b As Object)
        ' The value stored here is what GetLinkLabel2 returns later, so both helpers see the same
        ' LinkLabel instance.
        DirectCast(a, PLDYword).LinkLabel2 = DirectCast(b, LinkLabel)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetGroupBox4(a As Object, b As Object)
        ' Pairs with GetGroupBox4: a box stored here is the one later handed out for layout and
        ' child adds.
        DirectCast(a, PLDYword).GroupBox4 = DirectCast(b, GroupBox)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabel7(a As Object, b As Object)
        ' Label7 and Label9 are filled through these setters and read back through GetLabel7 and
        ' GetLabel9.
        DirectCast(a, PLDYword).Label7 = DirectCast(b, Label)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabel9(a As Object, b As Object)
        DirectCast(a, PLDYword).Label9 = DirectCast(b, Label)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBox1(a As Object) As Object
        ' Getters return the field as Object, so callers need another cast or another helper to
        ' use it. A field that was never assigned comes back as Nothing, and the next helper that
        ' touches a member on it throws NullReferenceException.
        Return DirectCast(a, PLDYword).GroupBox1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SuspendControlLayout(a As Object)
        ' The cast is to Control, not GroupBox, so any control or the form itself can be passed.
        DirectCast(a, Control).SuspendLayout()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBox2(a As Object) As Object
        Return DirectCast(a, PLDYword).GroupBox2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetDG(a As Object) As Object
        ' DG is the grid that the DataGridView and cell-style helpers below are written for,
        ' though they accept any instance of those types.
        Return DirectCast(a, PLDYword).DG
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub BeginInitialization(a As Object)
        ' Only objects that implement ISupportInitialize are accepted. A DataGridView qualifies,
        ' while a plain GroupBox or Label raises InvalidCastException here.
        DirectCast(a, System.ComponentModel.ISupportInitialize).BeginInit()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGroupBox4(a As Object) As Object
        Return DirectCast(a, PLDYword).GroupBox4
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetPanel1(a As Object) As Object
        Return DirectCast(a, PLDYword).Panel1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SuspendControlLayout2(a As Object)
        ' Does the same as SuspendControlLayout, so either one can be used for a given control.
        DirectCast(a, Control).SuspendLayout()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControls(a As Object) As Object
        ' Returns the Control.ControlCollection as Object. That collection, not the control
        ' itself, is the first argument AddControl expects.
        Return DirectCast(a, Control).Controls
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFileMaskBox(a As Object) As Object
        Return DirectCast(a, PLDYword).FileMask_Box
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabel3(a As Object) As Object
        Return DirectCast(a, PLDYword).Label3
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub AddControl(a As Object, b As Object)
        ' Passing a control where a collection is expected fails the first cast. Under WinForms
        ' rules, adding a control that already has a parent moves it to this collection's owner.
        DirectCast(a, Control.ControlCollection).Add(DirectCast(b, Control))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabel1(a As Object) As Object
        Return DirectCast(a, PLDYword).Label1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLocation(a As Object, b As Point)
        ' The point is taken in the client coordinates of whatever container the control ends up
        ' in.
        DirectCast(a, Control).Location = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetName(a As Object, b As Object)
        ' Name must arrive as a String or as Nothing. Any other boxed type raises
        ' InvalidCastException.
        DirectCast(a, Control).Name = DirectCast(b, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetTabIndex(a As Object, b As Integer)
        DirectCast(a, Control).TabIndex = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetGroupBoxTabStop(a As Object, b As Boolean)
        ' TabStop is set through a GroupBox cast here and through a RadioButton cast in
        ' SetRadioTabStop, so each helper accepts only its own control type.
        DirectCast(a, GroupBox).TabStop = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetMultiline(a As Object, b As Boolean)
        ' Only a TextBox is accepted. While Multiline is False, a TextBox keeps its height tied to
        ' its font, so a SetSize height mostly takes effect after this is True.
        DirectCast(a, TextBox).Multiline = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetToolTip1(a As Object) As Object
        Return DirectCast(a, PLDYword).ToolTip1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabelText(a As Object, b As Object)
        ' LinkLabel derives from Label, so link labels pass this cast as well as SetLinkLabelText.
        DirectCast(a, Label).Text = DirectCast(b, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLabelAutoSize(a As Object, b As Boolean)
        ' With AutoSize True, the label resizes itself to its text, so a Size given through
        ' SetSize can be overridden when the text or font changes.
        DirectCast(a, Label).AutoSize = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetSize(a As Object, b As Size)
        DirectCast(a, Control).Size = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabel4(a As Object) As Object
        Return DirectCast(a, PLDYword).Label4
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabel5(a As Object) As Object
        Return DirectCast(a, PLDYword).Label5
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetSearchSubdir(a As Object) As Object
        Return DirectCast(a, PLDYword).Search_Subdir
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLinkLabel1(a As Object) As Object
        Return DirectCast(a, PLDYword).LinkLabel1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetButtonAutoSize(a As Object, b As Boolean)
        ' ButtonBase covers Button, CheckBox and RadioButton, so this one helper serves all three.
        DirectCast(a, ButtonBase).AutoSize = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCheckState(a As Object, b As CheckState)
        ' CheckState Checked or Indeterminate both make CheckBox.Checked read True. Only Unchecked
        ' makes it False.
        DirectCast(a, CheckBox).CheckState = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHandCursor() As Object
        ' Hands back the shared Cursors.Hand instance as Object so it can be fed straight into
        ' SetCursor.
        Return Cursors.Hand
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCursor(a As Object, b As Object)
        DirectCast(a, Control).Cursor = DirectCast(b, Cursor)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetButtonText(a As Object, b As Object)
        DirectCast(a, ButtonBase).Text = DirectCast(b, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetToolTipText(a As Object, b As Object, e As Object)
        ' The three arguments are the ToolTip component, the control it describes and the text.
        ' The same ToolTip can hold a different text for each control.
        DirectCast(a, ToolTip).SetToolTip(DirectCast(b, Control), DirectCast(e, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetUseVisualStyleBackColor(a As Object, b As Boolean)
        DirectCast(a, ButtonBase).UseVisualStyleBackColor = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlColor() As Color
        ' SystemColors values follow the user's current system colors rather than fixed RGB
        ' values.
        Return SystemColors.Control
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetButtonBackColor(a As Object, b As Color)
        DirectCast(a, ButtonBase).BackColor = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCommand3(a As Object) As Object
        Return DirectCast(a, PLDYword).Command3
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetForeColor(a As Object, b As Color)
        DirectCast(a, Control).ForeColor = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetRightToLeft(a As Object, b As RightToLeft)
        DirectCast(a, Control).RightToLeft = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellStyleAlignment(a As Object, b As DataGridViewContentAlignment)
        ' The first argument must be a DataGridViewCellStyle object, not the grid, so a style
        ' object is obtained before these style setters are used.
        DirectCast(a, DataGridViewCellStyle).Alignment = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellStyleBackColor(a As Object, b As Color)
        DirectCast(a, DataGridViewCellStyle).BackColor = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellStyleFont(a As Object, b As Object)
        ' Accepts a boxed Font or Nothing. A Nothing font lets the cell style take its font from
        ' the grid.
        DirectCast(a, DataGridViewCellStyle).Font = DirectCast(b, Font)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWindowTextColor() As Color
        Return SystemColors.WindowText
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellStyleForeColor(a As Object, b As Color)
        DirectCast(a, DataGridViewCellStyle).ForeColor = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHighlightTextColor() As Color
        Return SystemColors.HighlightText
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetColumnHeadersHeightSizeMode(a As Object, b As DataGridViewColumnHeadersHeightSizeMode)
        ' Only a DataGridView is accepted. The mode decides whether the header row height is fixed
        ' or follows the header content.
        DirectCast(a, DataGridView).ColumnHeadersHeightSizeMode = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetGridColumns(a As Object) As Object
        ' Returns the grid's column collection as Object. No helper here adds columns to it, so
        ' callers work with it through their own cast.
        Return DirectCast(a, DataGridView).Columns
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColumn2(a As Object) As Object
        ' Column2 and Column1 are the column objects the column helpers below configure.
        Return DirectCast(a, PLDYword).Column2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetWindowColor() As Color
        Return SystemColors.Window
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControlTextColor() As Color
        Return SystemColors.ControlText
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetHighlightColor() As Color
        Return SystemColors.Highlight
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetSelectionBackColor(a As Object, b As Color)
        ' Selection colors apply only to selected cells, apart from the normal ForeColor and
        ' BackColor of the same style.
        DirectCast(a, DataGridViewCellStyle).SelectionBackColor = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetSelectionForeColor(a As Object, b As Color)
        DirectCast(a, DataGridViewCellStyle).SelectionForeColor = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetEditMode(a As Object, b As DataGridViewEditMode)
        ' EditMode decides what starts cell editing. Setting ReadOnly through SetGridReadOnly
        ' blocks edits whatever this mode is.
        DirectCast(a, DataGridView).EditMode = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetGridReadOnly(a As Object, b As Boolean)
        DirectCast(a, DataGridView).ReadOnly = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCellStyleWrapMode(a As Object, b As DataGridViewTriState)
        DirectCast(a, DataGridViewCellStyle).WrapMode = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetRowHeadersWidth(a As Object, b As Integer)
        ' RowHeadersWidth applies to the grid as a whole, while SetRowHeight targets one
        ' DataGridViewRow object such as a template row.
        DirectCast(a, DataGridView).RowHeadersWidth = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetRowHeight(a As Object, b As Integer)
        ' Needs a DataGridViewRow, not the grid, so a row object is fetched before this is called.
        DirectCast(a, DataGridViewRow).Height = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetColumn1(a As Object) As Object
        Return DirectCast(a, PLDYword).Column1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetColumnName(a As Object, b As Object)
        ' The column Name is the key for looking the column up by name in the grid's Columns
        ' collection, separate from its header text.
        DirectCast(a, DataGridViewColumn).Name = DirectCast(b, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetColumnReadOnly(a As Object, b As Boolean)
        ' Column ReadOnly locks only that column's cells, while SetGridReadOnly covers the whole
        ' grid.
        DirectCast(a, DataGridViewColumn).ReadOnly = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetColumnWidth(a As Object, b As Integer)
        DirectCast(a, DataGridViewColumn).Width = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetColumnResizable(a As Object, b As DataGridViewTriState)
        ' DataGridViewTriState.NotSet lets the column inherit resizing from the grid. True or
        ' False forces it either way.
        DirectCast(a, DataGridViewColumn).Resizable = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMoveUp(a As Object) As Object
        ' GetMoveUp and GetMoveDown return the fields 上移 and 下移 under the names shown.
        Return DirectCast(a, PLDYword).上移
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetMoveDown(a As Object) As Object
        Return DirectCast(a, PLDYword).下移
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetAutomaticDelay(a As Object, b As Integer)
        ' Setting AutomaticDelay also rewrites AutoPopDelay, InitialDelay and ReshowDelay. For
        ' example, 500 gives an AutoPopDelay of 5000, an InitialDelay of 500 and a ReshowDelay of
        ' 100. SetAutoPopDelay or SetInitialDelay must therefore run after this one, or their
        ' values are overwritten.
        DirectCast(a, ToolTip).AutomaticDelay = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetAutoPopDelay(a As Object, b As Integer)
        ' AutoPopDelay is how many milliseconds the tip stays visible while the pointer rests on
        ' the control.
        DirectCast(a, ToolTip).AutoPopDelay = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetInitialDelay(a As Object, b As Integer)
        ' InitialDelay is the number of milliseconds the pointer must rest before the tip first
        ' appears.
        DirectCast(a, ToolTip).InitialDelay = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetToolTipTitle(a As Object, b As Object)
        DirectCast(a, ToolTip).ToolTipTitle = DirectCast(b, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetButton3(a As Object) As Object
        Return DirectCast(a, PLDYword).Button3
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClearAll(a As Object) As Object
        ' GetClearAll and GetClear return the fields 全部清除 and 清除 under the names shown.
        Return DirectCast(a, PLDYword).全部清除
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetClear(a As Object) As Object
        Return DirectCast(a, PLDYword).清除
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetButton4(a As Object) As Object
        Return DirectCast(a, PLDYword).Button4
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDialogResult(a As Object, b As DialogResult)
        ' On a form shown modally, clicking a button with a DialogResult other than None closes
        ' the form and returns that value.
        DirectCast(a, Button).DialogResult = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetButton1(a As Object) As Object
        Return DirectCast(a, PLDYword).Button1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetButton2(a As Object) As Object
        Return DirectCast(a, PLDYword).Button2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetComboBoxBackColor(a As Object, b As Color)
        ' The cast is to ComboBox, so only combo boxes such as cPrint are accepted here, even
        ' though BackColor exists on every Control.
        DirectCast(a, ComboBox).BackColor = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCPrint(a As Object) As Object
        Return DirectCast(a, PLDYword).cPrint
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetDropDownStyle(a As Object, b As ComboBoxStyle)
        ' DropDownStyle DropDownList limits the box to its listed items, while DropDown also
        ' allows typed text.
        DirectCast(a, ComboBox).DropDownStyle = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFormattingEnabled(a As Object, b As Boolean)
        ' ListControl is the shared base of ComboBox and ListBox, so this helper works for either.
        DirectCast(a, ListControl).FormattingEnabled = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetNumericUpDown2(a As Object) As Object
        Return DirectCast(a, PLDYword).NumericUpDown2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetMaximum(a As Object, b As Decimal)
        ' Under NumericUpDown rules, a Maximum below the current Minimum also lowers Minimum to
        ' the new value, and Value is clamped into the new range.
        DirectCast(a, NumericUpDown).Maximum = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetUpDownTextAlign(a As Object, b As HorizontalAlignment)
        ' UpDownBase is the base class of NumericUpDown, so TextAlign is set through that cast.
        DirectCast(a, UpDownBase).TextAlign = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCXD(a As Object) As Object
        Return DirectCast(a, PLDYword).cXD
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRadioButton1(a As Object) As Object
        Return DirectCast(a, PLDYword).RadioButton1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetRadioChecked(a As Object, b As Boolean)
        ' With the default AutoCheck, checking one RadioButton unchecks the other radio buttons in
        ' the same container. RadioButton1 and RadioButton2 therefore toggle each other when they
        ' share a parent.
        DirectCast(a, RadioButton).Checked = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetRadioTabStop(a As Object, b As Boolean)
        DirectCast(a, RadioButton).TabStop = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRadioButton2(a As Object) As Object
        Return DirectCast(a, PLDYword).RadioButton2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextBox1(a As Object) As Object
        Return DirectCast(a, PLDYword).TextBox1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFSR1(a As Object) As Object
        Return DirectCast(a, PLDYword).FSR1
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetFSR2(a As Object) As Object
        Return DirectCast(a, PLDYword).FSR2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetCPDFpath(a As Object) As Object
        Return DirectCast(a, PLDYword).cPDFpath
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCheckBoxChecked(a As Object, b As Boolean)
        ' Setting Checked True leaves CheckState as Checked, and setting it False leaves
        ' Unchecked. Neither value gives Indeterminate.
        DirectCast(a, CheckBox).Checked = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabel2(a As Object) As Object
        Return DirectCast(a, PLDYword).Label2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLinkLabel2(a As Object) As Object
        Return DirectCast(a, PLDYword).LinkLabel2
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetLinkLabelText(a As Object, b As Object)
        ' Accepts only a LinkLabel, while SetLabelText also takes a LinkLabel because it derives
        ' from Label.
        DirectCast(a, LinkLabel).Text = DirectCast(b, String)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabel7(a As Object) As Object
        Return DirectCast(a, PLDYword).Label7
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabel6(a As Object) As Object
        Return DirectCast(a, PLDYword).Label6
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabel9(a As Object) As Object
        Return DirectCast(a, PLDYword).Label9
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetLabel8(a As Object) As Object
        Return DirectCast(a, PLDYword).Label8
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetAutoScaleDimensions(a As Object, b As SizeF)
        ' AutoScaleDimensions records the font or DPI size the layout was built for. WinForms
        ' compares it with the current size to scale child bounds.
        DirectCast(a, ContainerControl).AutoScaleDimensions = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetCancelButton(a As Object, b As Object)
        ' The button given here is clicked when the user presses Escape on the form. Any object
        ' that does not implement IButtonControl raises InvalidCastException.
        DirectCast(a, Form).CancelButton = DirectCast(b, IButtonControl)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetClientSize(a As Object, b As Size)
        ' ClientSize excludes the border and title bar, so the outer form is larger than this
        ' size.
        DirectCast(a, Form).ClientSize = b
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetControls2(a As Object) As Object
        ' Does the same as GetControls. When given the form, it returns the form's top-level
        ' control collection.
        Return DirectCast(a, Control).Controls
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetFont(a As Object, b As Object)
        ' Child controls without a font of their own take this font from their parent, so setting
        ' it on the form changes their text size too.
        DirectCast(a, Control).Font = DirectCast(b, Font)
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub SetMargin(a As Object, b As Padding)
        ' Only a Form is accepted here, even though Margin is defined on every Control.
        DirectCast(a, Form).Margin = b
    End Sub
End Class
