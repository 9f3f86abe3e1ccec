' Handles keystrokes on the sales entry form. Enter on the additional-amount box recalculates the
' discount, tax and payable amount, then submits and updates dues according to the payment mode.
' Enter, Up and Left on the quantity-pack, scheme-discount and batch fields move focus along a
' fixed field order. A field is a stop only when it is visible and its SalesStop setting holds the
' string "True"; when no later stop remains, Enter runs cmdOk_Click to accept the line. The
' numeric text boxes drop keystrokes whenever the form-level nonNumberEntered flag is set.
Option Explicit On

Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    Private Sub txtAddAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The test is a literal string comparison, so only the exact text "0.00" skips the
            ' recalculation; any other text, including "0" or an empty box, goes through.
            If txtAddAmount.Text <> "0.00" Then
                ' flagSubmit stays False for the whole recalculate-and-submit sequence and is set
                ' back to True only after the second txtFormat call; other code can read it to
                ' tell that a submit is in progress.
                flagSubmit = False
                If txtDiscPercent.Text <> "" Then
                    ' Val turns empty or non-numeric text into 0, so a blank base gives a zero
                    ' discount. Example: a base of 1000 at 5 percent gives 1000 * 5 / 100 = 50,
                    ' which the next lines format as "50.00".
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    ' An empty percent box is written as "0" in both discount fields, so
                    ' TaxCalculation and the later steps read numeric text instead of blanks.
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                TaxCalculation()
                txtFormat()
                ' PayAmount is read after TaxCalculation and txtFormat have run, so NumToWord and
                ' Submit see the payable amount that includes the new discount.
                PayAmount = txtPayableAmount.Text
                NumToWord()
                Submit()
                ' Dues follow the payment mode: CREDIT calls SaveDues and CASH calls DeleteDues.
                ' Any other mode text leaves dues untouched.
                If cboMode.Text = "CREDIT" Then
                    SaveDues()
                ElseIf cboMode.Text = "CASH" Then
                    DeleteDues()
                End If
                txtFormat()
                flagSubmit = True
            End If
        End If
        If e.KeyCode = Keys.Up Then
            cboAdd.Focus()
        End If
    End Sub

    Private Sub txtRate_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRate.KeyPress
        ' These KeyPress handlers only read nonNumberEntered. Setting e.Handled to True stops the
        ' character from reaching the box, so each box rejects input while the flag is True.
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub txtFree_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFree.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub


    Private Sub txtRpl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRpl.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is attached to txtBonus1, and the next one to txtBonus2.
    ''' </summary>
    Private Sub txtScheme1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus1.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub txtScheme2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus2.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub cmdPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreview.Click
        ' PrintPrev is set to True only for the duration of the cmdPrint_Click call, so that call
        ' can tell a preview from a real print. Resetting it afterwards keeps a later Print click
        ' from being treated as a preview.
        PrintPrev = True
        cmdPrint_Click(Me, e)
        PrintPrev = False
    End Sub

    Private Sub txtDisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDisc.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub txtCB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCB.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSize1.Visible = True Then
                ' When the size boxes are visible, quantity is width times height times the pack
                ' count, for example 2 * 3 * 4 = 24. Otherwise it is CbPack times the pack count.
                ' Companies whose CompanyNature is "Textile Wholesale / Distributor" skip both
                ' formulas and keep the typed quantity.
                If CompanyNature <> "Textile Wholesale / Distributor" Then
                    txtQty.Text = Val(txtSize1.Text) * Val(txtSize2.Text) * Val(txtCB.Text) 'qty calculation auto
                End If
            Else
                If CompanyNature <> "Textile Wholesale / Distributor" Then
                    txtQty.Text = Val(CbPack) * Val(txtCB.Text)
                End If
            End If

            ' Inch units override both results above, regardless of company type, by converting
            ' square inches to square feet. Example: 12 * 24 * 2 = 576, and 576 / 144 = 4. The
            ' focus chain below may then move focus away from txtQty.
            If Unit = "Inch" Then
                txtQty.Text = Val(Val(txtSize1.Text) * Val(txtSize2.Text) * Val(txtCB.Text)) / 144
                txtQty.Focus()
            End If

            ' The forward chain is ordered, and the first visible field whose setting is "True"
            ' takes focus. If none qualifies, the line is accepted through cmdOk_Click. The
            ' SalesStop values are compared as strings, so a value such as "true" in any other
            ' case does not count as a stop.
            If txtQty.Visible = True And SalesStopQty = "True" Then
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

            Else : cmdOk_Click(Me, e)
            End If
        End If

        ' Up walks the fields that come before the pack box, in reverse order. The A1 to A5 fields
        ' are chosen by their setting alone, without a visibility check; Panel1 is shown first so
        ' the chosen box can receive focus. Every other target hides Panel1 again.
        If e.KeyCode = Keys.Up Then
            If txtSize2.Visible = True And SalesStopSize = "True" Then
                txtSize2.Focus()
            ElseIf txtSize1.Visible = True And SalesStopSize = "True" Then
                txtSize1.Focus()
            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus() 'Withouyt Enter A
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
    End Sub

    Private Sub txtSchemeDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSchemeDisc.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter after the scheme discount tries C1 to C5 first, then the same batch, expiry,
            ' tax, godown and surcharge tail used by the pack box.
            If txtC1.Visible = True And SalesStopC1 = "True" Then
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
            Else : cmdOk_Click(Me, e)
            End If
        End If

        If e.KeyCode = Keys.Up Then
            ' Up runs the earlier fields backwards: step discounts 3, 2, 1, then Bonus2, Bonus1,
            ' Disc and Free. All three step-discount boxes share the single SalesStopStepDisc
            ' setting, and the chain ends at txtQty whatever its settings.
            If txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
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

    Private Sub cboBatchNo1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo1.GotFocus
        ' Dropping the list as soon as the box gets focus lets the user pick a batch with the
        ' arrow keys straight away. It happens only when BatchNoDropDown is the string "True".
        If BatchNoDropDown = "True" Then
            cboBatchNo1.DroppedDown = True
        End If
    End Sub

    Private Sub cboBatchNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter from the first batch box skips itself and continues with the second batch box
            ' and the rest of the tail. If no stop remains, cmdOk_Click accepts the line.
            If cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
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
            Else : cmdOk_Click(Me, e)
            End If
        End If

        ' Left, not Up, moves backwards from the batch boxes. The backward order is C5 down to C1,
        ' then the scheme-discount chain, ending at txtQty.
        If e.KeyCode = Keys.Left Then
            If txtC5.Visible = True And SalesStopC5 = "True" Then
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

    Private Sub cboBatchNo2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo2.GotFocus
        ' Same drop-down-on-focus rule as the first batch box, controlled by the same
        ' BatchNoDropDown setting.
        If BatchNoDropDown = "True" Then
            cboBatchNo2.DroppedDown = True
        End If
    End Sub

    Private Sub cboBatchNo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The second batch box's Enter chain starts at expiry, because the first batch box
            ' comes before it in the forward order.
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
            Else : cmdOk_Click(Me, e)
            End If
        End If

        If e.KeyCode = Keys.Left Then
            ' Left goes back to the first batch box when it is an active stop, and otherwise runs
            ' the same backward chain as the first batch box.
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
End Class
