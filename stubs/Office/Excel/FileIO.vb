' Stand-in for Excel's file handling: .xls and .xlsx read and written through NPOI.
Namespace Microsoft.Office.Interop.Excel
    Friend Module FileIO
        Public Function Load(app As Application, path As String) As Workbook
            Throw New NotImplementedException()
        End Function
        Public Sub Save(wb As Workbook, path As String, fmt As XlFileFormat)
            Throw New NotImplementedException()
        End Sub
        Public Function FormatOfExtension(ext As String, fallback As XlFileFormat) As XlFileFormat
            Select Case ext.ToLowerInvariant()
                Case ".xls" : Return XlFileFormat.xlExcel8
                Case ".xlsx" : Return XlFileFormat.xlOpenXMLWorkbook
                Case ".xlsm" : Return XlFileFormat.xlOpenXMLWorkbookMacroEnabled
                Case ".csv" : Return XlFileFormat.xlCSV
                Case ".txt" : Return XlFileFormat.xlUnicodeText
                Case Else : Return fallback
            End Select
        End Function
        Public Function ExtensionOfFormat(fmt As XlFileFormat) As String
            Select Case fmt
                Case XlFileFormat.xlExcel8, XlFileFormat.xlWorkbookNormal : Return ".xls"
                Case XlFileFormat.xlOpenXMLWorkbookMacroEnabled : Return ".xlsm"
                Case XlFileFormat.xlCSV : Return ".csv"
                Case XlFileFormat.xlUnicodeText, XlFileFormat.xlTextWindows, XlFileFormat.xlCurrentPlatformText : Return ".txt"
                Case Else : Return ".xlsx"
            End Select
        End Function
    End Module
End Namespace
