' Handles the Enter and Up-arrow keys on the C5 column, the two size boxes and the first
' step-discount box of the sales entry form. Each key moves focus to the next or previous field
' that is both visible and switched on by its SalesStop setting. Each chain is an If/ElseIf ladder
' checked in a fixed order, so the first match wins and later fields are skipped. When Enter finds
' no further stop it runs cmdOk_Click, and when Up finds none focus lands on txtQty or
' cboAccountName. For textile wholesale companies, Enter in the second size box adds each size
' entry into the C1, CB and Qty fields and keeps focus there until the box is left empty.
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter walks forward from C5 through the batch, expiry, tax, godown and surcharge fields. Up
    ''' walks back through C4 to C1, the discounts, bonuses and free quantity, ending at txtQty.
    ''' </summary>
    Private Sub txtC5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC5.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Flags are compared with the exact string "True", so any other text, including other
            ' casing, counts as off. And evaluates both sides here, but neither side has side
            ' effects.
            If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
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
                ' With no stop left after C5, the key event args are passed on as plain event
                ' args, so the OK button's code runs as if it had been clicked.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtC4.Visible = True And SalesStopC4 = "True" Then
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
                ' txtQty is the fixed backstop: it is focused without checking its visibility or
                ' any flag.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter goes to the second size box when sizes are enabled, then follows the same forward
    ''' ladder as the Size2 handler. Up climbs back through rate, MRP, product, the A fields and the
    ''' header fields.
    ''' </summary>
    Private Sub txtSize1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With SalesStopSize on, the next stop is txtSize2, which is where textile companies
            ' build up size entries.
            If txtSize2.Visible = True And SalesStopSize = "True" Then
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
                ' Enter past every optional field runs the OK button's code, as the other handlers
                ' do.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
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
                ' Once focus moves past the A fields, Panel1 is hidden again before a header field
                ' is focused.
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
                ' cboAccountName is the unconditional last stop, reached when no other backward
                ' stop is enabled.
                cboAccountName.Focus()
            End If
        End If
    End Sub

    Private Sub txtSize2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The company type must match this exact string. Any other value skips size
            ' accumulation and goes straight to navigation.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                ' An empty size box does nothing here and falls through to the navigation below,
                ' so pressing Enter on a blank box is how the user leaves the size loop.
                If txtSize2.Text = "" Then

                ElseIf txtSize1.Text = "1" Then
                    If txtC1.Text <> "" Then
                        ' The plus separator is added only between entries, so the first entry in
                        ' C1 carries no leading plus.
                        Var1 = "+"
                    Else
                        Var1 = ""
                    End If
                    ' Example: with C1 "6" and Size2 "5", C1 becomes "6+5", CB rises by 1 and Qty
                    ' rises by 5.
                    txtC1.Text = txtC1.Text + Var1 + txtSize2.Text
                    ' Val(txtSize1.Text) is 1 here, so CB counts one per entry. The Double sums
                    ' are converted implicitly back to text.
                    txtCB.Text = Val(txtCB.Text) + Val(txtSize1.Text)
                    txtQty.Text = Val(txtQty.Text) + Val(txtSize2.Text)
                    ' Clearing and refocusing the box, then leaving with Exit Sub, keeps the
                    ' cursor here for the next entry and skips the navigation ladder.
                    txtSize2.Text = ""
                    txtSize2.Focus()
                    Exit Sub
                ElseIf txtSize1.Text <> "1" Then
                    ' The separator depends on C1 being non-empty, as in the branch above.
                    If txtC1.Text <> "" Then
                        Var1 = "+"
                    Else
                        Var1 = ""
                    End If
                    ' var2 is a running total of the entered sizes across presses. It is a
                    ' form-level value that this handler adds to but never reads back for display.
                    var2 = Val(var2) + Val(txtSize2.Text)
                    ' Example: with C1 "5", Size1 "3" and Size2 "4", C1 becomes "5+3*4", CB rises
                    ' by 3 and Qty by 12. Val reads non-numeric text as 0, so such input still
                    ' appears in C1 but adds nothing to CB or Qty.
                    txtC1.Text = txtC1.Text + Var1 + txtSize1.Text + "*" + txtSize2.Text
                    txtCB.Text = Val(txtCB.Text) + Val(txtSize1.Text)
                    txtQty.Text = Val(txtQty.Text) + Val(txtSize1.Text) * Val(txtSize2.Text)
                    txtSize2.Text = ""
                    txtSize2.Focus()
                    Exit Sub
                End If
            End If
            ' This point is reached for non-textile companies or when the size box is empty. Size2
            ' follows Size1 in the forward order, so the search starts at CB.
            If txtCB.Visible = True And SalesStopCB = "True" Then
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
        ElseIf e.KeyCode = Keys.Up Then
            ' Up from Size2 returns to Size1 first, then follows the same backward ladder as the
            ' txtSize1 handler, including the Panel1 handling for the A fields.
            If txtSize1.Visible = True And SalesStopSize = "True" Then
                txtSize1.Focus()
            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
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
    End Sub

    ''' <summary>
    ''' In the step-discount chain, Enter continues to Disc2, Disc3, the scheme discount and C1 to
    ''' C5 before the batch and tax fields. Up goes back through the bonuses, discount and free
    ''' quantity.
    ''' </summary>
    Private Sub txtDisc1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Disc2 and Disc3 stop only when SalesStopStepDisc is on, the same flag that lets the
            ' other ladders reach Disc1.
            If txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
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
                ' If nothing after Disc1 is enabled, Enter runs the OK button's code directly from
                ' the first discount box.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                ' As in the C5 handler, txtQty ends the backward search without any visibility or
                ' flag check.
                txtQty.Focus()
            End If
        End If

    End Sub
End Class
