Public Class ThisAddIn

    Private Sub ThisAddIn_Startup() Handles Me.Startup
        ' The module holders are set here, so that each start (and each test) sees this Excel.
        ExcelApp = Me.Application
        ExcelVersion = CInt(Val(Me.Application.Version))
        sU6CKg6GoUbGaPjEw2.IFSTe0gn5vi = Me.Application
        sU6CKg6GoUbGaPjEw2.qIyTeuO5USO = ExcelVersion
        PaneControl = New MyTaskPane
        TaskPane = Me.CustomTaskPanes.Add(PaneControl, "工作簿和工作表")
    End Sub

    Private Sub ThisAddIn_Shutdown() Handles Me.Shutdown
    End Sub

    ''' <summary>The object that VBA gets from COMAddIns(…).Object: it undoes the add-in's last job.</summary>
    Protected Overrides Function RequestComAddInAutomationService() As Object
        Return New 撤销操作类
    End Function

    ' The task pane lists the open workbooks and their sheets; Excel's events keep it current.
    Private Sub Application_WorkbookChanged(ByVal Wb As Excel.Workbook) Handles Application.WorkbookOpen, Application.NewWorkbook, Application.WorkbookActivate
        PaneControl.FillTvw()
    End Sub

    Private Sub Application_SheetActivate(ByVal Sh As Object) Handles Application.SheetActivate
        PaneControl.FillTvw()
    End Sub

End Class
