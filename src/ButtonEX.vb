''' <summary>A tab of the workbook tab bar (MultiTabForm): it stands for one open workbook and is marked while that
''' workbook is the active one. Its colours are those kept by TabSetup, where it has saved any.</summary>
Public Class ButtonEX
    Inherits Button

    ''' <summary>The colour of the bar's border lines when the settings hold none.</summary>
    Public Shared BorderColor As Color = Color.Gray
    Public Shared 主标题和标识信息 As String = ""

    Public FullName As String
    Private IsSelected As Boolean

    Public Sub New()
        ForeColor = SavedColor("TabFontColor", SystemColors.ControlText)
    End Sub

    Public Property Selected As Boolean
        Get
            Return IsSelected
        End Get
        Set(value As Boolean)
            IsSelected = value
            BackColor = TabBackColor(False)
        End Set
    End Property

    ''' <summary>A colour that TabSetup keeps under this name, or the given one when it keeps none.</summary>
    Private Shared Function SavedColor(ByVal Key As String, ByVal Fallback As Color) As Color
        Dim Code As Double = Val(ReadSetting(Key))
        Return If(Code = 0, Fallback, Color.FromArgb(CInt(Code)))
    End Function

    ''' <summary>The background: one colour for the tabs that are not marked (TabBackColorMode1), or the active, inactive
    ''' and, under the pointer, hover colours (TabBackColorMode2).</summary>
    Private Function TabBackColor(ByVal IsHover As Boolean) As Color
        If ReadSetting("TabBackColorMode2") <> CStr(True) Then Return If(IsSelected, Color.White, SavedColor("TabBackColor", SystemColors.Control))
        If IsHover Then Return SavedColor("TabBackColorHove", BackColor)
        Return If(IsSelected, SavedColor("TabBackColorActive", Color.White), SavedColor("TabBackColorDeActive", SystemColors.Control))
    End Function

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        BackColor = TabBackColor(True)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        BackColor = TabBackColor(False)
    End Sub
End Class
