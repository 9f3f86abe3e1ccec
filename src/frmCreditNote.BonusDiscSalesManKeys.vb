' Handles keyboard navigation for the credit-note entry form's bonus, discount, salesman and VAT
' fields. Each KeyDown handler first flags whether the key is numeric, then on Enter moves focus
' to the first later control that is visible and whose SalesStop setting is "True", calling
' cmdOk_Click when none qualifies. Up, Left, Home and End jump back to earlier fields. F2–F5 and
' F7/F9 call the fillLastSales and fillLastPurchase helpers. The handlers share the
' nonNumberEntered and flagFocus fields and the SalesStop string settings, which decide which
' fields the Enter chain stops at.
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' Tab-like navigation for the first bonus box. The handler runs up to four independent checks
    ''' on the same key: digit filtering, the Enter chain, the Up chain, and then the function-key
    ''' and Home/End shortcuts.
    ''' </summary>
    Private Sub txtBonus1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus1.KeyDown
        ' Cleared on every key so a rejected key does not affect the next one. It is set True for
        ' anything that is not a top-row digit, a keypad digit or Backspace.
        nonNumberEntered = False
        ' Keys 48–57 are the top-row digits, and Or e.Shift treats shifted digits as non-numeric.
        ' For example, Shift+5 (53) passes the outer test, fails the keypad range, is not Back,
        ' and so is flagged.
        If Not ((e.KeyCode >= 48 And e.KeyCode <= 57)) Or e.Shift Then
            If Not ((e.KeyCode >= 96 And e.KeyCode <= 105)) Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' Enter walks a fixed order of fields and stops at the first one that is both visible and
        ' enabled by its SalesStop flag. For example, with SalesStopBonus "True" and txtBonus2
        ' visible, focus lands on txtBonus2. Otherwise the step-discount boxes are tried next.
        If e.KeyCode = Keys.Enter Then
            ' All three step-discount boxes share the single SalesStopStepDisc flag. The same
            ' applies to Bonus1/Bonus2 further along the chain with SalesStopBonus.
            If txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
                ' Falls through to the OK action when no later field qualifies. The KeyEventArgs
                ' is passed where cmdOk_Click expects its event arguments.
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up goes back to the nearest earlier enabled field: discount, then free quantity, and
        ' txtQty unconditionally as the last resort.
        If e.KeyCode = Keys.Up Then
            If txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
        ' The F-keys call the fill helpers and leave focus where it is. They are checked
        ' separately from Enter and Up, so each key press triggers at most one of them.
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
        ' Home returns to the product name. End jumps to txtDisc without checking its visibility
        ' or stop flag.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Redirects focus away from txtBonus2 to cboDetailsFrom one time whenever flagFocus has been
    ''' set. Clearing the flag lets later visits to txtBonus2 keep focus.
    ''' </summary>
    Private Sub txtBonus2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBonus2.GotFocus
        If flagFocus = True Then
            cboDetailsFrom.Focus()
            flagFocus = False
        End If
    End Sub

    ''' <summary>
    ''' Same digit filtering, Enter chain and shortcuts as txtBonus1_KeyDown, minus the txtBonus2
    ''' step. Up is tried only when the key was not Enter, and it can return to txtBonus1.
    ''' </summary>
    Private Sub txtBonus2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus2.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= 48 And e.KeyCode <= 57)) Or e.Shift Then
            If Not ((e.KeyCode >= 96 And e.KeyCode <= 105)) Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' The chain starts at the step discounts because txtBonus2 is the last bonus field.
        If e.KeyCode = Keys.Enter Then
            If txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
        ElseIf e.KeyCode = Keys.Up Then
            ' Up prefers txtBonus1 when bonus stops are on. It then falls back through txtDisc and
            ' txtFree to txtQty.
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
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Handles keys for the main discount box. Unlike the bonus boxes, it accepts a decimal point,
    ''' and Up only goes back to free quantity or quantity.
    ''' </summary>
    Private Sub txtDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc.KeyDown
        ' Reset per key, as in the bonus handlers, before the wider filter below.
        nonNumberEntered = False

        ' Accepts top-row and keypad digits, Backspace, the keypad decimal key and an unshifted
        ' period. A shifted period is flagged because of OrElse e.Shift.
        If Not ((e.KeyCode >= 48 And e.KeyCode <= 57)) Or e.Shift Then
            If Not ((e.KeyCode >= 96 And e.KeyCode <= 105)) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' From txtDisc, Enter tries both bonus boxes first and then the same sequence the bonus
        ' handlers use.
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
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
                ' Reached when every later field is hidden or has its stop flag off.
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
        ' Checked after the F-keys. Up and the F-keys are distinct keys, so at most one of these
        ' blocks acts per press.
        If e.KeyCode = Keys.Up Then
            If txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
        ' Home returns to product selection. This handler has no End shortcut.
        If e.KeyCode = Keys.Home Then

            cboProductName.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Opens the salesman list as soon as the combo gains focus, whether reached by the Enter chain
    ''' or by mouse.
    ''' </summary>
    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        cboSalesMan.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Header-level navigation. Enter moves from the salesman into transport, the A1–A5 extra
    ''' fields, or the first enabled item-line field. Left goes back to the payment mode or account.
    ''' </summary>
    Private Sub cboSalesMan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesMan.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Transport is the first candidate and is the only header field here that also checks
            ' visibility.
            If txtTransport.Visible = True And SalesStopTransport = "True" Then
                txtTransport.Focus()
            ElseIf SalesStopA1 = "True" Then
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
                ' Submits directly when every header and item field is skipped.
                cmdOk_Click(Me, e)
            End If
        End If
        ' Left hides Panel1 in both branches, so the extra fields close when leaving backwards.
        ' Focus goes to cboMode if it is enabled, otherwise to cboAccountName.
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
    ''' Drops the VAT list open on focus, so arriving through any Enter chain shows the choices at
    ''' once.
    ''' </summary>
    Private Sub cboVat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVat.GotFocus
        cboVat.DroppedDown = True
    End Sub
End Class
