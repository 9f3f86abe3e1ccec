Partial Public Class MDIForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The menu items of this older main menu that had no handler open what MDIForm2's items of
    ''' the same name open.
    ''' </summary>
    Private Sub mnuDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDetails.Click
        ' Setting MdiParent before Show makes the details form open as a child inside this window
        ' rather than as its own top-level window.
        frmDetails.MdiParent = Me
        frmDetails.Show()
    End Sub

    Private Sub mnuAnalysisReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAnalysisReport.Click
        ' The analysis report item opens frmCompanyWiseReports, a form not named after the menu
        ' item.
        frmCompanyWiseReports.MdiParent = Me
        frmCompanyWiseReports.Show()
    End Sub

    Private Sub mnuProfitReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProfitReport.Click
        frmProfit.MdiParent = Me
        frmProfit.Show()
    End Sub

    Private Sub mnuTradingAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTradingAc.Click
        frmTradingAccount.MdiParent = Me
        frmTradingAccount.Show()
    End Sub

    Private Sub mnuTrailBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrailBalance.Click
        frmTrailBalance.MdiParent = Me
        frmTrailBalance.Show()
    End Sub

    Private Sub mnuBackupOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackupOnline.Click
        ' The online backup form opens only after mnuBackup_Click returns, and if that call
        ' throws, the form is not shown.
        mnuBackup_Click(Me, e)
        frmBackupOnline.MdiParent = Me
        frmBackupOnline.Show()
    End Sub

    Private Sub mnuBatchClosing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBatchClosing.Click
        MsgBox("Not Available")
    End Sub

    ''' <summary>Help's Contents, Index and Search open the questions and answers (frmFAQ).</summary>
    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click, IndexToolStripMenuItem.Click, SearchToolStripMenuItem.Click
        ' This one handler serves three menu items, and each refers to the single default frmFAQ
        ' instance, so clicking another of them brings back the open window instead of a copy.
        frmFAQ.MdiParent = Me
        frmFAQ.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' About opens frmVersion, the same form that MDIForm2's mnuVersion item opens.
        frmVersion.MdiParent = Me
        frmVersion.Show()
    End Sub

End Class
