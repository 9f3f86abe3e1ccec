' Keyboard navigation and key screening for the rate, free, rpl and bonus boxes of a sales entry
' line. Each KeyDown handler first records in the shared nonNumberEntered field whether the key
' falls outside the numeric set it accepts. It then reacts to navigation keys. Enter walks a fixed
' chain of later fields and stops at the first one that is visible with its SalesStop setting
' equal to "True", and commits the line through cmdOk_Click when none qualify. Up steps back, Home
' and End jump to the product name or discount, and function keys call the fill routines. A
' separate GotFocus handler sends focus away from txtBonus2 once whenever flagFocus has been set.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing

Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
    Private Sub txtRate_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        ' The flag is cleared on every keystroke and set again only for rejected keys. Accepted
        ' keys are unshifted top-row digits, numpad digits, Backspace, numpad Decimal and the
        ' unshifted period. So Shift+5 sets the flag and a plain "." does not. Enter, the arrows
        ' and the function keys also set it, because they are not in the accepted set.
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift) AndAlso (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) AndAlso e.KeyCode <> Keys.Back Then
            If e.KeyCode <> Keys.Decimal Then
                If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                    nonNumberEntered = True
                End If
            End If
        End If


        ' Enter first normalises the rate text and then picks the next field. The branch taken
        ' depends on CompanyNature and Unit, not on which fields are visible.
        If e.KeyCode = Keys.Enter Then
            If txtRate.Text <> "" Then
                ' CDec needs text that parses as a number. The empty check keeps Enter on a blank
                ' rate from failing. A malformed rate such as "12.5.5" is selected and focus stays
                ' on it, so it never reaches the line. For example, "12.5" becomes "12.50".
                If Not IsNumeric(txtRate.Text) Then
                    txtRate.SelectAll()
                    Exit Sub
                End If
                txtRate.Text = Format(CDec(txtRate.Text), "0.00")
            End If
            ' For this company type with a Meter unit, size 1 is forced to "1". Focus moves to
            ' txtSize2 only when it is visible and its stop is on, and otherwise stays on txtRate.
            ' Any other unit goes straight to quantity.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                If Unit = "Meter" Then
                    txtSize1.Text = "1"
                    If txtSize2.Visible = True And SalesStopSize = "True" Then
                        txtSize2.Focus()
                    End If
                Else
                    txtQty.Focus()

                End If

            Else
                ' A Pcs unit skips the whole chain and goes to quantity even when that box is
                ' hidden. For other units the ElseIf order is the entry order, and the first
                ' visible field with its stop on wins.
                If Unit = "Pcs" Then
                    txtQty.Focus()
                Else
                    If txtSize1.Visible = True And SalesStopSize = "True" Then
                        txtSize1.Focus()
                    ElseIf txtSize2.Visible = True And SalesStopSize = "True" Then
                        txtSize2.Focus()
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
                        ' When no later field is a stop, Enter commits the line directly. The
                        ' KeyEventArgs is passed on as the click's EventArgs.
                        cmdOk_Click(Me, e)
                    End If
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up walks backward through MRP and the product name, then A5 down to A1. The A
            ' branches check only their stop setting, not Visible, and each one shows Panel1
            ' before focusing. The header fields that follow hide Panel1 again, and the account
            ' name is the final fallback.
            If txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If

        ' The function keys are tested in a separate If from Enter and Up, so they act whatever
        ' the outcome of the navigation block.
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
        ElseIf e.KeyCode = Keys.F8 Then
            ' F8 turns a tax-inclusive rate into an exclusive one. On the GST path the rate is
            ' multiplied by 100 and divided by 100 plus the tax percentage in cboVat, so 118 with
            ' 18 gives 11800 / 118 = 100.00. A blank or non-numeric tax text gives Val 0, and the
            ' rate comes back unchanged except for formatting.
            If GST = "True" Then
                txtRate.Text = Format(CDec(Val(txtRate.Text) * 100 / (Val(100) + Val(cboVat.Text))), "0.00")
            Else
                ' On the other path, VatPlan and InclusiveRate must be filled before RateInclusive
                ' runs, because the result is read back from InclusiveRate. An empty result leaves
                ' the rate text untouched.
                VatPlan = cboVat.Text
                InclusiveRate = Val(txtRate.Text)
                RateInclusive()
                If InclusiveRate <> "" Then
                    txtRate.Text = Format(CDec(InclusiveRate), "0.00")
                End If
            End If
        End If
        ' Only this handler runs txtFormat before Home or End moves focus. The free, rpl and bonus
        ' handlers jump without it.
        If e.KeyCode = Keys.Home Then
            txtFormat()
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtFormat()
            txtDisc.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Quantity-style box for free units. Its key screen has no exemption for either period key, so
    ''' a decimal point sets nonNumberEntered here, unlike in the rate box.
    ''' </summary>
    Private Sub txtFree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFree.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift) AndAlso (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) AndAlso e.KeyCode <> Keys.Back Then
            nonNumberEntered = True
        End If
        If e.KeyCode = Keys.Enter Then
            ' This chain starts at discount, then bonus, step discounts, scheme discount and C1 to
            ' C5, then the batch, expiry, tax, godown and duty fields. It includes step-discount
            ' and C fields that the rate chain leaves out, and it never returns to size or
            ' quantity.
            If txtDisc.Visible = True And SalesStopDisc = "True" Then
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
                ' This fallback commits the line exactly as the rate box's Enter does.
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
        ' Up always returns to quantity, with no check of visibility or stop settings.
        If e.KeyCode = Keys.Up Then
            txtQty.Focus()
        End If
        ' Home and End jump without running txtFormat first.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Digit-only box whose Enter and Up targets are fixed, txtBonus1 and txtFree. Neither target
    ''' is checked for visibility or stop settings.
    ''' </summary>
    Private Sub txtRpl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRpl.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift) AndAlso (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) AndAlso e.KeyCode <> Keys.Back Then
            nonNumberEntered = True
        End If
        If e.KeyCode = Keys.Enter Then
            txtBonus1.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtFree.Focus()
        End If
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Like the rate box, bonus 1 accepts the numpad Decimal and the unshifted period, so
    ''' fractional bonus values can be typed.
    ''' </summary>
    Private Sub txtBonus1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus1.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift) AndAlso (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) AndAlso e.KeyCode <> Keys.Back Then
            If e.KeyCode <> Keys.Decimal Then
                If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                    nonNumberEntered = True
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            ' The chain resumes at bonus 2 and then follows the same order as the free box's chain
            ' from step discounts onward. Both bonus boxes share the single SalesStopBonus
            ' setting.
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

        ' Up prefers discount, then free, and falls back to quantity without checking that
        ' quantity is visible.
        If e.KeyCode = Keys.Up Then
            If txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
        ' The F-key dispatch here has no F8 branch, so rate conversion is only available from the
        ' rate box.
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
    ''' Focus is sent to cboDetailsFrom only while flagFocus is True. Clearing the flag afterwards
    ''' means only the first arrival on txtBonus2 after the flag is set gets redirected, and later
    ''' arrivals stay in the box.
    ''' </summary>
    Private Sub txtBonus2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBonus2.GotFocus
        If flagFocus = True Then
            cboDetailsFrom.Focus()
            flagFocus = False
        End If
    End Sub
   
End Class
