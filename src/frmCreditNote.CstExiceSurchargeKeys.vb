' Handles keyboard movement through the item-entry row of the credit-note form, for the
' product-code, batch, expiry, tax and surcharge fields. Each KeyDown handler walks a fixed chain
' of controls and moves focus to the first control that is visible and whose matching SalesStop
' setting equals the string "True". Enter walks forward through the chain. When no later control
' qualifies, Enter calls cmdOk_Click directly, so the row is finished as if OK were clicked. The
' backward key walks the same chain in reverse and falls back to txtQty. The CST, excise and
' surcharge boxes rewrite their text to two decimals before focus leaves them.
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In the forward direction the second batch box continues with expiry, VAT, godown, CST,
    ''' excise and surcharge. Here the backward key is Left, while the other handlers in this class
    ''' use Up.
    ''' </summary>
    Private Sub cboBatchNo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Each branch needs both conditions, so a visible control whose setting is not "True"
            ' is skipped. For example, with the expiry picker hidden, cboVat visible and
            ' SalesStopVAT = "True", Enter lands on cboVat.
            If dtpEXP.Visible = True And SalesStopExpiry = "True" Then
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
                ' No later stop is enabled, so the OK handler runs at once. The KeyEventArgs is
                ' passed through as its EventArgs.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
                ' This fallback checks neither visibility nor a setting, so every backward walk
                ' that finds no enabled stop ends on the quantity box.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The expiry picker sits after the batch boxes, so Enter resumes the forward chain at VAT. Up,
    ''' not Left, moves backward from here.
    ''' </summary>
    Private Sub dtpEXP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpEXP.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboVat.Visible = True And SalesStopVAT = "True" Then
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
                ' The expiry picker has no value check, so Enter reaches the OK handler without
                ' validating anything first.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward walk starts at the second batch box. After that it follows the same
            ' order as the Left branch of cboBatchNo2.
            If cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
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
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
    ''' The CST box is validated and formatted on Enter before focus moves. Only excise and
    ''' surcharge can follow it in the forward chain.
    ''' </summary>
    Private Sub txtCst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCst.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCst.Text <> "" Then
                ' The typed value is rewritten with exactly two decimals before focus leaves. The
                ' next field and cmdOk_Click therefore read the formatted text: "7.5" becomes
                ' "7.50" and "3.456" becomes "3.46". Text that is not a number keeps the cursor
                ' here with the text selected, and neither the focus move nor the OK call runs.
                If Not IsNumeric(txtCst.Text) Then txtCst.SelectAll() : Exit Sub
                txtCst.Text = Format(CDec(txtCst.Text), "0.00")
            End If
            ' This runs only after the text was formatted or left empty. An empty CST box
            ' therefore moves on without a value check.
            If txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward walk first goes through godown, VAT and expiry, and then the batch
            ' boxes.
            If cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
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
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
    ''' The excise box uses the same check-and-format step as CST. Typing "12" and pressing Enter
    ''' leaves "12.00" in the box before the next field gets focus.
    ''' </summary>
    Private Sub txtExice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExice.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtExice.Text <> "" Then
                ' A non-numeric entry such as "abc" stays in place and is selected, and the focus
                ' move and OK call below do not run. Empty text skips this check completely.
                If Not IsNumeric(txtExice.Text) Then txtExice.SelectAll() : Exit Sub
                ' The text is converted to Decimal before formatting, so the rounding to two
                ' places comes from the Format pattern.
                txtExice.Text = Format(CDec(txtExice.Text), "0.00")
            End If
            ' Surcharge is the only forward stop after excise. With it hidden or disabled, Enter
            ' goes straight to the OK handler.
            If txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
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
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
    ''' Surcharge is the last field in the forward chain, so Enter always ends in the OK handler
    ''' once the text passes the numeric check.
    ''' </summary>
    Private Sub txtSurcharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSurcharge.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSurcharge.Text <> "" Then
                ' As in the other tax boxes, non-numeric text stops here with the text selected,
                ' and the OK handler is not called.
                If Not IsNumeric(txtSurcharge.Text) Then txtSurcharge.SelectAll() : Exit Sub
                txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
            End If
            ' This call has no visibility or setting check. Any valid or empty surcharge followed
            ' by Enter triggers cmdOk_Click.
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward walk starts at excise and then CST, godown, VAT and expiry, and
            ' continues through the batch and discount fields down to txtQty.
            If txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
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
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
    ''' The product-code box begins the forward chain. Enter walks the whole row in order: product
    ''' name, MRP, rate, CB, quantity, free, discount, bonuses, step discounts, scheme discount, C1
    ''' to C5, batches, expiry, VAT, godown, CST, excise, surcharge. F11 is handled here as a
    ''' shortcut that prints and then starts a new entry.
    ''' </summary>
    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The first enabled stop wins. If only txtRate and txtQty are visible with their
            ' settings "True", Enter moves to txtRate. The next Enter there is handled by
            ' txtRate's own handler.
            If cboProductName.Visible = True And SalesStopProductName = "True" Then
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
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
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
                ' When no field in the row is an enabled stop, Enter in the code box calls the OK
                ' handler directly, with no field visited.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            cmdPrint_Click(Me, e)
            cmdNew_Click(Me, e)
        End If
    End Sub

End Class
