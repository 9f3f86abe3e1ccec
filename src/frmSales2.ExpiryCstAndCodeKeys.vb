' Moves keyboard focus through the sales entry fields in a fixed order. Enter goes forward and Up
' goes backward. A field is only a stop when its control is visible and its ModFunction stop
' setting equals the string "True"; a hidden control or any other setting value is passed over.
' The forward order runs code, product name, MRP, rate, CB, quantity, free, discount, bonus 1 and
' 2, step discounts 1 to 3, scheme discount, C1 to C5, batch numbers 1 and 2, expiry, VAT, godown,
' CST, excise and surcharge. When no later stop remains, Enter calls cmdOk_Click. When no earlier
' stop remains, Up falls back to txtQty. The CST, excise and surcharge boxes check and reformat
' their numbers before they pass focus on.
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On Enter the search starts at VAT, the field after expiry in forward order. On Up it starts
    ''' at batch number 2 and goes back. The backward chains in this handler and in the tax handlers
    ''' end at txtFree and then txtQty, so Up never reaches code, product name, MRP, rate or CB.
    ''' </summary>
    Private Sub dtpEXP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpEXP.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Both parts must hold for a stop. For example, with cboVat visible but SalesStopVAT
            ' set to "False", the test fails and the godown test runs next.
            If cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' No visible, enabled field follows expiry, so the line goes to the OK handler;
                ' the KeyEventArgs is passed on as its EventArgs.
                Call cmdOk_Click(Me, e)
            End If

        ElseIf e.KeyCode = Keys.Up Then
            ' The chain follows the forward order in reverse. Bonus and step discount fields share
            ' one setting each, so turning that setting off skips the whole group.
            If cboBatchNo2.Visible = True And ModFunction.SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                ' This is the fallback for Up. txtQty gets focus without any check of its
                ' visibility or of SalesStopQty.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The CST box: Enter checks its text and then moves forward to excise or surcharge, or
    ''' commits. Up goes back from godown.
    ''' </summary>
    Private Sub txtCst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCst.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Only empty text is skipped. Text that is not a number is selected for correction
            ' and focus stays in the box.
            If txtCst.Text <> "" Then
                If Not IsNumeric(txtCst.Text) Then
                    txtCst.SelectAll()
                    Exit Sub
                End If
                ' A numeric entry is rewritten with two decimals before focus moves, so "5"
                ' becomes "5.00" and "3.456" is rounded to "3.46". CDec is only reached after
                ' IsNumeric passes, so the conversion gets text that it can parse as a number.
                txtCst.Text = Format(CDec(txtCst.Text), "0.00")
            End If

            ' Only excise and surcharge can follow CST, so the search skips every earlier field.
            If txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' The OK handler runs after the reformat above, so it sees the two-decimal text in
                ' txtCst.
                Call cmdOk_Click(Me, e)
            End If


        ElseIf e.KeyCode = Keys.Up Then
            ' The backward search starts at godown, the field just before CST in Enter order. It
            ' then goes through VAT and expiry before it joins the shared chain from batch number
            ' 2 down to quantity.
            If cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And ModFunction.SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboBatchNo2.Visible = True And ModFunction.SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The excise box follows the same steps as CST: Enter checks and reformats the value, then
    ''' moves forward. Up searches back from CST.
    ''' </summary>
    Private Sub txtExice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExice.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' The rule is the same as for CST. Empty text moves on unchanged, and a non-numeric
            ' entry is selected. The Exit Sub leaves focus in the box, so neither the move nor the
            ' OK call happens.
            If txtExice.Text <> "" Then
                If Not IsNumeric(txtExice.Text) Then
                    txtExice.SelectAll()
                    Exit Sub
                End If
                ' For example, "12.5" becomes "12.50" before the next field or the OK handler
                ' reads it.
                txtExice.Text = Format(CDec(txtExice.Text), "0.00")
            End If

            ' Surcharge is the only field that can follow excise. If it is not a stop, Enter
            ' commits the line at once.
            If txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                Call cmdOk_Click(Me, e)
            End If


        ElseIf e.KeyCode = Keys.Up Then
            ' The backward search starts at CST, which comes just before excise, and then follows
            ' the same chain as the CST handler.
            If txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And ModFunction.SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboBatchNo2.Visible = True And ModFunction.SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Surcharge is the last field in the forward order. After its value passes the check, Enter
    ''' always commits the line. Up searches back from excise.
    ''' </summary>
    Private Sub txtSurcharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSurcharge.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Empty text skips the check. Non-numeric text is selected and keeps focus, because
            ' Exit Sub returns before the OK call.
            If txtSurcharge.Text <> "" Then
                If Not IsNumeric(txtSurcharge.Text) Then
                    txtSurcharge.SelectAll()
                    Exit Sub
                End If
                ' The value is rounded to two decimals, for example "7" becomes "7.00", before the
                ' OK handler runs.
                txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
            End If

            ' No forward stop follows surcharge, so Enter never looks at visibility or settings
            ' here; it calls the OK handler straight away.
            Call cmdOk_Click(Me, e)

        ElseIf e.KeyCode = Keys.Up Then
            ' Up searches back from excise through CST, godown, VAT and expiry, then through the
            ' shared chain down to txtQty.
            If txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And ModFunction.SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboBatchNo2.Visible = True And ModFunction.SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The code box is the first field. On Enter the whole forward order is searched from product
    ''' name to surcharge. F11 prints and then starts a new entry.
    ''' </summary>
    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' This is the full forward chain that the other handlers repeat in part. Changing the
            ' order here without changing them would make Enter and Up visit fields in different
            ' sequences.
            If cboProductName.Visible = True And ModFunction.SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf txtMrp.Visible = True And ModFunction.SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf txtRate.Visible = True And ModFunction.SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtCB.Visible = True And ModFunction.SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtQty.Visible = True And ModFunction.SalesStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And ModFunction.SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And ModFunction.SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' If every field after code is hidden or has its stop setting off, Enter on the
                ' code box commits the line at once.
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            Call cmdPrint_Click(Me, e)
            Call cmdNew_Click(Me, e)
        End If
    End Sub

End Class
