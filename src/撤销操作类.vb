' Exposes one undo command to COM clients through a dual interface, with the class forwarding each
' Undo call to 撤销上一步操作.
Imports System.Runtime.InteropServices
<ComVisible(True)> <ClassInterface(ClassInterfaceType.None)>
Public Class 撤销操作类
    Implements IAddInUtilities
    Public Sub Undo() Implements IAddInUtilities.Undo
        撤销上一步操作()
    End Sub
    ''' <summary>
    ''' COM can only create this class through a public parameterless constructor.
    ''' </summary>
    Public Sub New()
    End Sub
End Class

''' <summary>What the add-in offers to VBA through COMAddIns(…).Object.</summary>
<ComVisible(True)> <InterfaceType(ComInterfaceType.InterfaceIsDual)>
Public Interface IAddInUtilities
    Sub Undo()
End Interface
