Public Class ThisAddIn

    Private Sub ThisAddIn_Startup() Handles Me.Startup
        ' The module holders are set here, so that each start (and each test) sees this Excel.
        ExcelApp = Me.Application
        ExcelVersion = CInt(Val(Me.Application.Version))
        SharedHelpers.ExcelApplication = Me.Application
        SharedHelpers.ExcelMajorVersion = ExcelVersion
        PaneControl = New MyTaskPane
        TaskPane = Me.CustomTaskPanes.Add(PaneControl, "工作簿和工作表")
        PasteHotKey.KeyboardPasteHook.StartKeyboardHook()
    End Sub

    Private Sub ThisAddIn_Shutdown() Handles Me.Shutdown
        TabBarDocking.TabBarHook.ShutdownTabBars()
    End Sub

    ''' <summary>The object that VBA gets from COMAddIns(…).Object: it undoes the add-in's last job.</summary>
    Protected Overrides Function RequestComAddInAutomationService() As Object
        Return New 撤销操作类
    End Function

    ' The task pane lists the open workbooks and their sheets; Excel's events keep it current.
    Private Sub Application_WorkbookChanged(ByVal Wb As Excel.Workbook) Handles Application.WorkbookOpen, Application.NewWorkbook, Application.WorkbookActivate
        PaneControl.FillTvw()
        MultiTabForm.FillTab()
    End Sub

    ' With the tab bar on, each Excel window gets its bar (kept by window handle) as it is first activated; the hook
    ' then keeps the bars along the top of their windows.
    Private Sub Application_WindowActivate(ByVal Wb As Excel.Workbook, ByVal Wn As Excel.Window) Handles Application.WindowActivate
        If Not TabBarDocking.TabBarHook.TabBarEnabled OrElse TabBarDocking.TabBarHook.TabBarsByWindow.ContainsKey(Wn.Hwnd) Then Exit Sub
        Dim Bar As New MultiTabForm(Wn.Hwnd)
        TabBarDocking.TabBarHook.TabBarsByWindow(Wn.Hwnd) = Bar
        TabBarDocking.TabBarHook.LatestTabBar = Bar
        Bar.Show()
        TabBarDocking.TabBarHook.InstallWndProcHook(0)
        TabBarDocking.TabBarHook.DockTabBars(0)
    End Sub

    Private Sub Application_SheetActivate(ByVal Sh As Object) Handles Application.SheetActivate
        PaneControl.FillTvw()
    End Sub

End Class
