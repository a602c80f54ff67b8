' Stores True in an object field before building the form's controls, and on disposal frees the
' component container before disposing the base form.
Imports System.ComponentModel

Partial Public Class PLXGWJM
    Inherits System.Windows.Forms.Form

    Private emAIqUJfwKl As Object

    Sub New()
        MyBase.New()
        emAIqUJfwKl = True
        InitializeComponent()
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso ComponentContainer IsNot Nothing Then
                ComponentContainer.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Dim ComponentContainer As IContainer
End Class
