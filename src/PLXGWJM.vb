' Designer part of a Windows Form, declaring two labels that Handles clauses can bind to, plus
' fields for an Excel worksheet, a path and an Object-typed dialog.
Imports Microsoft.Office.Interop

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PLXGWJM
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label

    Dim iWorksheet As Excel.Worksheet
    Dim fPath As String
    Dim OpenDialog1 As Object
End Class
