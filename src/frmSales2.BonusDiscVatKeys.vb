' Handles keyboard navigation and a few focus events for a sales entry form. Enter moves the
' cursor forward through the item fields in a fixed order, Up or Left moves it back, and when no
' later field qualifies the line is committed through cmdOk_Click. A field qualifies only when it
' is visible and its SalesStop setting is exactly the string "True". Choosing a payment mode in
' cboMode applies the cash or credit discount, and may switch the form to browse mode through
' cmdOut_Click when the customer's credit bill count is over the limit. The numeric-key handlers
' reset and set the shared nonNumberEntered flag on every key, but these handlers never read it.
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    Private Sub txtBonus2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus2.KeyDown
        ' Reset on every key so the flag describes only the current keystroke.
        nonNumberEntered = False
        ' Top-row digits pass only without Shift, because Shift+digit types a symbol. For example,
        ' Shift+5 enters this block, is not a numpad key and is not Backspace, so it is flagged.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            ' Numpad digits are accepted whether or not Shift is held, since this inner test
            ' ignores e.Shift.
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then

                ' Backspace is the only other key let through. With no decimal point allowed, the
                ' bonus takes whole numbers only. Enter, the arrow keys and the function keys also
                ' set the flag.
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' The checks run in forward field order and the first match takes focus. The comparison
        ' with "True" is case-sensitive, so "true" or "TRUE" counts as a field to skip.
        If e.KeyCode = Keys.Enter Then
            If txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' Reached when no later field qualifies. The KeyEventArgs is passed on as the
                ' EventArgs to commit the line.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If

        End If
        ' This block is checked separately from Enter and Up. F6 and F8 do nothing here.
        If e.KeyCode = Keys.F2 Then
            fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then
            fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then
            fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then
            fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then
            fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then
            fillLastPurchaseF9()
        End If
        ' Both jumps are unconditional. End goes to txtDisc even if it is hidden or its setting is
        ' off.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub

    Private Sub txtDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc.KeyDown
        nonNumberEntered = False
        ' Beyond digits and Backspace, this box also accepts the numpad Decimal key and an
        ' unshifted period, so the discount can hold fractions. Shift+period is still flagged.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then

                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' Both bonus fields share SalesStopBonus, so turning that setting off skips them together.
        If e.KeyCode = Keys.Enter Then
            If txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' Same fallback as the bonus handler: commit the line when nothing after the
                ' discount qualifies.
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.F2 Then
            fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then
            fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then
            fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then
            fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then
            fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then
            fillLastPurchaseF9()
        End If
        ' Up is checked after the function keys, not in the Enter chain. txtQty is the
        ' unconditional fallback.
        If e.KeyCode = Keys.Up Then
            If txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
        ' Only Home is handled here. End does nothing in this box.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opening the list on focus shows the choices as soon as Enter lands on the combo.
    ''' </summary>
    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        cboSalesMan.DroppedDown = True
    End Sub

    Private Sub cboSalesMan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesMan.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Transport is tried first, then the additional fields A1 to A5, then the item fields.
            If txtTransport.Visible = True And SalesStopTransport = "True" Then
                txtTransport.Focus()
            ElseIf SalesStopA1 = "True" Then
                ' Panel1 is shown before each txtA focus because a control inside a hidden
                ' container cannot take focus. The A fields are chosen by their setting alone,
                ' with no Visible check on the text box.
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf txtCode.Visible = True And SalesStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()

            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        ' Left hides Panel1 before going back to the header fields: cboMode if it is visible and
        ' its setting is on, otherwise cboAccountName.
        If e.KeyCode = Keys.Left Then
            If cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    Private Sub cboMode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.LostFocus
        ' Only the exact texts "CREDIT" and "CASH" are accepted. Any other text, including an
        ' empty one, sends focus back to cboMode and exits before the colour reset, so the combo
        ' keeps its current colours.
        If cboMode.Text = "CREDIT" Then
            ' The configured discount is copied, then shown with two decimals, so "5" becomes
            ' "5.00". An empty setting stays empty. A non-numeric one makes CDec throw.
            txtDiscPercent.Text = CreditDisc
            If txtDiscPercent.Text <> "" Then
                txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            End If
        ElseIf cboMode.Text = "CASH" Then
            ' Cash sales are due at once, so the due date is set to today.
            dtpDueDate.Value = Today
            txtDiscPercent.Text = CashDisc
            If txtDiscPercent.Text <> "" Then
                txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            End If
        Else
            cboMode.Focus()
            Exit Sub
        End If

        If cboMode.Text = "CREDIT" Then
            ' A BillsForLocking of "0" turns the credit-count check off entirely.
            If BillsForLocking <> "0" Then
                CountCreditBillQty()
                ' CreditBillQty is set after CountCreditBillQty runs, then rounded with CInt to a
                ' whole count. With 4 credit bills against a limit of 3, 4 > 3 shows the message
                ' and the form is switched out of entry mode.
                CreditBillQty = Format(CInt(CreditBillQty), "0")
                BillsForLocking = Format(BillsForLocking, "0")
                If CDbl(CreditBillQty) > BillsForLocking Then
                    MsgBox("This Customer has crossed out of Credit. ", MsgBoxStyle.OkOnly)
                    ' cboSalesMan is disabled only while cmdOut_Click runs and is re-enabled right
                    ' after. While disabled it cannot take focus, so its GotFocus handler cannot
                    ' drop its list open in the middle of the switch.
                    cboSalesMan.Enabled = False
                    cmdOut_Click(Me, e)
                    cboSalesMan.Enabled = True
                    ' Exiting here skips the colour reset below.
                    Exit Sub
                End If
            End If
        End If
        ' The normal colours are restored only when the mode is valid and the credit check has
        ' passed.
        cboMode.BackColor = Color.WhiteSmoke
        cboMode.ForeColor = Color.Black
    End Sub

    Private Sub cboVat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVat.GotFocus
        ' Same drop-on-focus behaviour as cboSalesMan.
        cboVat.DroppedDown = True
    End Sub

    Private Sub cboVat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboVat.KeyDown
        ' After VAT only godown, CST, excise and surcharge remain in the chain. After those the
        ' line is committed.
        If e.KeyCode = Keys.Enter Then
            If cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        ' Left walks the forward chain in exact reverse, ending at txtQty when no earlier field
        ' qualifies.
        If e.KeyCode = Keys.Left Then
            If dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    Private Sub cmdOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        ' Returns the form to browse mode. The line-entry buttons are hidden and cmdOk is
        ' disabled, while new, print, update, delete and the record navigation buttons are
        ' enabled.
        FlagVaccantInvNo = False
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False
        cmdNew.Enabled = True
        CmdPrint.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdOk.Enabled = False
        cmdFirst.Enabled = True
        cmdPrev.Enabled = True
        cmdNext.Enabled = True
        cmdLast.Enabled = True
        ' The two panel helpers receive opposite flags, making Panel1 read-only and not enabled.
        ' flagGridClick is then set for grid handling elsewhere in the class.
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)
        flagGridClick = True
    End Sub

    Private Sub gridBatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Click
        ' AcceptLastRate is cleared before GridClickBatch, so choosing a batch from the grid does
        ' not keep the last accepted rate.
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    Private Sub gridBatch_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.CurrentCellChanged
        ' Same path as a click, so moving the current cell with the keyboard behaves like clicking
        ' a row. A click that changes the cell can raise both events, so GridClickBatch may run
        ' twice.
        AcceptLastRate = False
        GridClickBatch()
    End Sub
End Class
