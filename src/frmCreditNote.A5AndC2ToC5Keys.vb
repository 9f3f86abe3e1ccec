' Keyboard navigation for part of the credit note entry form: Enter moves focus forward and the Up
' arrow moves it back. A field is skipped when it is hidden or when its SalesStop setting is not
' the string "True". Each handler checks its candidates in a fixed order and focuses the first one
' that qualifies. When nothing ahead qualifies on Enter, the handler calls cmdOk_Click as if the
' OK button had been pressed. The field order is written out again in every handler, so adding or
' moving a field means editing each chain that passes it.
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaving txtA5 forward also hides Panel1. Going back shows Panel1 again only when the target
    ''' is txtA4, txtA3, txtA2 or txtA1, and keeps it hidden when focus drops further back to the
    ''' transport, salesman, mode or account controls.
    ''' </summary>
    Private Sub txtA5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA5.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The panel is hidden before any branch runs, so it is also hidden when no field
            ' qualifies and the handler falls through to cmdOk_Click.
            Panel1.Visible = False
            ' The forward chain from here starts at txtCode, the first field of the item chain.
            ' The C2 to C5 handlers join this same order partway along, each starting just after
            ' itself.
            If txtCode.Visible = True And SalesStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                ' txtBonus1 and txtBonus2 share the SalesStopBonus setting, so they are enabled or
                ' skipped together and only their visibility separates them. With both visible and
                ' the setting "True", Enter here always lands on txtBonus1.
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                ' The three step-discount boxes likewise share SalesStopStepDisc. Each box is
                ' chosen only if every earlier candidate failed, so txtDisc2 is reached from here
                ' only when txtDisc1 is hidden.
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
                ' No forward stop qualified. The key event arguments are passed on as the click's
                ' EventArgs with the form as sender. For example, if every SalesStop setting is
                ' "False", Enter in txtA5 goes straight to cmdOk_Click.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Backward order runs txtA4 down to txtA1, then the header controls transport,
            ' salesman and mode. Panel1's visibility is set before each Focus call, so the target
            ' is already on screen when it takes focus.
            If txtA4.Visible = True And SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA3.Visible = True And SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA2.Visible = True And SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And SalesStopA1 = "True" Then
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
                ' The last resort has no visibility or setting check, so Up from txtA5 always
                ' moves focus somewhere, ending at the account name.
                cboAccountName.Focus()
            End If
        End If
    End Sub

    Private Sub PicRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRefresh.Click
        ' Refresh re-runs the form's Load handler directly, passing along this click's EventArgs,
        ' so whatever Load initialises is set up again.
        FrmCreditNote_Load(Me, e)
    End Sub

    ''' <summary>
    ''' Enter walks C3, C4 and C5, then batch, expiry, tax, godown and charge fields, and falls back
    ''' to cmdOk_Click. Up walks back through C1, the scheme and step discounts, bonus, discount and
    ''' free, in that order.
    ''' </summary>
    Private Sub txtC2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Worked case: if txtC3 and txtC4 are both visible, SalesStopC3 is "False" and
            ' SalesStopC4 is "True", Enter here skips txtC3 and focuses txtC4.
            If txtC3.Visible = True And SalesStopC3 = "True" Then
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
                ' Same fallback as in txtA5: with no forward stop left, Enter completes the line
                ' through cmdOk_Click.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward chain stops at txtFree. Rate, MRP, product name and code are never
            ' reached from the C fields with Up.
            If cboC1.Visible = True And SalesStopC1 = "True" Then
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
                ' txtQty is focused without checking its visibility or SalesStopQty, so it is the
                ' fixed floor for Up from any C field.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern shifted by one field. Enter starts its search at txtC4, and Up starts at txtC2
    ''' before joining the common backward order at cboC1.
    ''' </summary>
    Private Sub txtC3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtC4.Visible = True And SalesStopC4 = "True" Then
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
                ' Reached only when every candidate from txtC4 through txtSurcharge is hidden or
                ' switched off.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up prefers the adjacent C field. For example, with txtC2 hidden, Up from txtC3 goes
            ' to cboC1 if cboC1 is visible and SalesStopC1 is "True".
            If txtC2.Visible = True And SalesStopC2 = "True" Then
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
                ' Unconditional floor, matching the other C handlers.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern again. Enter begins at txtC5, and Up tries txtC3 then txtC2 before joining the
    ''' common backward order.
    ''' </summary>
    Private Sub txtC4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC4.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtC5.Visible = True And SalesStopC5 = "True" Then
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
                ' Fallback to cmdOk_Click once txtC5 and every later field fail.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up checks txtC3 before txtC2, so a visible, enabled txtC3 always wins even when
            ' txtC2 also qualifies.
            If txtC3.Visible = True And SalesStopC3 = "True" Then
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
                ' Unconditional floor, as in the other C handlers.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' As the last C field, Enter goes straight to the batch, expiry, tax, godown and charge
    ''' fields. Up has the longest walk, trying C4, C3 and C2 before cboC1.
    ''' </summary>
    Private Sub txtC5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC5.KeyDown
        If e.KeyCode = Keys.Enter Then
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
                ' With none of the batch, expiry, tax, godown or charge fields qualifying, Enter
                ' here submits through cmdOk_Click.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up tries the C fields in reverse, then the discount and bonus fields. For example,
            ' if C4, C3 and C2 are all hidden and SalesStopC1 is "False", Up from txtC5 moves on
            ' to txtSchemeDisc.
            If txtC4.Visible = True And SalesStopC4 = "True" Then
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
                ' Unconditional floor, so Up from txtC5 never goes above txtQty.
                txtQty.Focus()
            End If
        End If
    End Sub

End Class
