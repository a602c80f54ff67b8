<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLXS
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.GroupBox1 = New GroupBox With {.Name = "GroupBox1", .Text = "参数", .Location = New Point(8, 6), .Size = New Size(404, 52)}
        Me.Label1 = New Label With {.Text = "利率(%)", .Location = New Point(10, 24), .AutoSize = True}
        Me.LL = New TextBox With {.Name = "LL", .Location = New Point(80, 20), .Width = 90}
        Me.Label2 = New Label With {.Text = "期数", .Location = New Point(200, 24), .AutoSize = True}
        Me.NS = New TextBox With {.Name = "NS", .Location = New Point(250, 20), .Width = 90}
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label1, Me.LL, Me.Label2, Me.NS})
        Me.Label3 = New Label With {.Text = "复利终值系数 (F/P,i,n)", .Location = New Point(12, 72), .AutoSize = True}
        Me.Text2 = New TextBox With {.Name = "Text2", .Location = New Point(250, 68), .Width = 160, .ReadOnly = True}
        Me.Label4 = New Label With {.Text = "复利现值系数 (P/F,i,n)", .Location = New Point(12, 100), .AutoSize = True}
        Me.Text4 = New TextBox With {.Name = "Text4", .Location = New Point(250, 96), .Width = 160, .ReadOnly = True}
        Me.Label5 = New Label With {.Text = "年金现值系数 (P/A,i,n)", .Location = New Point(12, 128), .AutoSize = True}
        Me.Text6 = New TextBox With {.Name = "Text6", .Location = New Point(250, 124), .Width = 160, .ReadOnly = True}
        Me.Label6 = New Label With {.Text = "年金终值系数 (F/A,i,n)", .Location = New Point(12, 156), .AutoSize = True}
        Me.Text8 = New TextBox With {.Name = "Text8", .Location = New Point(250, 152), .Width = 160, .ReadOnly = True}
        Me.Label7 = New Label With {.Text = "资本回收系数 (A/P,i,n)", .Location = New Point(12, 184), .AutoSize = True}
        Me.Text10 = New TextBox With {.Name = "Text10", .Location = New Point(250, 180), .Width = 160, .ReadOnly = True}
        Me.Label8 = New Label With {.Text = "偿债基金系数 (A/F,i,n)", .Location = New Point(12, 212), .AutoSize = True}
        Me.Text12 = New TextBox With {.Name = "Text12", .Location = New Point(250, 208), .Width = 160, .ReadOnly = True}
        Me.JS = New Button With {.Name = "JS", .Text = "计算", .Location = New Point(253, 244), .Size = New Size(75, 25)}
        Me.Button1 = New Button With {.Name = "Button1", .Text = "关闭", .Location = New Point(336, 244), .Size = New Size(75, 25)}
        Me.Controls.AddRange(New Control() {Me.GroupBox1, Me.Label3, Me.Text2, Me.Label4, Me.Text4, Me.Label5, Me.Text6, Me.Label6, Me.Text8, Me.Label7, Me.Text10, Me.Label8, Me.Text12, Me.JS, Me.Button1})
        Me.AcceptButton = Me.JS
        Me.ClientSize = New Size(420, 278)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FLXS"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "复利系数"
    End Sub

    Public WithEvents LL As System.Windows.Forms.TextBox
    Public WithEvents NS As System.Windows.Forms.TextBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents Text6 As System.Windows.Forms.TextBox
    Public WithEvents Text8 As System.Windows.Forms.TextBox
    Public WithEvents Text10 As System.Windows.Forms.TextBox
    Public WithEvents Text12 As System.Windows.Forms.TextBox

    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents JS As System.Windows.Forms.Button
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
