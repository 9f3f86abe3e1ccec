' Handles keyboard navigation for the account master form's name, print-name, proprietor, partner
' and licence-number boxes, so the user moves through the form with Enter and Up instead of Tab.
' Enter jumps forward to the next field that is both visible and has its AcStop setting equal to
' the string "True". Up walks the same order backwards. When no later field qualifies, Enter calls
' CmdSave_Click, so a form with few enabled stops saves quickly. All the handlers read the same
' AcStop flags, so the forward orders here must stay in step with each other.
Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    Private Sub txtAcName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAcName.KeyDown
        ' Enter normalises the name and then looks for the first enabled stop after it. The ElseIf
        ' chain is the tab order: the first branch whose control is visible and whose flag is
        ' exactly "True" wins. For example, if txtAddress1 is hidden, AcStopMobileNo is "False"
        ' and AcStopEmail is "True", focus lands on txtEmail. Flags compare as strings, so "true"
        ' or "1" count as off.
        If e.KeyCode = Keys.Enter Then
            ' TextCase is matched against two literal strings. Any other value, or an empty one,
            ' leaves the typed name unchanged. With "Proper Case", "RAM KUMAR" becomes "Ram
            ' Kumar".
            If TextCase = "Upper Case" Then txtAcName.Text = StrConv(txtAcName.Text, VbStrConv.Uppercase)
            If TextCase = "Proper Case" Then txtAcName.Text = StrConv(txtAcName.Text, VbStrConv.ProperCase)
            If txtAddress1.Visible = True And AcStopAddress = "True" Then
                txtAddress1.Focus()
            ElseIf txtMobileNo.Visible = True And AcStopMobileNo = "True" Then
                txtMobileNo.Focus()
            ElseIf txtEmail.Visible = True And AcStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtDLNo.Visible = True And AcStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                txtGSTIN.Focus()
            ElseIf cboState.Visible = True And AcStopState = "True" Then
                cboState.Focus()
            ElseIf txtStateCode.Visible = True And AcStopStateCode = "True" Then
                txtStateCode.Focus()
            ElseIf txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                txtAadhaar.Focus()
            ElseIf txtPAN.Visible = True And AcStopPAN = "True" Then
                txtPAN.Focus()
            ElseIf txtTinNo.Visible = True And AcStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCST.Visible = True And AcStopCSTNo = "True" Then
                txtCST.Focus()
            ElseIf txtPrefix.Visible = True And AcStopPrefix = "True" Then
                txtPrefix.Focus()
            ElseIf cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
                cboBillingOn.Focus()
            ElseIf txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                txtNameToPrint.Focus()
            ElseIf cboType.Visible = True And AcStopMS = "True" Then
                cboType.Focus()
            ElseIf cboCity.Visible = True And AcStopCity = "True" Then
                cboCity.Focus()
            ElseIf cboStation.Visible = True And AcStopStation = "True" Then
                cboStation.Focus()
            ElseIf cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
                cboSalesMan.Focus()
            ElseIf txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                txtCashDisc.Focus()
            ElseIf txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                txtCreditDisc.Focus()
            ElseIf cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
                cboCreditAllow.Focus()
            ElseIf txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                txtCreditDays.Focus()
            ElseIf txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                txtCreditLimit.Focus()
            ElseIf txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                txtLockingDays.Focus()
            ElseIf txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                txtBillsForLocking.Focus()
            ElseIf cboStatus.Visible = True And AcStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
                cboDuesAdjust.Focus()
            ElseIf cboMode.Visible = True And AcStopMode = "True" Then
                cboMode.Focus()
            ElseIf txtWages.Visible = True And AcStopWages = "True" Then
                txtWages.Focus()
            ElseIf txtODr.Visible = True And AcStopODr = "True" Then
                txtODr.Focus()
            ElseIf txtOCr.Visible = True And AcStopOCr = "True" Then
                txtOCr.Focus()
            ElseIf dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                dtpOpDate.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        End If
        ' Up from the name always returns to cboGroup, with no visibility or flag check. The case
        ' conversion above is not applied on this path.
        If e.KeyCode = Keys.Up Then
            cboGroup.Focus()
        End If
    End Sub
    Private Sub txtNameToPrint_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNameToPrint.KeyDown
        ' Enter from the print name continues the shared forward order from cboType onward. It is
        ' the same tail as in the name and licence-number handlers, ending in a save when nothing
        ' qualifies.
        If e.KeyCode = Keys.Enter Then
            If cboType.Visible = True And AcStopMS = "True" Then
                cboType.Focus()
            ElseIf cboCity.Visible = True And AcStopCity = "True" Then
                cboCity.Focus()
            ElseIf cboStation.Visible = True And AcStopStation = "True" Then
                cboStation.Focus()
            ElseIf cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
                cboSalesMan.Focus()
            ElseIf txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                txtCashDisc.Focus()
            ElseIf txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                txtCreditDisc.Focus()
            ElseIf cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
                cboCreditAllow.Focus()
            ElseIf txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                txtCreditDays.Focus()
            ElseIf txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                txtCreditLimit.Focus()
            ElseIf txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                txtLockingDays.Focus()
            ElseIf txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                txtBillsForLocking.Focus()
            ElseIf cboStatus.Visible = True And AcStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
                cboDuesAdjust.Focus()
            ElseIf cboMode.Visible = True And AcStopMode = "True" Then
                cboMode.Focus()
            ElseIf txtWages.Visible = True And AcStopWages = "True" Then
                txtWages.Focus()
            ElseIf txtODr.Visible = True And AcStopODr = "True" Then
                txtODr.Focus()
            ElseIf txtOCr.Visible = True And AcStopOCr = "True" Then
                txtOCr.Focus()
            ElseIf dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                dtpOpDate.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        End If
        ' Up mirrors the forward order in reverse, from cboBillingOn back to txtAddress1. If none
        ' of those stops is on, it falls back to txtAcName, which is always reachable because it
        ' is never gated by a flag.
        If e.KeyCode = Keys.Up Then
            If cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
                cboBillingOn.Focus()
            ElseIf txtPrefix.Visible = True And AcStopPrefix = "True" Then
                txtPrefix.Focus()
            ElseIf txtCST.Visible = True And AcStopCSTNo = "True" Then
                txtCST.Focus()
            ElseIf txtTinNo.Visible = True And AcStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtPAN.Visible = True And AcStopPAN = "True" Then
                txtPAN.Focus()
            ElseIf txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                txtAadhaar.Focus()
            ElseIf txtStateCode.Visible = True And AcStopStateCode = "True" Then
                txtStateCode.Focus()
            ElseIf cboState.Visible = True And AcStopState = "True" Then
                cboState.Focus()
            ElseIf txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                txtGSTIN.Focus()
            ElseIf txtDLNo.Visible = True And AcStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtEmail.Visible = True And AcStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtMobileNo.Visible = True And AcStopMobileNo = "True" Then
                txtMobileNo.Focus()
            ElseIf txtAddress1.Visible = True And AcStopAddress = "True" Then
                txtAddress1.Focus()
            Else
                txtAcName.Focus()
            End If
        End If
    End Sub
    Private Sub txtProprietor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProprietor.KeyDown
        ' Proprietor and partner use a fixed two-step path that ignores the AcStop flags and
        ' visibility. Enter always applies proper case before leaving, so a value typed and then
        ' left by mouse is not converted.
        If e.KeyCode = Keys.Enter Then
            txtProprietor.Text = StrConv(txtProprietor.Text, VbStrConv.ProperCase)
            txtPartner.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            ' Up from the proprietor goes to cboSalesMan unconditionally, even if that combo is
            ' hidden or its stop is off.
            cboSalesMan.Focus()
        End If
    End Sub
    Private Sub txtPartner_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartner.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPartner.Text = StrConv(txtPartner.Text, VbStrConv.ProperCase)
            ' After the partner, Enter jumps to cboStation rather than following the flag-driven
            ' order used elsewhere.
            cboStation.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtProprietor.Focus()
        End If
    End Sub
    Private Sub txtDLNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDLNo.GotFocus
        ' Plays a spoken prompt for the licence number only when the BackgroundMusic setting is
        ' the string "True". The path is built under the application's startup folder in
        ' Files\Audio. Var1 is a shared variable, so its previous content is overwritten here.
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\" & "DLNOT.mp3"
            ' If the file is missing, nothing is played and the player keeps whatever URL it had.
            ' Setting the player's URL is what starts the new clip.
            If System.IO.File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
    Private Sub txtDlNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDLNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The licence number is uppercased before focus moves on. The Up branch below does the
            ' same, so the value is normalised whichever way the user leaves the box.
            txtDLNo.Text = UCase(txtDLNo.Text)
            ' The forward search starts at txtGSTIN, the field right after the licence number in
            ' the shared order. It then follows the same sequence as the name handler's Enter
            ' chain.
            If txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                txtGSTIN.Focus()
            ElseIf cboState.Visible = True And AcStopState = "True" Then
                cboState.Focus()
            ElseIf txtStateCode.Visible = True And AcStopStateCode = "True" Then
                txtStateCode.Focus()
            ElseIf txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                txtAadhaar.Focus()
            ElseIf txtPAN.Visible = True And AcStopPAN = "True" Then
                txtPAN.Focus()
            ElseIf txtTinNo.Visible = True And AcStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCST.Visible = True And AcStopCSTNo = "True" Then
                txtCST.Focus()
            ElseIf txtPrefix.Visible = True And AcStopPrefix = "True" Then
                txtPrefix.Focus()
            ElseIf cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
                cboBillingOn.Focus()
            ElseIf txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                txtNameToPrint.Focus()
            ElseIf cboType.Visible = True And AcStopMS = "True" Then
                cboType.Focus()
            ElseIf cboCity.Visible = True And AcStopCity = "True" Then
                cboCity.Focus()
            ElseIf cboStation.Visible = True And AcStopStation = "True" Then
                cboStation.Focus()
            ElseIf cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
                cboSalesMan.Focus()
            ElseIf txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                txtCashDisc.Focus()
            ElseIf txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                txtCreditDisc.Focus()
            ElseIf cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
                cboCreditAllow.Focus()
            ElseIf txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                txtCreditDays.Focus()
            ElseIf txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                txtCreditLimit.Focus()
            ElseIf txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                txtLockingDays.Focus()
            ElseIf txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                txtBillsForLocking.Focus()
            ElseIf cboStatus.Visible = True And AcStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
                cboDuesAdjust.Focus()
            ElseIf cboMode.Visible = True And AcStopMode = "True" Then
                cboMode.Focus()
            ElseIf txtWages.Visible = True And AcStopWages = "True" Then
                txtWages.Focus()
            ElseIf txtODr.Visible = True And AcStopODr = "True" Then
                txtODr.Focus()
            ElseIf txtOCr.Visible = True And AcStopOCr = "True" Then
                txtOCr.Focus()
            ElseIf dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                dtpOpDate.Focus()
            Else
                ' As in the other handlers, pressing Enter on the last reachable stop saves the
                ' account.
                CmdSave_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Up Then
            txtDLNo.Text = UCase(txtDLNo.Text)
            ' Up searches backward only through email, mobile and address, the three fields before
            ' the licence number. If none is on, it lands on the account name.
            If txtEmail.Visible = True And AcStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtMobileNo.Visible = True And AcStopMobileNo = "True" Then
                txtMobileNo.Focus()
            ElseIf txtAddress1.Visible = True And AcStopAddress = "True" Then
                txtAddress1.Focus()
            Else
                txtAcName.Focus()
            End If
        End If

    End Sub

End Class
