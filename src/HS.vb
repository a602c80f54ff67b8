' A form that places itself at the bottom right of the primary screen when it loads and warns if a
' file is missing. Its links and labels either start an external program through Shell or open
' another form. Before showing a new form, it sets that form's Tag. Every path, command line and
' message comes from 规则.RedBold, looked up by a number, and message boxes use 规则.Title as their
' caption.
Option Explicit On


Imports System.IO
Imports Microsoft.Office.Interop.Excel 
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic

Partial Public Class HS
    Inherits System.Windows.Forms.Form

    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label59 As System.Windows.Forms.Label
    ''' <summary>
    ''' Fields declared WithEvents can be bound by Handles clauses, as Label58.Click is below.
    ''' </summary>
    Public WithEvents Label58 As System.Windows.Forms.Label

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs before the form is first drawn, so it appears in the corner without a visible
        ' jump.
        Me.Location = 窗体在右下角(Me)
        ' A missing file only produces a warning, and loading continues.
        If Not File.Exists(规则.RedBold(394700)) Then
            MsgBox(规则.RedBold(3747), MsgBoxStyle.Critical, 规则.Title)
        End If
        Me.ImeMode = System.Windows.Forms.ImeMode.Off

    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub

    Private Sub CreateNewTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shell starts the program minimized with focus and returns at once without waiting. The
        ' returned process ID is discarded.
        Shell(规则.RedBold(3749), vbMinimizedFocus)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.LinkClicked
        Shell(规则.RedBold(3757), vbMinimizedFocus)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Shell(规则.RedBold(3757), vbMinimizedFocus)
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Shell(规则.RedBold(3767), vbMinimizedFocus)
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Shell(规则.RedBold(3784), vbMinimizedFocus)
    End Sub

    Private Sub CreateNewTab_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ShowHelp(Me)
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked

        ' Tag is set before Show so the new form can already read it in its own Load.
        Dim HS As New CJTH
        HS.Tag = 规则.RedBold(87841)
        HS.Show()

    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Dim HS As New RegExTest
        HS.Tag = 规则.RedBold(263906)
        HS.Show()
    End Sub

    ''' <summary>
    ''' LinkLabel5 also has the handler above, so a single click both opens a CJTH and shows this
    ''' message.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        MsgBox(规则.RedBold(3772), 64, 规则.Title)
    End Sub

    Private Sub LinkLabel6_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        MsgBox(规则.RedBold(4788), 64, 规则.Title)
    End Sub

    Private Sub CreateNewTab_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label58.Click
        Shell(规则.RedBold(3869), vbMinimizedFocus)
    End Sub

    ''' <summary>The place of a form at the bottom right of the screen's working area.</summary>
    Private Function 窗体在右下角(ByVal f As Form) As System.Drawing.Point
        Dim a As System.Drawing.Rectangle = Screen.PrimaryScreen.WorkingArea
        ' The working area excludes the taskbar. For an area ending at right 1920 and bottom 1040,
        ' and a 400×300 form, the result is (1520, 740). A form larger than the area gets negative
        ' coordinates.
        Return New System.Drawing.Point(a.Right - f.Width, a.Bottom - f.Height)
    End Function

End Class
