' Keyboard navigation for the text boxes txtA1 to txtA4 on the credit note form: Enter moves focus
' forward and Up moves it backward through a fixed order of controls. A control in that order is
' taken only when it is visible and its matching SalesStop flag equals the string "True". The
' first such control gets focus and the handler exits. Panel1, which holds the A fields, stays
' shown while focus remains among them and is hidden once focus leaves for the item-line or header
' controls. When Enter finds no eligible control, the handlers fall through to cmdOk_Click, so the
' line is committed without further stops.
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter walks forward from A1 through A2 to A5, then through the item-line fields from txtCode
    ''' to txtSurcharge. Up walks back to the header controls that come before the A fields. Any
    ''' other key does nothing here.
    ''' </summary>
    Private Sub txtA1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only A1 is case-normalised, and only on Enter, before focus moves on. For example,
            ' "front DESK" becomes "Front Desk". Leaving with Up keeps the text exactly as typed.
            txtA1.Text = StrConv(txtA1.Text, VbStrConv.ProperCase, 3)
            ' Each line is a nested single-line If, so the colon-joined Focus and Exit Sub run
            ' only when both tests pass. A hidden field, or a visible one whose flag is anything
            ' other than "True", is skipped. Example: if txtA2 is hidden and txtA3 is visible with
            ' SalesStopA3 = "True", Enter in A1 lands on A3.
            If txtA2.Visible = True Then If SalesStopA2 = "True" Then txtA2.Focus() : Exit Sub
            If txtA3.Visible = True Then If SalesStopA3 = "True" Then txtA3.Focus() : Exit Sub
            If txtA4.Visible = True Then If SalesStopA4 = "True" Then txtA4.Focus() : Exit Sub
            If txtA5.Visible = True Then If SalesStopA5 = "True" Then txtA5.Focus() : Exit Sub
            ' Reaching this point means no later A field is a stop, so the panel is hidden before
            ' focus goes to the item-line controls. It is hidden even when the chain below ends in
            ' cmdOk_Click.
            Panel1.Visible = False
            ' The item-line order runs code, product, MRP, rate, quantity, free, discount, CB,
            ' both bonuses, scheme discount, both batches, expiry, VAT, godown, CST, txtExice and
            ' surcharge. All four handlers repeat this order, so a change to it has to be made in
            ' each of them.
            If txtCode.Visible = True Then If SalesStopCode = "True" Then txtCode.Focus() : Exit Sub
            If cboProductName.Visible = True Then If SalesStopProductName = "True" Then cboProductName.Focus() : Exit Sub
            If txtMrp.Visible = True Then If SalesStopMRP = "True" Then txtMrp.Focus() : Exit Sub
            If txtRate.Visible = True Then If SalesStopRate = "True" Then txtRate.Focus() : Exit Sub
            If txtQty.Visible = True Then If SalesStopQty = "True" Then txtQty.Focus() : Exit Sub
            If txtFree.Visible = True Then If SalesStopFree = "True" Then txtFree.Focus() : Exit Sub
            If txtDisc.Visible = True Then If SalesStopDisc = "True" Then txtDisc.Focus() : Exit Sub
            If txtCB.Visible = True Then If SalesStopCB = "True" Then txtCB.Focus() : Exit Sub
            If txtBonus1.Visible = True Then If SalesStopBonus = "True" Then txtBonus1.Focus() : Exit Sub
            ' txtBonus1 and txtBonus2 share the single SalesStopBonus flag. Turning that flag on
            ' makes both of them stops whenever both are visible.
            If txtBonus2.Visible = True Then If SalesStopBonus = "True" Then txtBonus2.Focus() : Exit Sub
            If txtSchemeDisc.Visible = True Then If SalesStopSchemeDisc = "True" Then txtSchemeDisc.Focus() : Exit Sub
            If cboBatchNo1.Visible = True Then If SalesStopBatchNo1 = "True" Then cboBatchNo1.Focus() : Exit Sub
            If cboBatchNo2.Visible = True Then If SalesStopBatchNo2 = "True" Then cboBatchNo2.Focus() : Exit Sub
            If dtpEXP.Visible = True Then If SalesStopExpiry = "True" Then dtpEXP.Focus() : Exit Sub
            If cboVat.Visible = True Then If SalesStopVAT = "True" Then cboVat.Focus() : Exit Sub
            If cboGodown.Visible = True Then If SalesStopGodown = "True" Then cboGodown.Focus() : Exit Sub
            If txtCst.Visible = True Then If SalesStopCST = "True" Then txtCst.Focus() : Exit Sub
            If txtExice.Visible = True Then If SalesStopExice = "True" Then txtExice.Focus() : Exit Sub
            If txtSurcharge.Visible = True Then If SalesStopSurcharge = "True" Then txtSurcharge.Focus() : Exit Sub
            ' No visible field with an enabled stop remains, so Enter here saves the line
            ' directly. The KeyEventArgs is passed on as the click's event argument.
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' Going up from A1 leaves the panel, so every branch hides Panel1 before moving focus.
            ' The order tried is Transport, then SalesMan, then Mode.
            If txtTransport.Visible = True Then If SalesStopTransport = "True" Then Panel1.Visible = False : txtTransport.Focus() : Exit Sub
            If cboSalesMan.Visible = True Then If SalesStopSalesMan = "True" Then Panel1.Visible = False : cboSalesMan.Focus() : Exit Sub
            If cboMode.Visible = True Then If SalesStopMode = "True" Then Panel1.Visible = False : cboMode.Focus() : Exit Sub
            ' cboAccountName is the final fallback and is focused without any visibility or flag
            ' check, so Up always ends on some control.
            Panel1.Visible = False : cboAccountName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same forward chain as txtA1 but starting one field later, and without the proper-case
    ''' conversion.
    ''' </summary>
    Private Sub txtA2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA3.Visible = True Then If SalesStopA3 = "True" Then txtA3.Focus() : Exit Sub
            If txtA4.Visible = True Then If SalesStopA4 = "True" Then txtA4.Focus() : Exit Sub
            If txtA5.Visible = True Then If SalesStopA5 = "True" Then txtA5.Focus() : Exit Sub
            ' From A2 the panel closes once A3, A4 and A5 have all been ruled out as stops.
            Panel1.Visible = False
            If txtCode.Visible = True Then If SalesStopCode = "True" Then txtCode.Focus() : Exit Sub
            If cboProductName.Visible = True Then If SalesStopProductName = "True" Then cboProductName.Focus() : Exit Sub
            If txtMrp.Visible = True Then If SalesStopMRP = "True" Then txtMrp.Focus() : Exit Sub
            If txtRate.Visible = True Then If SalesStopRate = "True" Then txtRate.Focus() : Exit Sub
            If txtQty.Visible = True Then If SalesStopQty = "True" Then txtQty.Focus() : Exit Sub
            If txtFree.Visible = True Then If SalesStopFree = "True" Then txtFree.Focus() : Exit Sub
            If txtDisc.Visible = True Then If SalesStopDisc = "True" Then txtDisc.Focus() : Exit Sub
            If txtCB.Visible = True Then If SalesStopCB = "True" Then txtCB.Focus() : Exit Sub
            If txtBonus1.Visible = True Then If SalesStopBonus = "True" Then txtBonus1.Focus() : Exit Sub
            If txtBonus2.Visible = True Then If SalesStopBonus = "True" Then txtBonus2.Focus() : Exit Sub
            If txtSchemeDisc.Visible = True Then If SalesStopSchemeDisc = "True" Then txtSchemeDisc.Focus() : Exit Sub
            If cboBatchNo1.Visible = True Then If SalesStopBatchNo1 = "True" Then cboBatchNo1.Focus() : Exit Sub
            If cboBatchNo2.Visible = True Then If SalesStopBatchNo2 = "True" Then cboBatchNo2.Focus() : Exit Sub
            If dtpEXP.Visible = True Then If SalesStopExpiry = "True" Then dtpEXP.Focus() : Exit Sub
            If cboVat.Visible = True Then If SalesStopVAT = "True" Then cboVat.Focus() : Exit Sub
            If cboGodown.Visible = True Then If SalesStopGodown = "True" Then cboGodown.Focus() : Exit Sub
            If txtCst.Visible = True Then If SalesStopCST = "True" Then txtCst.Focus() : Exit Sub
            If txtExice.Visible = True Then If SalesStopExice = "True" Then txtExice.Focus() : Exit Sub
            If txtSurcharge.Visible = True Then If SalesStopSurcharge = "True" Then txtSurcharge.Focus() : Exit Sub
            ' Same commit fallback as from A1: Enter on the last eligible A field with no stops
            ' after it saves the line.
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' Up first tries the previous A field. Because focus stays inside the panel, Panel1 is
            ' set visible rather than hidden; only the header targets below hide it.
            If txtA1.Visible = True Then If SalesStopA1 = "True" Then Panel1.Visible = True : txtA1.Focus() : Exit Sub
            If txtTransport.Visible = True Then If SalesStopTransport = "True" Then Panel1.Visible = False : txtTransport.Focus() : Exit Sub
            If cboSalesMan.Visible = True Then If SalesStopSalesMan = "True" Then Panel1.Visible = False : cboSalesMan.Focus() : Exit Sub
            If cboMode.Visible = True Then If SalesStopMode = "True" Then Panel1.Visible = False : cboMode.Focus() : Exit Sub
            ' Fallback to the account name with the panel hidden, as in the A1 handler.
            Panel1.Visible = False : cboAccountName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors txtA2 shifted by one field. Forward checks A4 and A5; backward checks A2 and then A1
    ''' before the header controls.
    ''' </summary>
    Private Sub txtA3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA4.Visible = True Then If SalesStopA4 = "True" Then txtA4.Focus() : Exit Sub
            If txtA5.Visible = True Then If SalesStopA5 = "True" Then txtA5.Focus() : Exit Sub
            Panel1.Visible = False
            If txtCode.Visible = True Then If SalesStopCode = "True" Then txtCode.Focus() : Exit Sub
            If cboProductName.Visible = True Then If SalesStopProductName = "True" Then cboProductName.Focus() : Exit Sub
            If txtMrp.Visible = True Then If SalesStopMRP = "True" Then txtMrp.Focus() : Exit Sub
            If txtRate.Visible = True Then If SalesStopRate = "True" Then txtRate.Focus() : Exit Sub
            If txtQty.Visible = True Then If SalesStopQty = "True" Then txtQty.Focus() : Exit Sub
            If txtFree.Visible = True Then If SalesStopFree = "True" Then txtFree.Focus() : Exit Sub
            If txtDisc.Visible = True Then If SalesStopDisc = "True" Then txtDisc.Focus() : Exit Sub
            If txtCB.Visible = True Then If SalesStopCB = "True" Then txtCB.Focus() : Exit Sub
            If txtBonus1.Visible = True Then If SalesStopBonus = "True" Then txtBonus1.Focus() : Exit Sub
            If txtBonus2.Visible = True Then If SalesStopBonus = "True" Then txtBonus2.Focus() : Exit Sub
            If txtSchemeDisc.Visible = True Then If SalesStopSchemeDisc = "True" Then txtSchemeDisc.Focus() : Exit Sub
            If cboBatchNo1.Visible = True Then If SalesStopBatchNo1 = "True" Then cboBatchNo1.Focus() : Exit Sub
            If cboBatchNo2.Visible = True Then If SalesStopBatchNo2 = "True" Then cboBatchNo2.Focus() : Exit Sub
            If dtpEXP.Visible = True Then If SalesStopExpiry = "True" Then dtpEXP.Focus() : Exit Sub
            If cboVat.Visible = True Then If SalesStopVAT = "True" Then cboVat.Focus() : Exit Sub
            If cboGodown.Visible = True Then If SalesStopGodown = "True" Then cboGodown.Focus() : Exit Sub
            If txtCst.Visible = True Then If SalesStopCST = "True" Then txtCst.Focus() : Exit Sub
            If txtExice.Visible = True Then If SalesStopExice = "True" Then txtExice.Focus() : Exit Sub
            If txtSurcharge.Visible = True Then If SalesStopSurcharge = "True" Then txtSurcharge.Focus() : Exit Sub
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward search goes nearest-first. With SalesStopA2 off but SalesStopA1 on, Up
            ' from A3 skips A2 and lands on A1, with the panel still shown.
            If txtA2.Visible = True Then If SalesStopA2 = "True" Then Panel1.Visible = True : txtA2.Focus() : Exit Sub
            If txtA1.Visible = True Then If SalesStopA1 = "True" Then Panel1.Visible = True : txtA1.Focus() : Exit Sub
            If txtTransport.Visible = True Then If SalesStopTransport = "True" Then Panel1.Visible = False : txtTransport.Focus() : Exit Sub
            If cboSalesMan.Visible = True Then If SalesStopSalesMan = "True" Then Panel1.Visible = False : cboSalesMan.Focus() : Exit Sub
            If cboMode.Visible = True Then If SalesStopMode = "True" Then Panel1.Visible = False : cboMode.Focus() : Exit Sub
            Panel1.Visible = False : cboAccountName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Forward, only A5 remains before the panel closes. Backward, A3, A2 and A1 are tried in that
    ''' order.
    ''' </summary>
    Private Sub txtA4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA4.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' If txtA5 is hidden or not a stop, Panel1 is hidden on the next line and focus moves
            ' straight into the item-line fields. For example, it goes to txtCode when that field
            ' is visible and SalesStopCode = "True".
            If txtA5.Visible = True Then If SalesStopA5 = "True" Then txtA5.Focus() : Exit Sub
            Panel1.Visible = False
            If txtCode.Visible = True Then If SalesStopCode = "True" Then txtCode.Focus() : Exit Sub
            If cboProductName.Visible = True Then If SalesStopProductName = "True" Then cboProductName.Focus() : Exit Sub
            If txtMrp.Visible = True Then If SalesStopMRP = "True" Then txtMrp.Focus() : Exit Sub
            If txtRate.Visible = True Then If SalesStopRate = "True" Then txtRate.Focus() : Exit Sub
            If txtQty.Visible = True Then If SalesStopQty = "True" Then txtQty.Focus() : Exit Sub
            If txtFree.Visible = True Then If SalesStopFree = "True" Then txtFree.Focus() : Exit Sub
            If txtDisc.Visible = True Then If SalesStopDisc = "True" Then txtDisc.Focus() : Exit Sub
            If txtCB.Visible = True Then If SalesStopCB = "True" Then txtCB.Focus() : Exit Sub
            If txtBonus1.Visible = True Then If SalesStopBonus = "True" Then txtBonus1.Focus() : Exit Sub
            If txtBonus2.Visible = True Then If SalesStopBonus = "True" Then txtBonus2.Focus() : Exit Sub
            If txtSchemeDisc.Visible = True Then If SalesStopSchemeDisc = "True" Then txtSchemeDisc.Focus() : Exit Sub
            If cboBatchNo1.Visible = True Then If SalesStopBatchNo1 = "True" Then cboBatchNo1.Focus() : Exit Sub
            If cboBatchNo2.Visible = True Then If SalesStopBatchNo2 = "True" Then cboBatchNo2.Focus() : Exit Sub
            If dtpEXP.Visible = True Then If SalesStopExpiry = "True" Then dtpEXP.Focus() : Exit Sub
            If cboVat.Visible = True Then If SalesStopVAT = "True" Then cboVat.Focus() : Exit Sub
            If cboGodown.Visible = True Then If SalesStopGodown = "True" Then cboGodown.Focus() : Exit Sub
            If txtCst.Visible = True Then If SalesStopCST = "True" Then txtCst.Focus() : Exit Sub
            If txtExice.Visible = True Then If SalesStopExice = "True" Then txtExice.Focus() : Exit Sub
            If txtSurcharge.Visible = True Then If SalesStopSurcharge = "True" Then txtSurcharge.Focus() : Exit Sub
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' Each A target sets Panel1 visible again, which matters if the panel was hidden while
            ' focus sat elsewhere and A4 still received the key.
            If txtA3.Visible = True Then If SalesStopA3 = "True" Then Panel1.Visible = True : txtA3.Focus() : Exit Sub
            If txtA2.Visible = True Then If SalesStopA2 = "True" Then Panel1.Visible = True : txtA2.Focus() : Exit Sub
            If txtA1.Visible = True Then If SalesStopA1 = "True" Then Panel1.Visible = True : txtA1.Focus() : Exit Sub
            If txtTransport.Visible = True Then If SalesStopTransport = "True" Then Panel1.Visible = False : txtTransport.Focus() : Exit Sub
            If cboSalesMan.Visible = True Then If SalesStopSalesMan = "True" Then Panel1.Visible = False : cboSalesMan.Focus() : Exit Sub
            If cboMode.Visible = True Then If SalesStopMode = "True" Then Panel1.Visible = False : cboMode.Focus() : Exit Sub
            ' Same fallback as the other handlers: the panel is hidden and the account name gets
            ' focus.
            Panel1.Visible = False : cboAccountName.Focus()
        End If
    End Sub
End Class
