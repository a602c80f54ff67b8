' Docks a tab-strip form inside an outside window whose handle is passed in, with one button per
' open Excel workbook; clicking a button activates that workbook. The constructor reparents the
' form, attaches a NativeWindowListener to a child of the host window, and wires the events. Load,
' the refresh icon and the rename and close menu items all rebuild the buttons through the shared
' FillTab, which walks every bar in TabBarsByWindow. ArrangeTabs decides which buttons fit between
' Tab起始位置 and 32 pixels short of the right edge, hides the rest and shows HScrollBar1, whose
' Scroll handler hides one end button and rearranges from the other. Closing the form removes its
' entry from TabBarsByWindow, keyed by the parent handle.
Imports System.Management
Public Class MultiTabForm

    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

    Private Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal hWnd1 As Integer, ByVal hWnd2 As Integer, ByVal lpsz1 As String, ByVal lpsz2 As String) As Integer

    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal msg As Integer, ByVal wp As Integer, ByVal lp As Integer) As Integer

    Private Declare Function SetParent Lib "user32" (ByVal ChildhWnd As Integer, ByVal NewPwhwd As Integer) As Integer

    Private Declare Function GetActiveWindow Lib "user32" () As Integer

    Private Declare Function SetActiveWindow Lib "user32" (ByVal hWnd As Integer) As Integer

    ''' <summary>
    ''' Host window handle, used as this form's key in TabBarsByWindow when the form closes.
    ''' </summary>
    Dim _ParentHandle As Integer = 0

    Public Tab间隔宽度 As Integer = 1
    ''' <summary>
    ''' Field initializers run in order, so this starts at 1 + 75 = 76 pixels; the constructor may
    ''' drop it to 51.
    ''' </summary>
    Public Tab起始位置 As Integer = Tab间隔宽度 + 75

    Public Sub New(ByVal ExHwnd As Integer)

        Dim ChildHandle As Integer
        Try '如果代码有错，捕获错误信息

            Me.InitializeComponent()

            _ParentHandle = ExHwnd

            '把窗体设置成子窗体，
            SetParent(CInt(Me.Handle), ExHwnd)

            ' Finds the host window's child whose NativeWindowListener will be attached below.
            ChildHandle = FindChildWindow(ExHwnd, "")

            ' Below version 15 a single shared listener is re-pointed at the newest child, while
            ' later versions keep one listener per host window, created only the first time that
            ' host is seen.
            If ExcelVersion < 15 Then
                If TabBarDocking.TabBarHook.SharedWindowListener Is Nothing Then
                    TabBarDocking.TabBarHook.SharedWindowListener = New NativeWindowListener
                End If
                TabBarDocking.TabBarHook.SharedWindowListener.AssignHandle(CType(ChildHandle, IntPtr))
            Else
                If Not TabBarDocking.TabBarHook.ListenersByWindow.Keys.Contains(ExHwnd) Then
                    TabBarDocking.TabBarHook.ListenersByWindow(ExHwnd) = New NativeWindowListener
                    TabBarDocking.TabBarHook.ListenersByWindow(ExHwnd).AssignHandle(CType(ChildHandle, IntPtr))
                End If
            End If

            ' When ReadSetting returns nothing, the print icon is hidden and the tabs start 25
            ' pixels further left (1 + 50 = 51).
            If ReadSetting("") = "" Then
                Tab起始位置 = Tab间隔宽度 + 50
                PicPrint.Visible = False
            End If

            'UserPaint属性设置为True，用来激活WM_PAINT信息
            Me.SetStyle(ControlStyles.UserPaint, True)

            '设置双缓冲画图
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

            Me.SetStyle(ControlStyles.DoubleBuffer, True)

        Catch tex As Exception                  '捕获错误信息

            ' Errors are only shown to the user, and the event wiring below still runs after a
            ' failure.
            MsgBox(tex.Message, MsgBoxStyle.OkOnly)

        End Try

        AddHandler Me.Closed, AddressOf Me.MultiTabForm_Closed

        '捕获窗体加载事件，以便程序操作窗体
        AddHandler Load, AddressOf MultiTabForm_Load

        AddHandler Me.SizeChanged, AddressOf MultiTab_Resize

        AddHandler PictureBox1.Click, AddressOf PictureBox1_Click
        AddHandler PictureBox2.Click, AddressOf PictureBox2_Click
        AddHandler PicPrint.Click, AddressOf PicPrint_Click
        AddHandler 改名ToolStripMenuItem.Click, AddressOf 改名ToolStripMenuItem_Click
        AddHandler 关闭其他工作簿ToolStripMenuItem.Click, AddressOf 关闭其他工作簿ToolStripMenuItem_Click
        AddHandler 关闭所有工作簿ToolStripMenuItem.Click, AddressOf 关闭所有工作簿ToolStripMenuItem_Click
        AddHandler 打开文档所在文件夹ToolStripMenuItem.Click, AddressOf 打开文档所在文件夹ToolStripMenuItem_Click
        AddHandler SX.Click, AddressOf SX_Click
    End Sub

    ''' <summary>
    ''' Exposes the host handle that MultiTabForm_Closed uses as the dictionary key.
    ''' </summary>
    Public Property ParentHandle As Integer
        Get
            Return _ParentHandle
        End Get
        Set(ByVal value As Integer)
            _ParentHandle = value
        End Set
    End Property

    Private Function FindChildWindow(ByVal ParentHwnd As Integer, ByVal ClassName As String) As Integer
        ' Passing 0 as the second handle searches from the first child, and Nothing as the title
        ' means only the class name filters the match.
        Return FindWindowEx(ParentHwnd, 0, ClassName, Nothing)
    End Function

    ''' <summary>Puts one tab per open workbook on each tab bar (the menu YJmenu on each tab) and marks the active one.</summary>
    Public Shared Sub FillTab()
        ' Each bar is rebuilt the same way, so every docked strip lists all open workbooks.
        For Each Bar In TabBarDocking.TabBarHook.TabBarsByWindow.Values
            ' The list is copied first because disposing a button removes it from Bar.Controls,
            ' which would otherwise change under the loop.
            For Each OldTab In Bar.Controls.OfType(Of ButtonEX)().ToList()
                OldTab.Dispose()
            Next
            For Each Book As Excel.Workbook In ExcelApp.Workbooks
                ' Each tab shares the bar's YJmenu, so MenuBook can later read the workbook name
                ' from the tab the menu was opened on.
                Dim NewTab As New ButtonEX With {.Text = Book.Name, .FullName = Book.FullName, .AutoSize = True, .Height = 22, .ContextMenuStrip = Bar.YJmenu}
                AddHandler NewTab.Click, AddressOf Bar.Tab_Click
                Bar.Controls.Add(NewTab)
            Next
            ' True anchors the layout on the first visible tab.
            Bar.ArrangeTabs(Bar.Controls.OfType(Of ButtonEX)().ToList(), True)
        Next
    End Sub

    '单击标签（或更多标签菜单中的一项）激活其工作簿
    Private Sub Tab_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' sender is late-bound, so this works both for a ButtonEX tab and for a ToolStripMenuItem
        ' from the more-tabs menu, since each carries the workbook name in Text.
        CType(ExcelApp.Workbooks(sender.Text), Excel._Workbook).Activate()
    End Sub

    '右键菜单所在标签的工作簿
    Private Function MenuBook() As Excel.Workbook
        ' SourceControl is the tab the context menu was opened on, and its Text is the workbook
        ' name.
        Return ExcelApp.Workbooks(YJmenu.SourceControl.Text)
    End Function

    Private Sub MultiTabForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        FillTab()
    End Sub

    Private Sub MultiTabForm_Closed(ByVal sender As Object, ByVal e As EventArgs)
        ' Removing the entry keeps FillTab from touching this form after it is gone.
        TabBarDocking.TabBarHook.TabBarsByWindow.Remove(_ParentHandle)
    End Sub

    Private Sub MultiTab_Resize(ByVal sender As Object, ByVal e As EventArgs)
        ' Resizing re-lays the tabs anchored on the first visible one.
        ArrangeTabs(Controls.OfType(Of ButtonEX)().ToList(), True)
    End Sub

    '显示更多标签：列出所有工作簿
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' A new menu is built on each click, so it always matches the workbooks open at that
        ' moment.
        Dim Books As New ContextMenuStrip
        For Each Book As Excel.Workbook In ExcelApp.Workbooks
            Books.Items.Add(Book.Name, Nothing, AddressOf Tab_Click)
        Next
        ' Shows the menu just below the icon.
        Books.Show(PictureBox1, 0, PictureBox1.Height)
    End Sub

    '打印此工作表
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs)
        ExcelApp.ActiveSheet.PrintOut()
    End Sub

    Private Sub PicPrint_Click(ByVal sender As Object, ByVal e As EventArgs)
        ExcelApp.ActiveSheet.PrintOut()
    End Sub

    Private Sub SX_Click(ByVal sender As Object, ByVal e As EventArgs)
        FillTab()
    End Sub

    '改名：工作簿另存为新文件名，并删除原文件
    Private Sub 改名ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Book As Excel.Workbook = MenuBook()
        Dim OldName As String = Book.FullName
        ' InputBox returns an empty string when cancelled, which exits below, as does an unchanged
        ' name.
        Dim NewName As String = InputBox("新的文件名:", "改名", Book.Name)
        If NewName = "" Or NewName = Book.Name Then Exit Sub
        ' Saves under the new name in the same folder, then deletes the old file so only the
        ' renamed copy remains.
        Book.SaveAs(IO.Path.Combine(Book.Path, NewName))
        If IO.File.Exists(OldName) Then Kill(OldName)
        FillTab()
    End Sub

    Private Sub 关闭其他工作簿ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Keep As Excel.Workbook = MenuBook()
        For Each Book As Excel.Workbook In ExcelApp.Workbooks
            ' Compares object references to skip the workbook whose tab opened the menu.
            If Book IsNot Keep Then Book.Close()
        Next
        FillTab()
    End Sub

    Private Sub 关闭所有工作簿ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        For Each Book As Excel.Workbook In ExcelApp.Workbooks
            Book.Close()
        Next
        FillTab()
    End Sub

    Private Sub 打开文档所在文件夹ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens the workbook's folder with its default shell handler.
        Process.Start(MenuBook().Path)
    End Sub

    '排列各选项卡位置
    Private Sub ArrangeTabs(ByRef ButtonList As List(Of ButtonEX), ByVal IsClick As Boolean)

        Dim TotalLeft As Integer    '按钮计算位置

        Dim ButtonDetail As ButtonEX

        Dim ButtonIndex As Integer

        Dim IsHidden As Boolean     '排列过程中有标签被隐藏

        Dim IsStarted As Boolean    '已找到第一个可见标签

        Dim HasHidden As Boolean    '存在隐藏的标签

        Dim ActiveWookBookName As String

        TotalLeft = Tab起始位置
        IsHidden = False
        HScrollBar1.Visible = False     '滚动条不可见
        IsStarted = False

        '设置当前工作簿对应的标签为选中
        If ExcelApp.ActiveWorkbook IsNot Nothing Then
            ActiveWookBookName = ExcelApp.ActiveWorkbook.FullName
            ' Marks only the tab whose full path matches the active workbook; when no workbook is
            ' active, the selections are left unchanged.
            For ButtonIndex = 0 To ButtonList.Count - 1
                ButtonDetail = ButtonList(ButtonIndex)    '按钮对象
                If ButtonDetail.FullName = ActiveWookBookName Then
                    ButtonDetail.Selected = True
                Else
                    ButtonDetail.Selected = False
                End If
            Next
        End If

        If IsClick = True Then
            IsHidden = False
            IsStarted = False
            TotalLeft = Tab起始位置

            '从第一个可见标签开始往右排列，超出宽度的标签隐藏
            For ButtonIndex = 0 To ButtonList.Count - 1
                ButtonDetail = ButtonList(ButtonIndex)
                ' Tabs before the first visible one stay hidden, which is how a scrolled-off left
                ' side is preserved.
                If ButtonDetail.Visible = True Then IsStarted = True
                If IsStarted = True Then
                    ' Example: width 400, start 76, gap 1, tabs 100 wide: 177 and 278 fit under
                    ' 368, but 379 does not, so the third tab is hidden and the loop stops.
                    If TotalLeft + (ButtonDetail.Width + Tab间隔宽度) < Me.Width - 32 Then
                        ButtonDetail.Visible = True
                        TotalLeft = TotalLeft + (ButtonDetail.Width + Tab间隔宽度)
                    Else
                        ButtonDetail.Visible = False
                        IsHidden = True
                        Exit For
                    End If
                End If
            Next

            '没有标签被隐藏，则从右往左补充显示标签
            If IsHidden = False Then
                ' Remaining room, counted from the right: with the numbers above, 400 - 32 - 76 =
                ' 292, so tabs are shown from the end while room exceeds 101 (292, then 191), and
                ' the loop stops at 90.
                TotalLeft = Me.Width - 32 - Tab起始位置
                For ButtonIndex = ButtonList.Count - 1 To 0 Step -1
                    ButtonDetail = ButtonList(ButtonIndex)
                    If TotalLeft <= ButtonDetail.Width + Tab间隔宽度 Then Exit For
                    If ButtonDetail.Visible = False Then ButtonDetail.Visible = True
                    TotalLeft = TotalLeft - (ButtonDetail.Width + Tab间隔宽度)
                Next
            End If
        Else
            IsHidden = False
            IsStarted = False
            TotalLeft = Me.Width - 32 - Tab起始位置

            '从最后一个可见标签开始往左排列，超出宽度的标签隐藏
            For ButtonIndex = ButtonList.Count - 1 To 0 Step -1
                ButtonDetail = ButtonList(ButtonIndex)
                If ButtonDetail.Visible = True Then IsStarted = True
                If IsStarted = True Then
                    ' Mirrors the rightward pass: the first tab that no longer fits is hidden and
                    ' the scan stops, leaving earlier tabs as they were.
                    If TotalLeft <= ButtonDetail.Width + Tab间隔宽度 Then
                        ButtonDetail.Visible = False
                        IsHidden = True
                        Exit For
                    End If
                    If ButtonDetail.Visible = False Then ButtonDetail.Visible = True
                    TotalLeft = TotalLeft - (ButtonDetail.Width + Tab间隔宽度)
                End If
            Next

            '没有标签被隐藏，则从左往右补充显示标签
            If IsHidden = False Then
                TotalLeft = Tab起始位置
                For ButtonIndex = 0 To ButtonList.Count - 1
                    ButtonDetail = ButtonList(ButtonIndex)
                    ' Refills from the left using the same 32-pixel right margin as the first
                    ' pass.
                    If TotalLeft + (ButtonDetail.Width + Tab间隔宽度) >= Me.Width - 32 Then Exit For
                    If ButtonDetail.Visible = False Then ButtonDetail.Visible = True
                    TotalLeft = TotalLeft + (ButtonDetail.Width + Tab间隔宽度)
                Next
            End If
        End If

        '设置可见标签的位置
        TotalLeft = Tab起始位置
        For ButtonIndex = 0 To ButtonList.Count - 1
            ButtonDetail = ButtonList(ButtonIndex)
            If ButtonDetail.Visible = True Then
                ' Stops at the right edge even if further tabs are marked visible, so TotalLeft
                ' ends at the right edge of the last placed tab.
                If TotalLeft + (ButtonDetail.Width + Tab间隔宽度) >= Me.Width - 32 Then Exit For    '已到达边缘
                ButtonDetail.Location = New Point(TotalLeft, 0)
                TotalLeft = TotalLeft + ButtonDetail.Width + Tab间隔宽度
            End If
        Next

        '存在隐藏的标签时显示滚动条
        HasHidden = False
        For ButtonIndex = 0 To ButtonList.Count - 1
            ButtonDetail = ButtonList(ButtonIndex)
            If ButtonDetail.Visible = False Then
                HasHidden = True
                Exit For
            End If
        Next

        If HasHidden = True Then
            HScrollBar1.Visible = True
            ' The scroll bar sits right after the last placed tab; in the example above that is x
            ' = 278.
            HScrollBar1.Location = New Point(TotalLeft, 0)
        End If

    End Sub


    '绘制边框及其上边框及左右边框的颜色
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim BorderCode As String

        Dim PicBorderColor As Color

        ' Nothing is drawn while the form is narrower than the tab start, where the border lines
        ' would begin.
        If Me.Width < Tab起始位置 Then Exit Sub

        BorderCode = ReadSetting("标签边框颜色")

        PicBorderColor = ButtonEX.BorderColor       '默认颜色
        ' Val yields 0 for a missing or non-numeric setting, which keeps the default color;
        ' otherwise the number is read as a packed ARGB value.
        If Val(BorderCode) <> 0 Then
            PicBorderColor = Color.FromArgb(CInt(Val(BorderCode)))
        End If

        ' Draws on a Graphics taken from the window handle rather than on e.Graphics.
        Using PE As New System.Drawing.Pen(PicBorderColor), G As Graphics = Graphics.FromHwnd(Me.Handle)

        With G

            '绘制顶端边框
            .DrawLine(PE, Tab起始位置 + 2, Me.ClientRectangle.Height - 4, Me.ClientRectangle.Width, Me.ClientRectangle.Height - 4)
            .DrawLine(PE, Tab起始位置 + 2, Me.ClientRectangle.Height - 1, Me.ClientRectangle.Width, Me.ClientRectangle.Height - 1)
            '绘制左边框
            .DrawLine(PE, Tab起始位置 + 2, Me.ClientRectangle.Height - 4, Tab起始位置 + 2, Me.ClientRectangle.Height - 1)


        End With
        End Using
    End Sub

    '水平滚动条值发生更改
    Private Sub HScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll

        Dim ControlIndex As Integer

        Dim XButton As Control

        Dim YButton As ButtonEX

        Dim ButtonList As List(Of ButtonEX)

        ButtonList = New List(Of ButtonEX)

        For ControlIndex = 0 To Me.Controls.Count - 1
            XButton = Me.Controls(ControlIndex)
            ' Tabs are picked out by runtime type name, so only controls whose type is exactly
            ' ButtonEX count.
            If TypeName(XButton) = "ButtonEX" Then '表示是标签
                YButton = XButton
                ButtonList.Add(YButton)
            End If
        Next

        ' Scrolling left hides the last visible tab, then lays out leftward from the new last tab,
        ' which brings an earlier tab back in on the left.
        If e.NewValue < e.OldValue Then     '向左滚动，隐藏最后一个可见标签
            For ControlIndex = Me.Controls.Count - 1 To 0 Step -1
                XButton = Me.Controls(ControlIndex)
                If TypeName(XButton) = "ButtonEX" Then
                    YButton = XButton
                    If YButton.Visible = True Then
                        YButton.Visible = False
                        Exit For
                    End If
                End If
            Next
            ArrangeTabs(ButtonList, False)
        End If

        ' Scrolling right hides the first visible tab, and the rightward layout then skips it,
        ' which lets a later tab appear on the right.
        If e.NewValue > e.OldValue Then     '向右滚动，隐藏第一个可见标签
            For ControlIndex = 0 To Me.Controls.Count - 1
                XButton = Me.Controls(ControlIndex)
                If TypeName(XButton) = "ButtonEX" Then
                    YButton = XButton
                    If YButton.Visible = True Then
                        YButton.Visible = False
                        Exit For
                    End If
                End If
            Next
            ArrangeTabs(ButtonList, True)
        End If

    End Sub

    Private Sub 设置_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设置.Click
        ' Each click opens a new, non-modal settings window.
        Dim xx As New TabSetup
        xx.Show()
    End Sub

    'tab面板各事件
    Private Sub MultiTabForm_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        ' Double-clicking an empty part of the bar opens the same workbook list as the more-tabs
        ' icon.
        PictureBox1_Click(Me, e)
    End Sub
End Class
