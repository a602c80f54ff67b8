Partial Public Class WJHB
    Inherits System.Windows.Forms.Form

    '定义高级自动关联数组结构
    Private Structure gjzd
        ''' <summary>
        ''' Value type: a copied variable is independent, so update array elements in place.
        ''' </summary>
        Dim kszb As Integer 'sheet1的起始匹配开始行
        Dim jszb As Integer '需要匹配的最大行数
        Dim pfxm As String '去要匹配的项目名称
        Dim fhdh As Integer 'sheet2需要遍历的最大行数
        Dim fhkt As Integer 'sheet2需要遍历的最大列
        Dim fhbl As Boolean '分行排列标识
        Dim hbcz As String '差值
        Dim ysks As Integer '源数据的起始行数
    End Structure

    ''' <summary>One sheet that the last merge took in: its workbook and sheet names.</summary>
    Friend Structure ItemInfo
        Dim FileName As String
        Dim SheetName As String
    End Structure

End Class
