' Moves keyboard focus between the line-entry controls of the debit note form, and in textile
' wholesale mode builds up a size breakdown. Each handler reacts only to Enter and Up. Enter walks
' forward and Up walks backward, each through a fixed list of controls. A control is a stop only
' if it is visible and its SalesStop setting equals the text "True". If no later stop qualifies on
' Enter, the handler calls cmdOk_Click to commit the line. The txtSize2 handler first uses Enter
' to append a count and size pair to cboC1, adding to the totals in txtCB and txtQty, before it
' falls back to the same navigation.
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ignores every key except Enter and Up, so other keys edit the text as normal.
    ''' </summary>
    Private Sub txtSize1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The first matching ElseIf wins, so the order of the branches is the tab order. A new
            ' field must be inserted at the matching position here and in each handler that
            ' repeats the same list.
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
                ' Reached when no later control is a stop. The KeyEventArgs is passed on as the
                ' click's EventArgs, so with every stop switched off, Enter here commits the line
                ' at once.
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up goes back through rate, MRP and product, then the A5 to A1 fields in reverse
            ' order, then the header controls.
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
                ' Any jump to a header control hides Panel1 again, so the panel stays visible only
                ' while an A field is the target.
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
    ''' Navigation is the same as in txtSize1_KeyDown, except that Enter skips this control and Up
    ''' tries txtSize1 first. In textile wholesale mode, Enter first records a size entry.
    ''' </summary>
    Private Sub txtSize2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Needs an exact text match with CompanyNature; any other nature goes straight to
            ' navigation.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                ' An empty txtSize2 does nothing here and falls through to navigation. Pressing
                ' Enter on a blank size is the only way out of the size entry loop.
                If txtSize2.Text = "" Then
                ElseIf txtSize1.Text = "1" Then
                    ' Var1 holds "+" only when cboC1 already has text, so the first entry gets no
                    ' leading separator.
                    If cboC1.Text <> "" Then Var1 = "+" Else Var1 = ""
                    cboC1.Text = cboC1.Text & Var1 & txtSize2.Text
                    ' Val reads the leading number of the text and gives 0 for blank or
                    ' non-numeric text. txtCB totals the counts, while txtQty totals the sizes.
                    txtCB.Text = Val(txtCB.Text) + Val(txtSize1.Text)
                    txtQty.Text = Val(txtQty.Text) + Val(txtSize2.Text)
                    txtSize2.Text = ""
                    ' Clearing txtSize2, keeping focus on it and leaving the handler skips the
                    ' navigation below, so the next size can be typed straight away.
                    txtSize2.Focus() : Exit Sub
                ElseIf txtSize1.Text <> "1" Then
                    ' For any count other than 1, the entry is written as count*size. Here too the "+"
                    ' separator depends on cboC1 already holding earlier entries.
                    If cboC1.Text <> "" Then Var1 = "+" Else Var1 = ""
                    ' For example, with txtSize1 = "3", txtSize2 = "40" and cboC1 empty, cboC1
                    ' becomes "3*40".
                    cboC1.Text = cboC1.Text & Var1 & txtSize1.Text & "*" & txtSize2.Text
                    txtCB.Text = Val(txtCB.Text) + Val(txtSize1.Text)
                    ' Continuing that example, txtQty grows by 3 * 40 = 120 and txtCB by 3.
                    ' txtSize1 is not cleared, so the same count applies to later sizes until it
                    ' is changed.
                    txtQty.Text = Val(txtQty.Text) + Val(txtSize1.Text) * Val(txtSize2.Text)
                    txtSize2.Text = ""
                    txtSize2.Focus() : Exit Sub
                End If
            End If
            ' Runs outside textile mode, or inside it when txtSize2 was left empty.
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
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up tries txtSize1 first, then follows the same backward list as the txtSize1
            ' handler.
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
    ''' Enter moves through the step discount fields, scheme discount, the C1 to C5 fields, and then
    ''' the batch, tax and godown controls. Up goes back through bonus, discount and free fields.
    ''' </summary>
    Private Sub txtDisc1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' txtDisc2 and txtDisc3 share SalesStopStepDisc, so txtDisc3 is picked here only when
            ' txtDisc2 is hidden.
            If txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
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
                ' With no later stop available, Enter commits the line through cmdOk_Click, as in
                ' the size handlers.
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up tries txtBonus2 before txtBonus1, the reverse of the forward order used in the
            ' size handlers.
            If txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                ' The fallback focuses txtQty with no setting or visibility test.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as txtDisc1_KeyDown, except that Enter starts at txtDisc3 and Up tries txtDisc1 first.
    ''' </summary>
    Private Sub txtDisc2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only txtDisc3 remains among the step discount fields, so a hidden txtDisc3 goes on
            ' to scheme discount.
            If txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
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
                ' Commits the line when every later control is hidden or has its stop switched
                ' off.
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Going back to txtDisc1 uses the shared SalesStopStepDisc setting, the same one that
            ' allowed the forward move here.
            If txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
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
                ' As in txtDisc1_KeyDown, txtQty is the fallback with no test.
                txtQty.Focus()
            End If
        End If
    End Sub

End Class
