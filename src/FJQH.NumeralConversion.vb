' Converts ordinal text to integers and computes a position code from text, as helpers on the form
' class. The Chinese-ordinal converter strips filler characters, then picks a rule by string
' length and by where 十 sits, mapping each remaining character through the same Switch table. The
' Roman-numeral converter uppercases the text and sums dictionary values, subtracting any that
' precede a larger one. The position helper returns its integer result as a string, with -1
' reserved for text whose first or last two characters match set markers. The functions share no
' state and can be called in any order.
Imports System.Management
Imports excel2003 = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Excel
Imports excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Core
Imports System
Imports SystemException = System.SystemException
Partial Public Class FJQH
    Inherits System.Windows.Forms.Form

#Region "Word使用方法集合模块"

    ''' <summary>
    ''' 内含函数: 中文序号转数值
    ''' </summary>

#Region "汉字序数转整数函数"
    ''' <summary>
    ''' Returns 0 when nothing matches, since Switch yields Nothing when no condition holds and
    ''' Nothing becomes 0 in the Integer; a later matching branch overwrites i.
    ''' </summary>
    Public Shared Function 中文序号转数值(ByVal S As String)
        Dim i As Integer, ii As Integer, sm As String
        S = Trim(S)
        ' Filler characters are removed first, so the length tests below count only what remains.
        S = S.Replace("零", "")
        S = Replace(S, "两", "")
        S = Replace(S, "点", "")
        S = Replace(S, "拾", "")
        i = 0
        ii = 0
        sm = ""
        If Len(S) = 1 Then
            i = Interaction.Switch(S = "零", 1, S = "拾", 2, S = "佰", 3, S = "仟", 4, S = "萬", 5, S = "拾萬", 6, S = "佰萬", 7, S = "仟萬", 8, S = "亿", 9, S = "十", 10)
        End If
        ' 十X form gives X's table value plus 10, e.g. 十佰 gives 3 + 10 = 13.
        If Len(S) = 2 AndAlso Mid(S, 1, 1) = "十" Then
            sm = Mid(S, 2, 1)
            i = Interaction.Switch(sm = "零", 1, sm = "拾", 2, sm = "佰", 3, sm = "仟", 4, sm = "萬", 5, sm = "拾萬", 6, sm = "佰萬", 7, sm = "仟萬", 8, sm = "亿", 9)
            i = i + 10
        End If
        ' X十 form gives X's table value times 10.
        If Len(S) = 2 AndAlso Mid(S, 2, 1) = "十" Then
            sm = Mid(S, 1, 1)
            i = Interaction.Switch(sm = "零", 1, sm = "拾", 2, sm = "佰", 3, sm = "仟", 4, sm = "萬", 5, sm = "拾萬", 6, sm = "佰萬", 7, sm = "仟萬", 8, sm = "亿", 9)
            i = i * 10
        End If
        If Len(S) = 2 AndAlso InStr("拾", Mid(S, 1, 1)) > 0 AndAlso InStr("拾", Mid(S, 2, 1)) > 0 Then
            sm = Mid(S, 1, 1)
            i = Interaction.Switch(sm = "零", 1, sm = "拾", 2, sm = "佰", 3, sm = "仟", 4, sm = "萬", 5, sm = "拾萬", 6, sm = "佰萬", 7, sm = "仟萬", 8, sm = "亿", 9)
            i = i * 10
            sm = Mid(S, 2, 1)
            ii = Interaction.Switch(sm = "零", 1, sm = "拾", 2, sm = "佰", 3, sm = "仟", 4, sm = "萬", 5, sm = "拾萬", 6, sm = "佰萬", 7, sm = "仟萬", 8, sm = "亿", 9)
            i = i + ii
        End If
        ' X十Y form gives X times 10 plus Y, e.g. 佰十仟 gives 3 × 10 + 4 = 34.
        If Len(S) = 3 AndAlso InStr(S, "十") = 2 Then
            sm = Mid(S, 1, 1)
            i = Interaction.Switch(sm = "零", 1, sm = "拾", 2, sm = "佰", 3, sm = "仟", 4, sm = "萬", 5, sm = "拾萬", 6, sm = "佰萬", 7, sm = "仟萬", 8, sm = "亿", 9)
            i = i * 10
            sm = Mid(S, 3, 1)
            ii = Interaction.Switch(sm = "零", 1, sm = "拾", 2, sm = "佰", 3, sm = "仟", 4, sm = "萬", 5, sm = "拾萬", 6, sm = "佰萬", 7, sm = "仟萬", 8, sm = "亿", 9)
            i = i + ii
        End If
        Return i
    End Function

    Public Shared Function 罗马字符转数值(ByVal S As String)
        S = Trim(S)
        S = S.Replace("零", "")
        S = Replace(S, "两", "")
        S = Replace(S, "点", "")
        S = Replace(S, "拾", "")
        Dim dic As New Dictionary(Of String, Integer)
        Dim ch As String = ""
        Dim cur As Integer = 0
        Dim total As Integer = 0
        ' Uppercasing lets lowercase input match the dictionary keys.
        S = UCase(S)
        If InStr("", S) > 0 Then
            S = Interaction.Switch(S = "", "", S = "", "", S = "", "", S = "", "", S = "", "", S = "", "", S = "", "", S = "", "", S = "", "", S = "", "", S = "", "", S = "", "")
        End If
        dic("") = 1
        dic("") = 5
        dic("") = 10
        dic("") = 50
        dic("") = 100
        dic("") = 500
        dic("") = 1000
        ' Each character but the last is subtracted when its right neighbour is larger and added
        ' otherwise, so values 10, 1, 5 give 10 − 1 + 5 = 14; a character missing from the
        ' dictionary throws KeyNotFoundException.
        For k As Integer = 1 To Len(S) - 1
            ch = Mid(S, k, 1)
            cur = dic(ch)
            If cur < dic(Mid(S, k + 1, 1)) Then
                total = total - cur
            Else
                total = total + cur
            End If
        Next
        ' The last character has no right neighbour, so it is always added; an empty string
        ' reaches Mid with start 0, which throws.
        total = total + dic(Mid(S, S.Length, 1))
        Return total
    End Function

    ''' <summary>
    ''' Returns the position as a string; a type other than 1 to 3 yields "0" unless the marker
    ''' check sets "-1".
    ''' </summary>
    Private Function 计算位置(ByVal 文本 As String, ByVal 类型 As Integer, ByVal 方式 As Integer) As String
        Dim 首字 As String
        Dim 位置 As Integer
        Dim 数量 As Integer
        首字 = ""
        位置 = 0
        数量 = Len(文本) - Len(文本.Replace("", ""))
        If 类型 = 1 Then
            首字 = Mid(文本, 1, 1)
            If InStr("", 首字) > 0 Then 位置 = 1
            If InStr("", 首字) > 0 Then 位置 = 1
            If InStr("", 首字) > 0 Then 位置 = 1
            ' A numeric first character overrides the position set above: mode 1 gives count + 2,
            ' mode 2 count + 1, so count 3 gives 5 or 4.
            If IsNumeric(首字) Then
                If 方式 = 1 Then 位置 = 数量 + 2
                If 方式 = 2 Then 位置 = 数量 + 1
            End If
        End If
        If 类型 = 2 Then 位置 = 数量 + 1
        If 类型 = 3 Then 位置 = 数量
        ' Checked last, so a matching prefix or suffix forces -1 whatever type and mode chose.
        If Strings.Left(文本, 2) = "" OrElse Strings.Left(文本, 2) = "" OrElse Strings.Right(文本, 2) = "" OrElse Strings.Right(文本, 2) = "" Then
            位置 = -1
        End If
        Return CStr(位置)
    End Function

#End Region
#End Region
End Class
