' Filters keystrokes and moves focus for the locking, credit/debit and contact fields of the
' account master form. Each KeyDown handler sets the shared nonNumberEntered flag from the key
' code. The matching KeyPress handler, which Windows Forms raises after KeyDown for character
' keys, then discards the character when the flag is set. Enter moves focus forward and Up moves
' it back, each to the first control in a fixed list that is visible and whose AcStop setting
' holds the string "True", falling back to saving, confirming or the account name. GotFocus
' handlers point the player on frmVideo at a field-specific audio file when BackgroundMusic is
' "True".
Partial Public Class frmAccountMaster

#Region "Non Number Decleration"
    ''' <summary>
    ''' Restricts txtLockingDays to digits and Backspace, and routes Enter and Up through the
    ''' configurable field order.
    ''' </summary>
    Private Sub txtLockingDays_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLockingDays.KeyDown
        ' Reset on every key so that a rejected key does not block the next keystroke's character
        ' in KeyPress.
        nonNumberEntered = False
        ' Top-row digits pass only without Shift, because Shift with a digit key types a symbol.
        ' For example, 'A' is Keys.A (65), which is outside D0–D9 (48–57), so the inner test runs.
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            ' Numpad digits NumPad0–NumPad9 (96–105) and Backspace are let through. For example,
            ' numpad 7 is 103, so the flag stays False and KeyPress keeps the '7'. 'A' at 65 fails
            ' both ranges, so the flag becomes True.
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) AndAlso e.KeyCode <> Keys.Back Then
                nonNumberEntered = True
            End If
        End If
        ' 13 is Keys.Enter. It lies outside both digit ranges, so the flag above is also True and
        ' the Enter character itself is dropped in KeyPress.
        If e.KeyCode = 13 Then
            ' Forward order after locking days is bills, status, dues adjust, mode, wages, opening
            ' debit, opening credit, then opening date. A field is a stop only when it is visible
            ' and its AcStop string equals "True".
            If txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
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
                ' No later field qualifies, so Enter saves the account. The KeyEventArgs is passed
                ' where the save handler expects EventArgs.
                CmdSave_Click(Me, e)
            End If
        End If
        ' Up walks the earlier fields in reverse order, from credit limit back to the first
        ' address line. txtAcName is the unconditional fallback, so focus always lands somewhere.
        If e.KeyCode = Windows.Forms.Keys.Up Then
            If txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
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
                txtAcName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter and navigation pattern as txtLockingDays, for the bills-for-locking field.
    ''' </summary>
    Private Sub txtBillsForLocking_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBillsForLocking.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) AndAlso e.KeyCode <> Keys.Back Then
                nonNumberEntered = True
            End If
        End If
        ' The forward list starts at status because bills for locking is itself the current field.
        If e.KeyCode = 13 Then
            If cboStatus.Visible = True And AcStopStatus = "True" Then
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
        ' Up tries txtLockingDays first, the stop just before this field, before walking further
        ' back.
        If e.KeyCode = Windows.Forms.Keys.Up Then
            If txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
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
            ElseIf txtDLNo.Visible = True And AcStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtCST.Visible = True And AcStopCSTNo = "True" Then
                txtCST.Focus()
            ElseIf txtTinNo.Visible = True And AcStopTINNo = "True" Then
                txtTinNo.Focus()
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
        If e.KeyCode = Windows.Forms.Keys.Up Then
            If txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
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
                txtAcName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Text field with a fixed Enter/Up chain and no AcStop checks.
    ''' </summary>
    Private Sub txtBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBank.KeyDown
        If e.KeyCode = 13 Then
            ' Normalises the text to proper case before leaving the field. For example, "state
            ' bank of india" becomes "State Bank Of India".
            txtBank.Text = StrConv(txtBank.Text, VbStrConv.ProperCase, 3)
            txtAreaSl.Focus()
        End If
        ' The Up target is fixed and does not depend on visibility or AcStop settings.
        If e.KeyCode = Windows.Forms.Keys.Up Then
            txtBillsForLocking.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fixed chain: Up goes to last rate, Enter goes to contact number after proper-casing the
    ''' text.
    ''' </summary>
    Private Sub txtTransport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransport.KeyDown
        If e.KeyCode = 13 Then
            ' Same proper-case conversion as txtBank, applied only when Enter is pressed.
            txtTransport.Text = StrConv(txtTransport.Text, VbStrConv.ProperCase, 3)
            txtContactNo.Focus()
        End If
        If e.KeyCode = Windows.Forms.Keys.Up Then
            txtLastRate.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Audio cue for the contact field; it does nothing unless the BackgroundMusic setting is the
    ''' string "True".
    ''' </summary>
    Private Sub txtContactNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContactNo.GotFocus
        If BackgroundMusic = "True" Then
            ' Var1 is a shared field that every GotFocus handler here overwrites with its own path
            ' under the application's Files\Audio folder.
            Var1 = Application.StartupPath & "\Files\Audio\MobileNoT.mp3"
            ' A missing audio file is skipped quietly, so the cue is optional and focus handling
            ' continues.
            If System.IO.File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Part of the fixed chain transport → contact number → vehicle number.
    ''' </summary>
    Private Sub txtContactNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContactNo.KeyDown
        If e.KeyCode = 13 Then
            txtVehicleNo.Focus()
        End If
        If e.KeyCode = Windows.Forms.Keys.Up Then
            txtTransport.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Last field of the transport chain: Enter saves directly instead of moving focus.
    ''' </summary>
    Private Sub txtVehicleNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVehicleNo.KeyDown
        If e.KeyCode = 13 Then
            CmdSave_Click(Me, e)
        End If
        If e.KeyCode = Windows.Forms.Keys.Up Then
            txtContactNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Drops the character when the KeyDown for the same keystroke flagged it as non-numeric.
    ''' </summary>
    Private Sub txtBillsForLocking_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBillsForLocking.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the flag set by txtLockingDays_KeyDown for this keystroke.
    ''' </summary>
    Private Sub txtLockingDays_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLockingDays.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Like the other KeyPress filters, this relies on nonNumberEntered as last set by a KeyDown
    ''' for the same keystroke.
    ''' </summary>
    Private Sub txtCreditDays_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCreditDays.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtCreditLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCreditLimit.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtCreditDisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCreditDisc.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtCashDisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCashDisc.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Audio cue for the credit amount field, under the same BackgroundMusic and file-exists
    ''' conditions as the other cues.
    ''' </summary>
    Private Sub txtCredit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCredit.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\CreditAmountT.mp3"
            If System.IO.File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Amount entry: digits plus a decimal point. Enter and Up follow the voucher-line field order.
    ''' </summary>
    Private Sub txtCredit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCredit.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) AndAlso e.KeyCode <> Keys.Back Then
                ' Numpad Decimal and the main-keyboard period (OemPeriod) stay allowed, so
                ' fractional amounts such as 12.50 can be typed.
                If Not e.KeyCode = Keys.Decimal Then
                    If Not e.KeyCode = Keys.OemPeriod Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If
        ' Enter goes to remarks, then the second opening date. Otherwise cmdOk_Click confirms the
        ' entry.
        If e.KeyCode = 13 Then
            If txtRemarks.Visible = True And AcStopRemarks = "True" Then
                txtRemarks.Focus()
            ElseIf dtpOpDate2.Visible = True And AcStopOpDate2 = "True" Then
                dtpOpDate2.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        ' Debit is a back stop only if it is editable as well as visible and enabled by
        ' AcStopDebit, so a read-only debit box is skipped.
        If e.KeyCode = Windows.Forms.Keys.Up Then
            If txtDebit.ReadOnly = False And txtDebit.Visible = True And AcStopDebit = "True" Then
                txtDebit.Focus()
            ElseIf dtpDueDate.Visible = True And AcStopDueDate = "True" Then
                dtpDueDate.Focus()
            ElseIf dtpDated.Visible = True And AcStopDated = "True" Then
                dtpDated.Focus()
            Else
                ' With no earlier stop available, focus returns to the invoice number
                ' unconditionally.
                txtInvNo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Attached to txtCredit.KeyPress despite its name; it completes the filter started in
    ''' txtCredit_KeyDown.
    ''' </summary>
    Private Sub txtCrAmt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCredit.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Audio cue for the debit amount field.
    ''' </summary>
    Private Sub txtDebit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDebit.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\DebitAmountT.mp3"
            If System.IO.File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handles txtDebit. It uses the same decimal-aware filter as
    ''' txtCredit_KeyDown.
    ''' </summary>
    Private Sub txtDrAmt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDebit.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) AndAlso e.KeyCode <> Keys.Back Then
                If Not e.KeyCode = Keys.Decimal Then
                    If Not e.KeyCode = Keys.OemPeriod Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If
        If e.KeyCode = 13 Then
            ' Credit comes next only when it is editable, visible and enabled by AcStopCredit.
            ' Otherwise Enter moves on to remarks, the second opening date, or confirmation.
            If txtCredit.ReadOnly = False And txtCredit.Visible = True And AcStopCredit = "True" Then
                txtCredit.Focus()
            ElseIf txtRemarks.Visible = True And AcStopRemarks = "True" Then
                txtRemarks.Focus()
            ElseIf dtpOpDate2.Visible = True And AcStopOpDate2 = "True" Then
                dtpOpDate2.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        ' Debit precedes credit, so its Up chain starts at the due date rather than at credit.
        If e.KeyCode = Windows.Forms.Keys.Up Then
            If dtpDueDate.Visible = True And AcStopDueDate = "True" Then
                dtpDueDate.Focus()
            ElseIf dtpDated.Visible = True And AcStopDated = "True" Then
                dtpDated.Focus()
            Else
                txtInvNo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Attached to txtDebit.KeyPress; it drops characters flagged by txtDrAmt_KeyDown.
    ''' </summary>
    Private Sub txtDrAmt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDebit.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Audio cue for the remarks field, played under the same BackgroundMusic and file-exists
    ''' conditions.
    ''' </summary>
    Private Sub txtRemarks_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\RemarksT.mp3"
            If System.IO.File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
#End Region

End Class
