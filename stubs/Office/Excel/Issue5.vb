' Stand-in members for the workbook tab bar (issue 5): Excel's WindowActivate event, raised when the stand-in window
' is shown, active (its workbook windows all live in that one window).
Namespace Microsoft.Office.Interop.Excel

    Public Delegate Sub WindowEventHandler(Wb As Workbook, Wn As Window)

    Partial Public Class _Application
        Public Event WindowActivate As WindowEventHandler

        Friend Sub RaiseWindowActivate()
            If ActiveWorkbook IsNot Nothing Then Microsoft.Office.Tools.HostEvents.RaiseEach(WindowActivateEvent, ActiveWorkbook, ActiveWindow)
        End Sub
    End Class

    Partial Public Class ExcelWindow
        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            App?.RaiseWindowActivate()
        End Sub
    End Class

End Namespace
