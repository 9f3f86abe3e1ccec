' Keyboard navigation and focus behaviour for a jewelry sales entry form. Enter moves forward
' through a fixed chain of entry controls, stopping at the first one that is visible and whose
' matching SalesStop setting equals the string "True"; if none qualifies, it calls cmdOk_Click. Up
' and Left walk a similar chain backward. In the discount and bonus boxes, F2 to F9 run the
' last-sales and last-purchase fill routines. Leaving the payment mode sets the discount percent
' and may enforce a credit bill limit by dropping the form back to browse state through
' cmdOut_Click, which the details combo also calls.
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter goes forward to the step discounts, then the scheme discount, C1 to C5, batch, expiry,
    ''' VAT, godown, CST, Exice and surcharge. Up goes back through bonus 1, disc and free. Each
    ''' move uses the same visible-and-flag test as the rest of the form.
    ''' </summary>
    Private Sub txtBonus2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus2.KeyDown
        nonNumberEntered = False
        ' Sets nonNumberEntered unless the key is a digit (D0 to D9 without Shift, or NumPad0 to
        ' NumPad9), Backspace, the numpad Decimal key or OemPeriod. For example, Shift+5 (code 53
        ' with Shift) fails the first test, falls outside 96 to 105 and matches none of 8, 110 or
        ' 190, so the flag becomes True.
        If e.KeyCode < 48 OrElse e.KeyCode > 57 OrElse e.Shift Then
            If e.KeyCode < 96 OrElse e.KeyCode > 105 Then
                If e.KeyCode <> 8 Then
                    If e.KeyCode <> 110 Then
                        If e.KeyCode <> 190 Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' The three step-discount boxes share the one SalesStopStepDisc flag, so when it is
            ' "True" the first visible box of the three gets focus.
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
                ' When no later field qualifies, Enter commits through cmdOk_Click, passing the
                ' key event args in as its EventArgs.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' The last fallback, txtQty, is focused without any visibility or flag test, so Up
            ' always lands somewhere.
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
        ' This is a separate If from the Enter/Up block, so a function key is handled even though
        ' it matched nothing above.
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
        ' Home and End skip the SalesStop settings entirely: Home goes to the product name and End
        ' goes to txtDisc.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' txtDisc uses the same digit classification as the bonus box. Its Enter chain starts at the
    ''' two bonus boxes and then follows the same order as txtBonus2.
    ''' </summary>
    Private Sub txtDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc.KeyDown
        nonNumberEntered = False
        If e.KeyCode < 48 OrElse e.KeyCode > 57 OrElse e.Shift Then
            If e.KeyCode < 96 OrElse e.KeyCode > 105 Then
                If e.KeyCode <> 8 Then
                    If e.KeyCode <> 110 Then
                        If e.KeyCode <> 190 Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            ' Both bonus boxes hang on SalesStopBonus, so with the flag "True" Enter reaches
            ' txtBonus1 first if it is visible.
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

        ' Up from the discount goes back only to free or quantity, one step earlier in the chain
        ' than txtBonus2's Up target.
        If e.KeyCode = Keys.Up Then
            If txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
        ' Home returns to the product name; unlike txtBonus2, End is not handled here.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        End If
    End Sub


    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        ' Opening the list on focus lets the user pick a salesman with the arrow keys straight
        ' away.
        cboSalesMan.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter leaves the header for the next enabled stop: transport, then the A1 to A5 boxes, then
    ''' the line-item fields, and finally cmdOk_Click.
    ''' </summary>
    Private Sub cboSalesMan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesMan.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtTransport.Visible = True And SalesStopTransport = "True" Then
                txtTransport.Focus()
            ElseIf SalesStopA1 = "True" Then
                ' The A boxes are not tested for visibility. Panel1 is shown first because
                ' WinForms will not give focus to a control inside a hidden container.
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
        ' Left goes back to the mode combo or the account name, hiding Panel1 in both branches so
        ' the A boxes don't stay on screen.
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

    ''' <summary>
    ''' Any mode other than exactly "CREDIT" or "CASH", including empty text, sends focus back to
    ''' the combo and exits before the colours are reset, so the user can't leave without a valid
    ''' mode. CASH also sets the due date to today.
    ''' </summary>
    Private Sub cboMode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.LostFocus
        If cboMode.Text = "CREDIT" Then
            ' The default discount comes from CreditDisc and is reformatted to two decimals, so
            ' "5" becomes "5.00". Non-numeric text makes CDec throw, and nothing here catches it.
            txtDiscPercent.Text = CreditDisc
            If txtDiscPercent.Text <> "" Then
                txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            End If
        ElseIf cboMode.Text = "CASH" Then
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

            ' A BillsForLocking value of "0" turns the credit-count check off.
            If Not BillsForLocking = "0" Then
                ' CountCreditBillQty refreshes CreditBillQty. Both counts are then rounded to
                ' whole numbers before they are compared.
                CountCreditBillQty()
                CreditBillQty = Format(CInt(CreditBillQty), "0")
                BillsForLocking = CInt(Format(BillsForLocking, "0"))
                ' If the limit is 3 and the customer already has 4 credit bills, 4 > 3 shows the
                ' message, and cmdOut_Click returns the form to browse state without entering the
                ' line. The early Exit Sub also skips the colour reset below.
                If CDbl(CreditBillQty) > BillsForLocking Then
                    MsgBox("This Customer has crossed out of Credit. ")
                    cboSalesMan.Enabled = False
                    cmdOut_Click(Me, e)
                    cboSalesMan.Enabled = True
                    Exit Sub
                End If
            End If

            If Not LockingDays = "0" Then
            End If

        End If

        ' Restores normal colours only after the mode is accepted and the credit check passes.
        cboMode.BackColor = Color.WhiteSmoke
        cboMode.ForeColor = Color.Black
    End Sub


    Private Sub cboVat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVat.GotFocus
        ' Opens the VAT list on focus so a rate can be picked without clicking.
        cboVat.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter goes on to godown, CST, Exice and surcharge; past those, it commits through
    ''' cmdOk_Click.
    ''' </summary>
    Private Sub cboVat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboVat.KeyDown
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
        ' Left walks the whole line-item chain in reverse, from expiry back to free, and ends at
        ' txtQty with no visibility test.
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

    ''' <summary>
    ''' Puts the form back into browse mode: the entry buttons are hidden, the record navigation,
    ''' new, print, update and delete buttons are enabled, and Ok is disabled. Panel1 is switched
    ''' through ReadOnlyPanel1(True) and EnabledTruePanel1(False). Besides the button,
    ''' cboMode_LostFocus and cboDetailsFrom_GotFocus also call it.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOut.Click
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
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)
        flagGridClick = True
    End Sub

    Private Sub gridBatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Click
        ' AcceptLastRate is cleared before GridClickBatch reads the selected batch row. A mouse
        ' click and a keyboard cell move therefore run the same path.
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    Private Sub gridBatch_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.CurrentCellChanged
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    Private Sub gridBatch_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Enter
        ' With no BatchMark and auto-batch off, the current grid row is taken at once, the grid is
        ' hidden and focus jumps to txtCB, so the user never stays in the grid. Otherwise the grid
        ' keeps focus for manual selection.
        If BatchMark = "" Then
            If FlagAutoBatch = False Then
                GridClickBatch()
                gridBatch.Visible = False
                txtCB.Focus()
            Else
            End If
        Else
        End If
    End Sub

    Private Sub cmdVisible_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVisible.Click
        ' Applies the selected row, hides the grid and its button, and makes Esc map to cmdExit
        ' again before moving on to the rate.
        gridBatch_Click(Me, e)
        gridBatch.Visible = False
        cmdVisible.Visible = False
        Me.CancelButton = cmdExit
        txtRate.Focus()
    End Sub

    Private Sub gridBatch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridBatch.KeyDown
        ' GridClickBatch is not called here because CurrentCellChanged has already applied the row
        ' under the cursor. Enter only closes the grid and moves on to MRP.
        If e.KeyCode = Keys.Enter Then
            gridBatch.Visible = False
            cmdVisible.Visible = False
            Me.CancelButton = cmdExit
            txtMrp.Focus()
        End If
    End Sub

    Private Sub txtAddress1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress1.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboMode.Focus()
        End If
    End Sub
    Private Sub txtAddress1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.LostFocus
        ' Converts the address to proper case when focus leaves, so "MAIN ROAD" becomes "Main
        ' Road".
        txtAddress1.Text = StrConv(txtAddress1.Text, vbProperCase, 3)
    End Sub

    Private Sub cmdAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        ' F11 on the add button prints the current record.
        If e.KeyCode = Keys.F11 Then
            cmdPrint_Click(Me, e)
        ElseIf e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        ' The form is returned to browse state before the details list opens. Any exception from
        ' either step is shown in a message box instead of propagating.
        Try
            cmdOut_Click(Me, e)
            cboDetailsFrom.DroppedDown = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboDetailsFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDetailsFrom.KeyDown
        ' Enter from the details source moves to the New button, ready to start a record.
        If e.KeyCode = Keys.Enter Then
            cmdNew.Focus()
        End If
    End Sub

End Class
