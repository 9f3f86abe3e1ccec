' Main window that hosts the other screens as MDI children. Menu handlers set this window as a
' child form's parent and then show that form. Exit runs the backup handler before the application
' quits. Close All closes every open child. The click, key and input-language handlers do nothing
' but reset the shared counters kount and Kount1 to zero.
Imports System.Windows.Forms.MdiLayout

Partial Public Class MDIForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets any Sub in this class attach to these items' events through a Handles
    ''' clause.
    ''' </summary>
    Friend WithEvents mnuDateOfBirthCertificate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExperienceCertificate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeeHead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDayBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuICard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookCirculation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookReservation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLibraryR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookCirculationR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookStock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookMaxUse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBookUserWiseCirculation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeeDues As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLetterHead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuServiceCharge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGoToWebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDownload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBackupPenDrive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRoutineEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarksExportImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNameFill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportFromExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuToppersList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeeCollectionClassWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVisitors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTicketCreate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDemotedList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Viewers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOnlineClasses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEnrollment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecharge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLiveClasses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLogout As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Backup runs first, with this form passed as sender, so it completes while the forms are
    ''' still open; Application.Exit then closes every form and ends the message loop.
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        mnuBackup_Click(Me, e)
        Application.Exit()
    End Sub

    ''' <summary>
    ''' ArrangeIcons comes from the imported MdiLayout enum and lines up the icons of minimized
    ''' child windows along the bottom of the client area.
    ''' </summary>
    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim ChildForm As Form

        ' Loop through all of the forms, closing them
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub mnuAccountMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccountMaster.Click
        ' frmAccountMaster is the Visual Basic default instance, so repeated clicks reuse one
        ' form. Setting MdiParent before Show makes it open inside this window.
        frmAccountMaster.MdiParent = Me
        frmAccountMaster.Show()

    End Sub

    Private Sub mnuUserMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserMaster.Click
        ' The right is kept as a string, so access is granted only when UserMaster equals "True";
        ' any other value, including an empty one, shows the refusal message.
        If UserMaster = "True" Then
            frmUser.MdiParent = Me
            frmUser.Show()
        Else
            MsgBox("Sorry! You have not right.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub mnuCompanyInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompanyInformation.Click
        frmCompany.MdiParent = Me
        frmCompany.Show()
    End Sub

    ''' <summary>
    ''' A click on the form background or on Label1 resets kount. Clicks inside child forms do not
    ''' reach this handler.
    ''' </summary>
    Private Sub MDIForm_Click(sender As Object, e As EventArgs) Handles Me.Click, Label1.Click
        kount = 0
    End Sub

    Private Sub MDIForm_InputLanguageChanged(sender As Object, e As InputLanguageChangedEventArgs) Handles Me.InputLanguageChanged
        kount = 0
    End Sub

    ''' <summary>
    ''' Key events reset Kount1, while clicks and input-language changes reset kount instead; the
    ''' two counters are cleared by different kinds of activity.
    ''' </summary>
    Private Sub MDIForm_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Kount1 = 0
    End Sub

    Private Sub MDIForm_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Kount1 = 0
    End Sub

    ''' <summary>Enter in the first date of the financial year moves to the second, as in the company screens.</summary>
    Private Sub dtpFYear1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFYear1.KeyDown
        ' Keys other than Enter pass through untouched, so typing and arrow edits still work
        ' inside the picker.
        If e.KeyCode = Keys.Enter Then
            dtpFYear2.Focus()
        End If
    End Sub

End Class
