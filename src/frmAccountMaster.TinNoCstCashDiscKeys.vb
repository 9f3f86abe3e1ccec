' Moves keyboard focus through the account-entry form's fields when Enter or the Up arrow is
' pressed in the TIN, CST and cash-discount boxes, and flags non-numeric keystrokes in the
' cash-discount box. Each handler walks a fixed field order, forward for Enter and backward for
' Up, and focuses the first control that is visible and whose AcStop setting is the string "True".
' When no later field qualifies, Enter runs CmdSave_Click so the record is saved; when no earlier
' field qualifies, Up lands on txtAcName. The three handlers repeat the same ordering, so adding
' or moving a field means editing every chain that passes it.
Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset and recomputed at the start of every txtCashDisc key press; True means the key was not
    ''' a top-row digit without Shift, a number-pad digit, Backspace, the keypad decimal or the
    ''' period key.
    ''' </summary>
    Dim nonNumberEntered As Boolean

    ''' <summary>
    ''' Handler for the TIN box; its Enter chain starts at the CST field, the one right after TIN in
    ''' the form order, and its Up chain starts at PAN, the one right before it.
    ''' </summary>
    Private Sub txtTinNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTinNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' VB's And evaluates both sides, so every test reads both Visible and the flag; a
            ' field is a stop only when it is shown and its flag holds exactly "True", so "False"
            ' or any other text skips it.
            If txtCST.Visible = True And AcStopCSTNo = "True" Then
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
                ' Reached when no later field is both visible and enabled as a stop, so Enter on
                ' the last active field saves the account; the key event args are passed on as the
                ' click's EventArgs.
                Call CmdSave_Click(Me, e)
            End If
        End If

        ' Up is tested separately from Enter, but a single key code can match only one of them, so
        ' at most one chain runs per key press.
        If e.KeyCode = Keys.Up Then
            If txtPAN.Visible = True And AcStopPAN = "True" Then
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
                ' Fallback with no visibility or flag test: the account name is the target
                ' whenever no earlier field qualifies.
                txtAcName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as the TIN handler shifted by one field: Enter skips CST itself and starts at
    ''' the prefix, and Up begins at TIN.
    ''' </summary>
    Private Sub txtCst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCST.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPrefix.Visible = True And AcStopPrefix = "True" Then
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
                Call CmdSave_Click(Me, e)
            End If
        End If

        If e.KeyCode = Keys.Up Then
            ' Up from CST tries TIN first, so with TIN hidden or its flag not "True" focus falls
            ' through to PAN, then Aadhaar, and so on toward the top of the form.
            If txtTinNo.Visible = True And AcStopTINNo = "True" Then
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
    ''' Combines a digit check with the same Enter/Up navigation; the check only records its verdict
    ''' in nonNumberEntered and does not itself cancel or alter the key.
    ''' </summary>
    Private Sub txtCashDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCashDisc.KeyDown
        ' Cleared first so a value left by the previous key press never carries over.
        nonNumberEntered = False

        Select Case e.KeyCode
            ' Keys outside the top-row digit range D0 to D9 (48 to 57) land here; for example
            ' Enter (13) and Up (38) are below 48, so they also set nonNumberEntered to True
            ' before the navigation below runs.
            Case Is < Keys.D0, Is > Keys.D9
                ' Number-pad digits (Keys.NumPad0 to NumPad9, 96 to 105) also count as numbers.
                If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                    ' Backspace, the keypad decimal and the main-keyboard period are let through
                    ' so the user can edit and type a fraction such as 2.5.
                    If e.KeyCode <> Keys.Back Then
                        If e.KeyCode <> Keys.Decimal Then
                            If e.KeyCode <> Keys.OemPeriod Then
                                nonNumberEntered = True
                            End If
                        End If
                    End If
                End If
            ' A top-row digit key: the flag depends only on whether Shift is held.
            Case Else
                ' A shifted digit gives a symbol, not a digit.
                nonNumberEntered = e.Shift
        End Select


        ' Enter from the cash discount goes forward to the credit fields, skipping everything
        ' before it in the order.
        If e.KeyCode = Keys.Enter Then
            If txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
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
                ' The opening-date picker is the last stop in the forward order; past it Enter
                ' saves.
                dtpOpDate.Focus()
            Else
                Call CmdSave_Click(Me, e)
            End If
        End If

        ' Up walks the whole first part of the order in reverse, from the salesman box back
        ' through the tax, contact and address fields, ending at the account name.
        If e.KeyCode = Keys.Up Then
            If cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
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

End Class
