''' <summary>
''' Handles the ribbon's button clicks by opening tool windows. Almost every handler builds a new
''' form and shows it modeless with Show, so the ribbon and Excel stay usable while it is open. A
''' few handlers give the new form something first: this ribbon, a fresh PL, a Tag value or the
''' files picked through SelectFiles. That hand-off always comes before the form is shown. The
''' file-merge button is the only one that uses ShowDialog. The toggle button sets TaskPane
''' visibility, and CurrentXzdyg keeps the last XZDYG opened from here.
''' </summary>
Public Class GNQ

    ''' <summary>
    ''' A ribbon toggle button has already flipped Checked when Click fires. So the pane follows the
    ''' button's new state: checked shows it, unchecked hides it. Any pane state set elsewhere is
    ''' overwritten on the next click.
    ''' </summary>
    Private Sub TaskPaneToggle_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles TaskPaneToggle.Click
        TaskPane.Visible = TaskPaneToggle.Checked
    End Sub

    ''' <summary>The VSTO runtime runs custom task panes (ZHSZ enables its task-pane button by it).</summary>
    Friend IsNewVSTO As Boolean = True

    Private Sub ZHSZbutton_Click(sender As Object, e As RibbonControlEventArgs) Handles ZHSZbutton.Click
        Dim f As New ZHSZ
        ' The ribbon passes itself through Instance before Show. Whatever the form reads back from
        ' it, such as IsNewVSTO, is therefore reachable as soon as the form loads.
        f.Instance(Me)
        f.Show()
    End Sub

    Private Sub HBDbutton_Click(sender As Object, e As RibbonControlEventArgs) Handles HBDbutton.Click
        Dim f As New HBD
        f.Show()
    End Sub

    ''' <summary>
    ''' The form exists only in a local variable, and Show returns at once. The handler keeps no
    ''' reference, and another click builds and shows another separate instance.
    ''' </summary>
    Private Sub Crjghbutton_Click(sender As Object, e As RibbonControlEventArgs) Handles Crjghbutton.Click
        Dim f As New Crjgh
        f.Show()
    End Sub

    Private Sub RibbonIcobutton_Click(sender As Object, e As RibbonControlEventArgs) Handles RibbonIcobutton.Click
        Dim f As New RibbonIco
        f.Show()
    End Sub

    Private Sub PXbutton_Click(sender As Object, e As RibbonControlEventArgs) Handles PXbutton.Click
        Dim f As New PX
        f.Show()
    End Sub

    Private Sub PLButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLButton.Click
        Dim frm As New PL
        frm.Show()
    End Sub

    Private Sub DDBT_1Button_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles DDBT_1Button.Click
        Dim frm As New DDBT_1
        frm.Show()
    End Sub
    Private Sub QZFQZFButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles QZFQZFButton.Click
        Dim frm As New QZFQZF
        frm.Show()
    End Sub

    Private Sub CZJSButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles CZJSButton.Click
        ' Call lets the New expression begin the statement. This has the same effect as declaring
        ' a local and calling Show on it, as the handlers above do.
        Call New CZJS().Show()
    End Sub
    Private Sub CJTHButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles CJTHButton.Click
        Call New CJTH().Show()
    End Sub

    Private Sub JMJMButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles JMJMButton.Click
        Call New JMJM().Show()
    End Sub
    Private Sub WJHB1Button_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles WJHB1Button.Click
        ' The selection comes back through FileNames rather than as a return value, so the next
        ' lines must read it right after this call. All three flags are False and both strings are
        ' empty here.
        SelectFiles(False, False, False, "", "")
        ' When FileNames holds a Boolean instead of the selection, the handler returns before
        ' WJHB1.Xxx.T16 is set or any form is created.
        If TypeOf FileNames Is Boolean Then Exit Sub
        ' The selection is stored before the new WJHB1 is constructed. Whatever that form reads
        ' from Xxx.T16 is therefore already set when it starts.
        WJHB1.Xxx.T16 = FileNames
        ' This is the only modal window opened from this ribbon. The click handler does not return
        ' until the dialog closes, and the ribbon stays blocked meanwhile.
        Call New WJHB1().ShowDialog()
    End Sub
    Private Sub WJMLButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles WJMLButton.Click
        Call New WJML().Show()
    End Sub
    Private Sub PLZHWJBBButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLZHWJBBButton.Click
        Call New PLZHWJBB().Show()
    End Sub
    Private Sub PLXGWJMButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLXGWJMButton.Click
        Call New PLXGWJM().Show()
    End Sub

    Private Sub WJHBButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles WJHBButton.Click
        Dim frm As New WJHB
        frm.Show()
    End Sub

    Private Sub PLQCBHSTButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLQCBHSTButton.Click
        Dim frm As New PLQCBHST
        frm.Show()
    End Sub

    Private Sub SJSJButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles SJSJButton.Click
        Dim frm As New SJSJ
        frm.Show()
    End Sub

    Private Sub BGBJButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles BGBJButton.Click
        Dim frm As New BGBJ
        frm.Show()
    End Sub

    Private Sub BGHBButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles BGHBButton.Click
        Dim frm As New BGHB
        frm.Show()
    End Sub

    Private Sub FLHZ_SJLYButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles FLHZ_SJLYButton.Click
        Dim frm As New FLHZ_SJLY
        frm.Show()
    End Sub

    Private Sub DBHZButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles DBHZButton.Click
        Dim frm As New DBHZ
        frm.Show()
    End Sub

    Private Sub PLFYFButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLFYFButton.Click
        Dim frm As New PLFYF
        frm.Show()
    End Sub

    Private Sub TYZJFG1Button_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles TYZJFG1Button.Click
        Dim frm As New TYZJFG1
        frm.Show()
    End Sub

    Private Sub PLXGYMSZButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLXGYMSZButton.Click
        Dim frm As New PLXGYMSZ
        frm.Show()
    End Sub

    Private Sub PLDYButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLDYButton.Click
        Dim frm As New PLDY
        frm.Show()
    End Sub

    Private Sub PLDYwordButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLDYwordButton.Click
        Dim frm As New PLDYword
        frm.Show()
    End Sub

    Private Sub FLButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles FLButton.Click
        Dim frm As New FL
        frm.Show()
    End Sub

    Private Sub FLXSButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles FLXSButton.Click
        Call New FLXS().Show()
    End Sub
    Private Sub SJZHButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles SJZHButton.Click
        Call New SJZH().Show()
    End Sub
    Private Sub SSWRButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles SSWRButton.Click
        Call New SSWR().Show()
    End Sub
    Private Sub QNYCXJButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles QNYCXJButton.Click
        Call New QNYCXJ().Show()
    End Sub
    Private Sub FJQHButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles FJQHButton.Click
        ' FJQH opens modeless like the others. While it is open the user can still change the
        ' Excel selection and active sheet, and its subtotal and base-row handlers read these from
        ' ExcelApp at the moment they run.
        Call New FJQH().Show()
    End Sub
    Private Sub GSJSButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles GSJSButton.Click
        Call New GSJS().Show()
    End Sub

    Private Sub TYRQButton_Click(sender As Object, e As RibbonControlEventArgs) Handles TYRQButton.Click
        Dim f As New TYRQ
        f.Show()
    End Sub

    Private Sub DWDTHButton_Click(sender As Object, e As RibbonControlEventArgs) Handles DWDTHButton.Click
        Dim f As New DWDTH
        f.Show()
    End Sub

    Private Sub RegExTestButton_Click(sender As Object, e As RibbonControlEventArgs) Handles RegExTestButton.Click
        Dim f As New RegExTest
        ' Tag is filled before Show, so the form can read it as soon as it loads. The value is
        ' whatever 规则.RedBold returns for this argument.
        f.Tag = 规则.RedBold(263906)
        f.Show()
    End Sub

    Private Sub APZSXButton_Click(sender As Object, e As RibbonControlEventArgs) Handles APZSXButton.Click
        Dim f As New APZSX
        f.Show()
    End Sub

    Private Sub CXHBDYGButton_Click(sender As Object, e As RibbonControlEventArgs) Handles CXHBDYGButton.Click
        Dim f As New CXHBDYG
        f.Show()
    End Sub

    Private Sub ZDCSButton_Click(sender As Object, e As RibbonControlEventArgs) Handles ZDCSButton.Click
        Dim f As New ZDCS
        f.Show()
    End Sub

    Private Sub TPDYGSXButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles TPDYGSXButton.Click
        Call New TPDYGSX().Show()
    End Sub
    Private Sub TPJSButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles TPJSButton.Click
        Call New TPJS().Show()
    End Sub
    Private Sub TPSXButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles TPSXButton.Click
        Call New TPSX().Show()
    End Sub
    Private Sub DCTPButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles DCTPButton.Click
        Call New DCTP().Show()
    End Sub
    Private Sub KCHButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles KCHButton.Click
        Call New KCH().Show()
    End Sub

    Private Sub PLTJTPButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLTJTPButton.Click
        Call New PLTJTP().Show()
    End Sub
    Private Sub XZWLTPButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles XZWLTPButton.Click
        Call New XZWLTP().Show()
    End Sub
    Private Sub LXBZButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles LXBZButton.Click
        Call New LXBZ().Show()
    End Sub
    Private Sub WSJTButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles WSJTButton.Click
        Call New WSJT().Show()
    End Sub
    Private Sub QRTXMButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles QRTXMButton.Click
        Call New QRTXM().Show()
    End Sub

    Private Sub MBButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles MBButton.Click
        Call New MB().Show()
    End Sub
    Private Sub MLButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles MLButton.Click
        Call New ML().Show()
    End Sub
    Private Sub GSZCZButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles GSZCZButton.Click
        Call New GSZCZ().Show()
    End Sub
    Private Sub WDJFButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles WDJFButton.Click
        Call New WDJF().Show()
    End Sub
    Private Sub CZGZBButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles CZGZBButton.Click
        Call New CZGZB().Show()
    End Sub
    Private Sub GSZSButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles GSZSButton.Click
        Call New GSZS().Show()
    End Sub

    Private Sub XZDYGButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles XZDYGButton.Click
        ' Each click replaces CurrentXzdyg with a new form. Nothing here closes an earlier XZDYG,
        ' which is no longer reachable through this field once it is replaced.
        CurrentXzdyg = New XZDYG
        CurrentXzdyg.Show()
    End Sub
    Private Sub PLGZBMCButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLGZBMCButton.Click
        Dim frm As New PLGZBMC
        frm.Show()
    End Sub
    Private Sub FGBGButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles FGBGButton.Click
        Dim frm As New FGBG
        frm.Show()
    End Sub
    Private Sub HBDYGButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles HBDYGButton.Click
        Dim frm As New HBDYG
        frm.Show()
    End Sub
    Private Sub XZFJButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles XZFJButton.Click
        Dim frm As New XZFJ
        frm.Show()
    End Sub
    Private Sub PLSCKHLButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PLSCKHLButton.Click
        Dim frm As New PLSCKHL
        ' PLSCKHL receives a newly built PL that this handler never shows. It is a separate
        ' instance from the PL that PLButton opens, so the two share nothing through this call.
        frm.Instance(New PL)
        frm.Show()
    End Sub

    Private Sub PTMailButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles PTMailButton.Click
        Call New PTMail().Show()
    End Sub
    Private Sub SJRGLButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles SJRGLButton.Click
        Call New SJRGL().Show()
    End Sub
    Private Sub ZHWYDZDButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles ZHWYDZDButton.Click
        Call New ZHWYDZD().Show()
    End Sub
    Private Sub CCBZButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles CCBZButton.Click
        Call New CCBZ().Show()
    End Sub
    Private Sub RZZLButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles RZZLButton.Click
        Call New RZZL().Show()
    End Sub
    Private Sub HSButton_Click(ByVal sender As System.Object, ByVal e As RibbonControlEventArgs) Handles HSButton.Click
        ' Like most handlers here, this one ends as soon as Show returns and holds no reference to
        ' the form it opened.
        Call New HS().Show()
    End Sub

End Class
