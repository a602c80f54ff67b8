' Stand-in for Excel's start: makes the Application, loads the add-in as the VSTO runtime would (Startup, its
' ribbons, its task panes), opens the workbook files named on the command line and shows the stand-in window.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Excel

Module Program
    <STAThread>
    Sub Main(args As String())
        System.Windows.Forms.Application.EnableVisualStyles()
        Dim app As New Microsoft.Office.Interop.Excel.Application
        Dim addIn As New EXCEL必备工具箱.ThisAddIn(New Microsoft.Office.Tools.Excel.ApplicationFactory, Nothing)
        addIn.Load(app)
        For Each file In args
            app.Workbooks.Open(IO.Path.GetFullPath(file))
        Next
        If app.Workbooks.Count = 0 Then app.Workbooks.Add()
        Dim window As New ExcelWindow(app, addIn)
        app.Visible = True
        System.Windows.Forms.Application.Run(window)
    End Sub
End Module
