' Moves keyboard focus through the account master's entry fields when Enter or an arrow key is
' pressed in the Aadhaar, PAN, dues-adjust and opening-date controls. Each handler walks a fixed
' list of controls and focuses the first one that is visible and whose matching AcStop setting
' equals the string "True", so hidden or switched-off fields are skipped. Enter walks forward and,
' when no later field qualifies, calls CmdSave_Click so the last keystroke saves the record. Up
' (Left in the dues-adjust combo) walks backward and ends at txtAcName. Every chain copies one
' shared field order, so adding or moving a field means editing each chain below in the same
' order.
Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

#Region "form control key downed"

    ''' <summary>
    ''' From here the forward walk starts at PAN and runs to the opening date, while the backward
    ''' walk starts at the state code, which places Aadhaar between the state code and PAN in the
    ''' entry sequence.
    ''' </summary>
    Private Sub txtAadhaar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAadhaar.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Upper-cases the entry before focus leaves. This happens only on Enter, so leaving
            ' with Up or the mouse keeps the typed case.
            txtAadhaar.Text = UCase(txtAadhaar.Text)
            ' Both conditions must hold. Visible follows the current layout, and the AcStop value
            ' is compared as text, so only the exact string "True" makes a field a stop. Example:
            ' if PAN is visible but its flag is "False", and the TIN box is visible with "True",
            ' Enter lands on txtTinNo.
            If txtPAN.Visible = True And AcStopPAN = "True" Then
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
                ' Reached only when no later field is both visible and enabled as a stop, so Enter
                ' on the last active field saves the account. Me is passed as the sender, and the
                ' KeyEventArgs is passed through as the save handler's EventArgs.
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward list never includes fields after Aadhaar. It begins at the state code
            ' and climbs through the contact and address block.
            If txtStateCode.Visible = True And AcStopStateCode = "True" Then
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
                ' txtAcName has no visibility or flag test, so the backward walk always ends on a
                ' control even when every other field is off.
                txtAcName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the Aadhaar handler's pattern shifted by one place: forward starts at the TIN box
    ''' and backward starts at Aadhaar.
    ''' </summary>
    Private Sub txtPAN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPAN.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Upper-cased on Enter only, as in the Aadhaar field.
            txtPAN.Text = UCase(txtPAN.Text)
            ' Forward order from here must stay identical to the tail of the Aadhaar handler's
            ' list. Otherwise Enter from the two fields would visit different stops.
            If txtTinNo.Visible = True And AcStopTINNo = "True" Then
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
                ' When every field after PAN is hidden or switched off, Enter here saves directly.
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Aadhaar is the first backward candidate, so Up from PAN reaches it when it is shown
            ' and enabled. Otherwise the walk drops through to the state code and above.
            If txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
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

    ''' <summary>
    ''' Enter moves on to the payment-mode field and the last few stops. The backward step is bound
    ''' to Left rather than Up, so the Up key does not move focus out of this combo box.
    ''' </summary>
    Private Sub cboDuesAdjust_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDuesAdjust.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The forward list here holds only the five stops after dues adjust. If none of them
            ' is active, Enter saves.
            If cboMode.Visible = True And AcStopMode = "True" Then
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
        ElseIf e.KeyCode = Keys.Left Then
            If cboStatus.Visible = True And AcStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                txtBillsForLocking.Focus()
            ElseIf txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                txtLockingDays.Focus()
            ElseIf txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                txtCreditLimit.Focus()
            ElseIf txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                txtCreditDays.Focus()
            ElseIf cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
                cboCreditAllow.Focus()
            ElseIf txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                txtCreditDisc.Focus()
            ElseIf txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                txtCashDisc.Focus()
            ElseIf cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
                cboSalesMan.Focus()
            ElseIf cboStation.Visible = True And AcStopStation = "True" Then
                cboStation.Focus()
            ElseIf cboCity.Visible = True And AcStopCity = "True" Then
                cboCity.Focus()
            ElseIf cboType.Visible = True And AcStopMS = "True" Then
                cboType.Focus()
            ElseIf txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                txtNameToPrint.Focus()
            ElseIf cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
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
                ' Unconditional final fallback, as in the other handlers, so focus always lands
                ' somewhere.
                txtAcName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The opening date is the last stop in the sequence, so Enter here does not search for another
    ''' field.
    ''' </summary>
    Private Sub dtpOpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpOpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Saves regardless of the picker's own stop flag, because the handler runs only while
            ' the picker already has focus.
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' Example: if txtOCr and txtODr are both hidden and txtWages is visible with its flag
            ' "True", Up lands on txtWages. If txtWages is also off, the walk moves on to cboMode.
            If txtOCr.Visible = True And AcStopOCr = "True" Then
                txtOCr.Focus()
            ElseIf txtODr.Visible = True And AcStopODr = "True" Then
                txtODr.Focus()
            ElseIf txtWages.Visible = True And AcStopWages = "True" Then
                txtWages.Focus()
            ElseIf cboMode.Visible = True And AcStopMode = "True" Then
                cboMode.Focus()
            ElseIf cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
                cboDuesAdjust.Focus()
            ElseIf cboStatus.Visible = True And AcStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                txtBillsForLocking.Focus()
            ElseIf txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                txtLockingDays.Focus()
            ElseIf txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                txtCreditLimit.Focus()
            ElseIf txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                txtCreditDays.Focus()
            ElseIf cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
                cboCreditAllow.Focus()
            ElseIf txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                txtCreditDisc.Focus()
            ElseIf txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                txtCashDisc.Focus()
            ElseIf cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
                cboSalesMan.Focus()
            ElseIf cboStation.Visible = True And AcStopStation = "True" Then
                cboStation.Focus()
            ElseIf cboCity.Visible = True And AcStopCity = "True" Then
                cboCity.Focus()
            ElseIf cboType.Visible = True And AcStopMS = "True" Then
                cboType.Focus()
            ElseIf txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                txtNameToPrint.Focus()
            ElseIf cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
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
                ' Reached only when every earlier field is hidden or has its stop flag set to
                ' something other than "True".
                txtAcName.Focus()
            End If
        End If
    End Sub

#End Region

End Class
