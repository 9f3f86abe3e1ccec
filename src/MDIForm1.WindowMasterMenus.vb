' Menu handlers for the MDI parent window. Exit calls the backup handler before ending the
' application, and Close All closes every child window. Sales and the three master menus each
' check a string permission flag and either attach their form as an MDI child and show it, or show
' a denial message. Company information opens without any check. Clicks and input-language changes
' on the form reset kount, while key events reset Kount1.
Partial Public Class MDIForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The backup handler is called directly, with this form as sender, so it finishes before
    ''' Application.Exit is requested.
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        mnuBackup_Click(Me, e)
        Application.Exit()
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Arranges the icons of minimized child windows inside the MDI client area.
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Close all child forms of the parent.
        Dim ChildForm As Form
        ' MdiChildren returns an array, so closing children inside the loop does not disturb the
        ' iteration.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    '####################################################################################################
    '####################################################################################################
    Private Sub mnuSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSales.Click
        ' The comparison with "True" is case-sensitive, so "true" or an empty value falls through
        ' to the denial branch.
        If Sales = "True" Then
            ' MdiParent is set before Show so the form opens inside this window instead of as a
            ' separate top-level window.
            frmSales1.MdiParent = Me
            frmSales1.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuProductMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProductMaster.Click
        If ProductMaster = "True" Then
            frmProduct.MdiParent = Me
            frmProduct.Show()
        Else
            ' This branch shows its own message box rather than calling MsgPermision.
            MsgBox("Sorry! You have not right for open this.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub mnuAccountMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccountMaster.Click
        If AccountMaster = "True" Then
            frmAccountMaster.MdiParent = Me
            frmAccountMaster.Show()
        Else
            MsgBox("Sorry! You have not right for open this.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub mnuGeneralMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGeneralMaster.Click
        If GeneralMaster = "True" Then
            frmGeneralMaster.MdiParent = Me
            frmGeneralMaster.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuCompanyInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompanyInformation.Click
        ' Unlike the other menus, this one opens with no permission check.
        frmCompany.MdiParent = Me
        frmCompany.Show()
    End Sub

    Private Sub MDIForm1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        kount = 0
    End Sub

    Private Sub MDIForm1_InputLanguageChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.InputLanguageChangedEventArgs) Handles Me.InputLanguageChanged
        kount = 0
    End Sub

    Private Sub MDIForm1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Key events reset Kount1, not kount.
        Kount1 = 0
    End Sub

    Private Sub MDIForm1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Kount1 = 0
    End Sub

End Class
