' Handles keyboard navigation for the A1 to A4 entry boxes of the debit note form. Enter moves
' forward and Up moves back, skipping any field that is hidden or whose SalesStop setting is not
' the string "True". Moving forward tries the later A boxes first, then hides Panel1 and walks a
' fixed chain of item fields from code and product name through to surcharge; if none qualifies,
' it runs cmdOk_Click as if OK were pressed. Moving back tries the earlier A boxes with Panel1
' shown, then transport, salesman and mode with Panel1 hidden, and ends on cboAccountName without
' any check. The four handlers repeat the same chains and differ in where each starts, plus a text
' rewrite in A1, so a change to field order must be made in every handler.
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only Enter and Up are acted on here; every other key, including Down, passes through this
    ''' handler with no effect.
    ''' </summary>
    Private Sub txtA1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only the A1 box rewrites its text on Enter: StrConv with ProperCase capitalises the
            ' first letter of each word, so "north zone" becomes "North Zone", with the third
            ' argument passed as the locale id. A2 to A4 keep whatever was typed.
            txtA1.Text = StrConv(txtA1.Text, VbStrConv.ProperCase, 3)
            ' A field counts as a stop only when it is visible and its SalesStop flag equals the
            ' string "True"; because the flags are strings, a value such as "1" or an empty string
            ' makes the field skipped. And does not short-circuit, so both sides are evaluated
            ' every time.
            If txtA2.Visible = True And SalesStopA2 = "True" Then
                txtA2.Focus()
            ElseIf txtA3.Visible = True And SalesStopA3 = "True" Then
                txtA3.Focus()
            ElseIf txtA4.Visible = True And SalesStopA4 = "True" Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = "True" Then
                txtA5.Focus()
            Else
                ' Panel1 is hidden as soon as focus leaves the A group, before any item field is
                ' chosen, so it stays hidden even when the chain ends in cmdOk_Click.
                Panel1.Visible = False
                ' Item fields are tried in a fixed order, and the first visible field with its
                ' flag set receives focus; the rest are not examined. Example: with txtCode's flag
                ' off and cboProductName visible with its flag "True", focus lands on
                ' cboProductName.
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
                    ' txtBonus1 and txtBonus2 are both gated by the single SalesStopBonus flag, so
                    ' turning it on makes both of them stops, with txtBonus1 reached first.
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                    txtSchemeDisc.Focus()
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
                    ' When no item field qualifies, Enter completes the entry by calling the OK
                    ' button's click handler directly, passing the form as sender and these key
                    ' event arguments through.
                    cmdOk_Click(Me, e)
                End If
            End If

        ElseIf e.KeyCode = Keys.Up Then
            ' Up from A1 has no earlier A box, so it goes straight to the header fields, and each
            ' branch hides Panel1 before moving focus.
            If txtTransport.Visible = True And SalesStopTransport = "True" Then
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
                ' cboAccountName is the unconditional last stop: it is focused without checking
                ' its visibility or any flag, so Up never ends without a target.
                cboAccountName.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The forward chain matches the one for A1 without the proper-case step and without the A2
    ''' check. Up is where this handler differs, because it tries A1 first.
    ''' </summary>
    Private Sub txtA2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA3.Visible = True And SalesStopA3 = "True" Then
                txtA3.Focus()
            ElseIf txtA4.Visible = True And SalesStopA4 = "True" Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = "True" Then
                txtA5.Focus()
            Else
                Panel1.Visible = False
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
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                    txtSchemeDisc.Focus()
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
                    ' Reaching this branch means that no A box after A2 and no item field is a
                    ' stop.
                    cmdOk_Click(Me, e)
                End If
            End If

        ElseIf e.KeyCode = Keys.Up Then
            ' Moving back into the A group makes Panel1 visible before the focus call, mirroring
            ' how forward moves out of the group hide it.
            If txtA1.Visible = True And SalesStopA1 = "True" Then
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
    ''' From A3 only A4 and A5 remain ahead, so the forward chain checks fewer A boxes before it
    ''' falls through to the item fields.
    ''' </summary>
    Private Sub txtA3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA4.Visible = True And SalesStopA4 = "True" Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = "True" Then
                txtA5.Focus()
            Else
                Panel1.Visible = False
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
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                    txtSchemeDisc.Focus()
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

        ElseIf e.KeyCode = Keys.Up Then
            ' Back from A3 tries the nearest earlier box first, A2 and then A1. Example: with A2's
            ' flag off and A1's flag on, focus skips to A1 with Panel1 shown.
            If txtA2.Visible = True And SalesStopA2 = "True" Then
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
                cboAccountName.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' A4 has only A5 ahead of it, so an A5 that is hidden or not flagged sends Enter straight to
    ''' the item chain.
    ''' </summary>
    Private Sub txtA4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA4.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA5.Visible = True And SalesStopA5 = "True" Then
                txtA5.Focus()
            Else
                Panel1.Visible = False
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
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                    txtSchemeDisc.Focus()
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
                    ' With every forward stop off, Enter on A4 runs cmdOk_Click, just as the other
                    ' A handlers do.
                    cmdOk_Click(Me, e)
                End If
            End If

        ElseIf e.KeyCode = Keys.Up Then
            ' Up from A4 searches A3, A2 and A1 in that order and then the header fields, which
            ' makes it the longest backward chain here.
            If txtA3.Visible = True And SalesStopA3 = "True" Then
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
                ' The fallback matches the other handlers: Panel1 is hidden and cboAccountName is
                ' focused with no condition.
                cboAccountName.Focus()
            End If
        End If
    End Sub

End Class
