' Exposes single typed library calls on OleDb connections, data tables, strings and the input
' dialog as shared functions that take and return Object. Each helper casts its arguments with
' DirectCast and forwards one call, keeping no state.
Imports System.Data.OleDb
Imports System.Runtime.CompilerServices

Partial Public Class CZGZB
    Inherits Form

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTableRows(ByVal table As Object) As Object
        Return DirectCast(table, DataTable).Rows
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowCount(ByVal rows As Object) As Integer
        Return DirectCast(rows, DataRowCollection).Count
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetConnectionSchema(ByVal connection As Object, ByVal collectionName As Object) As Object
        ' The connection must already be open, or GetSchema throws, and the result is a DataTable
        ' listing the named schema collection.
        Return DirectCast(connection, OleDbConnection).GetSchema(DirectCast(collectionName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetRowField(ByVal row As Object, ByVal columnName As Object) As Object
        ' Lookup is by column name, so a missing column throws, and a null field comes back as
        ' DBNull.
        Return DirectCast(row, DataRow)(DirectCast(columnName, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetTextLength(ByVal text As Object) As Integer
        Return DirectCast(text, String).Length
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function MidText(ByVal text As Object, ByVal start As Integer, ByVal length As Integer) As Object
        ' Mid counts from 1, so Mid("abcdef", 2, 3) gives "bcd".
        Return Mid(DirectCast(text, String), start, length)
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function TextEndsWith(ByVal text As Object, ByVal suffix As Object) As Boolean
        ' Without a comparison argument, EndsWith compares using the current culture.
        Return DirectCast(text, String).EndsWith(DirectCast(suffix, String))
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub CloseConnection(ByVal connection As Object)
        DirectCast(connection, OleDbConnection).Close()
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function ShowInputBox(ByVal prompt As Object, ByVal title As Object, ByVal defaultResponse As Object, ByVal xPos As Integer, ByVal yPos As Integer) As Object
        ' Cancelling the dialog returns an empty string.
        Return InputBox(DirectCast(prompt, String), DirectCast(title, String), DirectCast(defaultResponse, String), xPos, yPos)
    End Function
End Class
