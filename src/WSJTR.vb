' Shared helpers that take untyped Object arguments, cast them to a string, key-event or checkbox
' type, and then either pass them to WriteSetting or return one property.
Imports System.Runtime.CompilerServices

Partial Public Class WSJT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NoInlining keeps each helper a distinct call, and an argument of the wrong type makes
    ''' DirectCast throw InvalidCastException.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Sub ForwardText(ByVal a As Object, ByVal b As Object)
        WriteSetting(DirectCast(a, String), DirectCast(b, String))
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsControlPressed(ByVal a As Object) As Boolean
        Return DirectCast(a, KeyEventArgs).Control
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function GetKeyCode(ByVal a As Object) As Keys
        Return DirectCast(a, KeyEventArgs).KeyCode
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)>
    Friend Shared Function IsChecked(ByVal a As Object) As Boolean
        Return DirectCast(a, CheckBox).Checked
    End Function

End Class
