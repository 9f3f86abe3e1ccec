' Opens the application's working forms from the MDI parent's menus and handles exit, closing all
' children and resetting counters. Each master or sales item checks a string flag on ModFunction
' and shows the matching default form instance as an MDI child, or a permission message if the
' flag is exactly "False". Exit first runs the backup menu handler, then ends the application.
' Form-level clicks and key events reset the shared counters kount and Kount1.
Partial Public Class MDIForm2
    Inherits System.Windows.Forms.Form

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' The backup handler runs to completion before Application.Exit; if it throws, the
        ' application does not exit.
        mnuBackup_Click(Me, e)
        Application.Exit()
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim ChildForm As Form
        ' MdiChildren returns an array, so closing children inside the loop does not disturb the
        ' enumeration; a child that cancels its closing stays open.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub mnuSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSales.Click
        ' Only the exact text "False" denies access; any other value, including an empty string,
        ' opens the form.
        If ModFunction.Sales <> "False" Then
            ' MdiParent is set before Show so the default My.Forms instance opens inside this
            ' window; a repeated click shows that same instance again.
            My.Forms.frmSales1.MdiParent = Me
            My.Forms.frmSales1.Show()
        Else
            Call MsgPermision()
        End If
    End Sub

    Private Sub mnuProductMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProductMaster.Click
        If ModFunction.ProductMaster <> "False" Then
            My.Forms.frmProduct.MdiParent = Me
            My.Forms.frmProduct.Show()
        Else
            MsgBox("Sorry! You have not right for open this.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub mnuAccountMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccountMaster.Click
        If ModFunction.AccountMaster <> "False" Then
            My.Forms.frmAccountMaster.MdiParent = Me
            My.Forms.frmAccountMaster.Show()
        Else
            MsgBox("Sorry! You have not right for open this.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub mnuGeneralMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGeneralMaster.Click
        If ModFunction.GeneralMaster <> "False" Then
            My.Forms.frmGeneralMaster.MdiParent = Me
            My.Forms.frmGeneralMaster.Show()
        Else
            Call MsgPermision()
        End If
    End Sub


    ''' <summary>
    ''' No permission flag is checked here, so company details open for every user.
    ''' </summary>
    Private Sub mnuCompanyInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompanyInformation.Click
        My.Forms.frmCompany.MdiParent = Me
        My.Forms.frmCompany.Show()
    End Sub

    Private Sub MDIForm2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        kount = 0
    End Sub

    Private Sub MDIForm2_InputLanguageChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.InputLanguageChangedEventArgs) Handles Me.InputLanguageChanged
        kount = 0
    End Sub

    Private Sub MDIForm2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The key events reset Kount1, while click and input-language changes reset kount.
        Kount1 = 0
    End Sub

    Private Sub MDIForm2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Kount1 = 0
    End Sub

    Private Sub MDIForm2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
    End Sub

End Class
