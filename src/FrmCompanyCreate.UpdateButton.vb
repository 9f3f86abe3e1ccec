Partial Class frmCompanyCreate

    ''' <summary>
    ''' Update, after the company is made: the first press unlocks the fields frmCompany's Update
    ''' unlocks (the firm name and city stay, as the licence check counts their lengths); the second
    ''' writes them with Submit and locks them again.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Dim Locked As Boolean = Not txtProprietor.ReadOnly
        If Locked = True Then
            Submit()
            txtMsg.Text = "Update Successfully."
            cmdUpdate.Text = "&Update"
        Else
            cmdUpdate.Text = "&Save"
        End If
        txtProprietor.ReadOnly = Locked
        txtPrefix.ReadOnly = Locked
        txtAddress1.ReadOnly = Locked
        txtAddress2.ReadOnly = Locked
        txtMobileNo1.ReadOnly = Locked
        txtMobileNo2.ReadOnly = Locked
        txtDLNo.ReadOnly = Locked
        txtTinNo.ReadOnly = Locked
        txtCSTNo.ReadOnly = Locked
        txtEmail.ReadOnly = Locked
        txtCAEmail.ReadOnly = Locked
        txtWebsite.ReadOnly = Locked
        cboNature.Enabled = Not Locked
        cboStatus.Enabled = Not Locked
    End Sub

End Class
