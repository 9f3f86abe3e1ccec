' Moves the cursor forward or back through the sales entry fields when Enter or Up is pressed in
' the four boxes txtA1 to txtA4. Each target is a control that is visible and whose SalesStop flag
' string equals CStr(True), which is "True". Enter tries the later A boxes first. It then hides
' Panel1 and walks a fixed chain of item-entry fields, and calls cmdOk_Click if none qualifies. Up
' tries the earlier A boxes, showing Panel1, then txtTransport, cboSalesMan and cboMode, hiding
' Panel1, and ends on cboAccountName.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only Enter and Up are acted on. Every other key, Down included, passes through untouched, so
    ''' the control keeps its default handling.
    ''' </summary>
    Private Sub txtA1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter first rewrites the box in proper case, so "ram nagar" becomes "Ram Nagar"
            ' before focus moves. Of these four handlers, only txtA1 and txtA2 do this; txtA3 and
            ' txtA4 keep their text as typed.
            txtA1.Text = StrConv(txtA1.Text, vbProperCase, 3)
            ' Each test needs both the control visible and its flag equal to the exact string
            ' "True". A hidden box is skipped even when its flag is set. For example, if txtA2 is
            ' hidden, txtA3 is visible with SalesStopA3 "False", and txtA4 is visible with "True",
            ' focus goes to txtA4. Panel1 is left as it is.
            If txtA2.Visible = True And SalesStopA2 = CStr(True) Then
                txtA2.Focus()
            ElseIf txtA3.Visible = True And SalesStopA3 = CStr(True) Then
                txtA3.Focus()
            ElseIf txtA4.Visible = True And SalesStopA4 = CStr(True) Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = CStr(True) Then
                txtA5.Focus()
            Else
                ' Panel1 is hidden only on this path, once no later A box can take focus. Moving
                ' between A boxes never changes it.
                Panel1.Visible = False
                ' The order of this item chain decides which field the cursor reaches first. The
                ' same chain is copied into all four Enter branches, so a field added or moved
                ' here must be changed identically in each handler.
                If txtCode.Visible = True And SalesStopCode = CStr(True) Then
                    txtCode.Focus()
                ElseIf cboProductName.Visible = True And SalesStopProductName = CStr(True) Then
                    cboProductName.Focus()
                ElseIf txtMrp.Visible = True And SalesStopMRP = CStr(True) Then
                    txtMrp.Focus()
                ElseIf txtRate.Visible = True And SalesStopRate = CStr(True) Then
                    txtRate.Focus()
                ElseIf txtQty.Visible = True And SalesStopQty = CStr(True) Then
                    txtQty.Focus()
                ElseIf txtFree.Visible = True And SalesStopFree = CStr(True) Then
                    txtFree.Focus()
                ElseIf txtDisc.Visible = True And SalesStopDisc = CStr(True) Then
                    txtDisc.Focus()
                ElseIf txtCB.Visible = True And SalesStopCB = CStr(True) Then
                    txtCB.Focus()
                ElseIf txtBonus1.Visible = True And SalesStopBonus = CStr(True) Then
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = CStr(True) Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = CStr(True) Then
                    txtSchemeDisc.Focus()
                ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = CStr(True) Then
                    cboBatchNo1.Focus()
                ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = CStr(True) Then
                    cboBatchNo2.Focus()
                ElseIf dtpEXP.Visible = True And SalesStopExpiry = CStr(True) Then
                    dtpEXP.Focus()
                ElseIf cboVat.Visible = True And SalesStopVAT = CStr(True) Then
                    cboVat.Focus()
                ElseIf cboGodown.Visible = True And SalesStopGodown = CStr(True) Then
                    cboGodown.Focus()
                ElseIf txtCst.Visible = True And SalesStopCST = CStr(True) Then
                    txtCst.Focus()
                ElseIf txtExice.Visible = True And SalesStopExice = CStr(True) Then
                    txtExice.Focus()
                ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = CStr(True) Then
                    txtSurcharge.Focus()
                Else
                    ' If no A box and no item field qualifies, Enter goes straight to the OK
                    ' action. The KeyEventArgs is passed on as the event argument, so cmdOk_Click
                    ' must not depend on receiving a click-specific argument.
                    cmdOk_Click(Me, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' txtA1 is the first A box, so Up leaves the A group at once and looks only at the
            ' header fields, in reverse entry order.
            If txtTransport.Visible = True And SalesStopTransport = CStr(True) Then
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = CStr(True) Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = CStr(True) Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                ' This fallback has no visibility or flag test. Up always ends on cboAccountName
                ' when the three fields above are hidden or not flagged.
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    Private Sub txtA2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The same proper-case rewrite as in txtA1 runs before any focus change. The text is
            ' converted even when the next stop is the OK action.
            txtA2.Text = StrConv(txtA2.Text, vbProperCase, 3)
            ' The Enter search starts at txtA3, so txtA1 is never revisited going forward.
            If txtA3.Visible = True And SalesStopA3 = CStr(True) Then
                txtA3.Focus()
            ElseIf txtA4.Visible = True And SalesStopA4 = CStr(True) Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = CStr(True) Then
                txtA5.Focus()
            Else
                Panel1.Visible = False
                If txtCode.Visible = True And SalesStopCode = CStr(True) Then
                    txtCode.Focus()
                ElseIf cboProductName.Visible = True And SalesStopProductName = CStr(True) Then
                    cboProductName.Focus()
                ElseIf txtMrp.Visible = True And SalesStopMRP = CStr(True) Then
                    txtMrp.Focus()
                ElseIf txtRate.Visible = True And SalesStopRate = CStr(True) Then
                    txtRate.Focus()
                ElseIf txtQty.Visible = True And SalesStopQty = CStr(True) Then
                    txtQty.Focus()
                ElseIf txtFree.Visible = True And SalesStopFree = CStr(True) Then
                    txtFree.Focus()
                ElseIf txtDisc.Visible = True And SalesStopDisc = CStr(True) Then
                    txtDisc.Focus()
                ElseIf txtCB.Visible = True And SalesStopCB = CStr(True) Then
                    txtCB.Focus()
                ElseIf txtBonus1.Visible = True And SalesStopBonus = CStr(True) Then
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = CStr(True) Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = CStr(True) Then
                    txtSchemeDisc.Focus()
                ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = CStr(True) Then
                    cboBatchNo1.Focus()
                ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = CStr(True) Then
                    cboBatchNo2.Focus()
                ElseIf dtpEXP.Visible = True And SalesStopExpiry = CStr(True) Then
                    dtpEXP.Focus()
                ElseIf cboVat.Visible = True And SalesStopVAT = CStr(True) Then
                    cboVat.Focus()
                ElseIf cboGodown.Visible = True And SalesStopGodown = CStr(True) Then
                    cboGodown.Focus()
                ElseIf txtCst.Visible = True And SalesStopCST = CStr(True) Then
                    txtCst.Focus()
                ElseIf txtExice.Visible = True And SalesStopExice = CStr(True) Then
                    txtExice.Focus()
                ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = CStr(True) Then
                    txtSurcharge.Focus()
                Else
                    ' Reached only when txtA3 to txtA5 and every item field fail their test. In
                    ' that case the OK action runs without the cursor leaving txtA2.
                    cmdOk_Click(Me, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Going back into an A box sets Panel1 visible before focusing. Leaving for a header
            ' field hides it. Each Up branch sets the panel for its target, so the panel state
            ' follows where focus lands.
            If txtA1.Visible = True And SalesStopA1 = CStr(True) Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = CStr(True) Then
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = CStr(True) Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = CStr(True) Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                ' Same unconditional fallback as in txtA1. Even with txtA1 flagged off and the
                ' three header fields unavailable, the cursor still has a place to go.
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    Private Sub txtA3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA3.KeyDown
        ' Unlike txtA1 and txtA2, this branch does not convert the text to proper case, so
        ' whatever was typed is kept as is.
        If e.KeyCode = Keys.Enter Then
            If txtA4.Visible = True And SalesStopA4 = CStr(True) Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = CStr(True) Then
                txtA5.Focus()
            Else
                ' Only txtA4 and txtA5 remain ahead of txtA3. If both fail their test, Panel1 is
                ' hidden and the shared item chain takes over.
                Panel1.Visible = False
                If txtCode.Visible = True And SalesStopCode = CStr(True) Then
                    txtCode.Focus()
                ElseIf cboProductName.Visible = True And SalesStopProductName = CStr(True) Then
                    cboProductName.Focus()
                ElseIf txtMrp.Visible = True And SalesStopMRP = CStr(True) Then
                    txtMrp.Focus()
                ElseIf txtRate.Visible = True And SalesStopRate = CStr(True) Then
                    txtRate.Focus()
                ElseIf txtQty.Visible = True And SalesStopQty = CStr(True) Then
                    txtQty.Focus()
                ElseIf txtFree.Visible = True And SalesStopFree = CStr(True) Then
                    txtFree.Focus()
                ElseIf txtDisc.Visible = True And SalesStopDisc = CStr(True) Then
                    txtDisc.Focus()
                ElseIf txtCB.Visible = True And SalesStopCB = CStr(True) Then
                    txtCB.Focus()
                ElseIf txtBonus1.Visible = True And SalesStopBonus = CStr(True) Then
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = CStr(True) Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = CStr(True) Then
                    txtSchemeDisc.Focus()
                ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = CStr(True) Then
                    cboBatchNo1.Focus()
                ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = CStr(True) Then
                    cboBatchNo2.Focus()
                ElseIf dtpEXP.Visible = True And SalesStopExpiry = CStr(True) Then
                    dtpEXP.Focus()
                ElseIf cboVat.Visible = True And SalesStopVAT = CStr(True) Then
                    cboVat.Focus()
                ElseIf cboGodown.Visible = True And SalesStopGodown = CStr(True) Then
                    cboGodown.Focus()
                ElseIf txtCst.Visible = True And SalesStopCST = CStr(True) Then
                    txtCst.Focus()
                ElseIf txtExice.Visible = True And SalesStopExice = CStr(True) Then
                    txtExice.Focus()
                ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = CStr(True) Then
                    txtSurcharge.Focus()
                Else
                    ' When nothing after txtA3 qualifies, Enter here acts as a submit key.
                    cmdOk_Click(Me, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up steps back one A box at a time, nearest first. If txtA2 is flagged "False", focus
            ' skips to txtA1, provided txtA1 is visible with its flag set.
            If txtA2.Visible = True And SalesStopA2 = CStr(True) Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And SalesStopA1 = CStr(True) Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = CStr(True) Then
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = CStr(True) Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = CStr(True) Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The last handler in this group. Enter has only txtA5 left among the A boxes, while Up can
    ''' scan back through all three earlier ones.
    ''' </summary>
    Private Sub txtA4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA4.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' If txtA5 is visible with SalesStopA5 "True", the panel stays open and focus moves
            ' there. Otherwise the item chain runs.
            If txtA5.Visible = True And SalesStopA5 = CStr(True) Then
                txtA5.Focus()
            Else
                ' As in the other handlers, the panel is hidden before the chain is searched. The
                ' panel stays hidden even when the chain finds nothing and the OK action is
                ' called.
                Panel1.Visible = False
                If txtCode.Visible = True And SalesStopCode = CStr(True) Then
                    txtCode.Focus()
                ElseIf cboProductName.Visible = True And SalesStopProductName = CStr(True) Then
                    cboProductName.Focus()
                ElseIf txtMrp.Visible = True And SalesStopMRP = CStr(True) Then
                    txtMrp.Focus()
                ElseIf txtRate.Visible = True And SalesStopRate = CStr(True) Then
                    txtRate.Focus()
                ElseIf txtQty.Visible = True And SalesStopQty = CStr(True) Then
                    txtQty.Focus()
                ElseIf txtFree.Visible = True And SalesStopFree = CStr(True) Then
                    txtFree.Focus()
                ElseIf txtDisc.Visible = True And SalesStopDisc = CStr(True) Then
                    txtDisc.Focus()
                ElseIf txtCB.Visible = True And SalesStopCB = CStr(True) Then
                    txtCB.Focus()
                ElseIf txtBonus1.Visible = True And SalesStopBonus = CStr(True) Then
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = CStr(True) Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = CStr(True) Then
                    txtSchemeDisc.Focus()
                ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = CStr(True) Then
                    cboBatchNo1.Focus()
                ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = CStr(True) Then
                    cboBatchNo2.Focus()
                ElseIf dtpEXP.Visible = True And SalesStopExpiry = CStr(True) Then
                    dtpEXP.Focus()
                ElseIf cboVat.Visible = True And SalesStopVAT = CStr(True) Then
                    cboVat.Focus()
                ElseIf cboGodown.Visible = True And SalesStopGodown = CStr(True) Then
                    cboGodown.Focus()
                ElseIf txtCst.Visible = True And SalesStopCST = CStr(True) Then
                    txtCst.Focus()
                ElseIf txtExice.Visible = True And SalesStopExice = CStr(True) Then
                    txtExice.Focus()
                ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = CStr(True) Then
                    txtSurcharge.Focus()
                Else
                    ' With only txtA5 between this box and the item chain, this is the shortest
                    ' path to the OK action among the four handlers.
                    cmdOk_Click(Me, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Search order is txtA3, txtA2, txtA1, then the header fields. For example, with txtA3
            ' hidden and SalesStopA2 "True", focus lands on txtA2 and Panel1 is shown.
            If txtA3.Visible = True And SalesStopA3 = CStr(True) Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA2.Visible = True And SalesStopA2 = CStr(True) Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And SalesStopA1 = CStr(True) Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = CStr(True) Then
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = CStr(True) Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = CStr(True) Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                ' The same unconditional fallback to cboAccountName closes every Up branch. No
                ' keypress in these handlers can leave focus with nowhere to go.
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

End Class
