''' <summary>A tab of the workbook tab bar (MultiTabForm): it stands for one open workbook and is marked while that
''' workbook is the active one.</summary>
Public Class ButtonEX
    Inherits Button

    ''' <summary>The colour of the bar's border lines when the settings hold none.</summary>
    Public Shared BorderColor As Color = Color.Gray
    Public Shared 主标题和标识信息 As String = ""

    Public FullName As String
    Private IsSelected As Boolean

    Public Sub New()
        ForeColor = SystemColors.ControlText
    End Sub

    Public Property Selected As Boolean
        Get
            Return IsSelected
        End Get
        Set(value As Boolean)
            IsSelected = value
            BackColor = If(value, Color.White, SystemColors.Control)
        End Set
    End Property
End Class
