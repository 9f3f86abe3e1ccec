' Keyboard and selection handlers for the sales entry form. They move focus between the transport,
' permit and item fields, recompute a bill-level discount, and run UpdateAc over one or many
' invoices. Most Enter handlers walk an ordered chain of item fields and focus the first one that
' is visible and whose SalesStop setting string equals "True". When no field qualifies, they call
' cmdOk_Click, passing the key event along as its EventArgs. Panel1 is shown when focus goes to
' txtA1 and is hidden on most paths back to the header or on to the item row. Changing the
' DetailsFrom series can reload that series' last invoice.
Partial Class frmSales1
    Inherits System.Windows.Forms.Form

    Private Sub cboDetailsFrom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.SelectedIndexChanged
        ' The reload runs only when the DisplayLastEntry setting string is exactly "True";
        ' otherwise changing the series does nothing here.
        If DisplayLastEntry = "True" Then
            ' The series is stored before MoveLast so the navigation and grid fill that follow can
            ' work against the newly chosen series.
            DetailsFromSales = cboDetailsFrom.Text
            MoveLast()
            fillgrid()
            ' The master row is matched on both series and invoice number, using whatever txtInvNo
            ' holds after MoveLast. Apostrophes are doubled so a quote in either value stays
            ' inside its SQL literal.
            loadindividualSubmit("select * from tblSalesMaster  where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'and InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            ClearControlsSave()
            ' The combo and grid-click flags are reset after loading so the freshly shown entry is
            ' not treated as a pending account, product or grid selection.
            FlagcomboAccount = False
            FlagcomboProduct = False
            flagGridClick = False
            txtFormat()
            LoadPrintingSetting()
        End If
    End Sub
    Private Sub txtTransport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransport.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The A1 stop is checked first and ignores txtA1's own visibility: it reveals Panel1
            ' before focusing txtA1 so the box can take focus.
            If SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtCode.Visible = True And SalesStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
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
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                ' Both bonus boxes share SalesStopBonus, so txtBonus2 is reached only when
                ' txtBonus1 is hidden.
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
                ' No enabled visible item field remains, so the line is committed straight away.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Going back up always hides Panel1 first. It then prefers the salesman, then the
            ' payment mode, and finally falls back to the account name whatever its stop setting.
            If cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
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
    Private Sub txtLrDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Panel1 is hidden before any branch, so leaving the LR date always collapses it, even
            ' when the line is committed directly.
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
        ElseIf e.KeyCode = Keys.Up Then
            ' Up moves back to the permit number, which sits before the LR date in the field
            ' sequence.
            txtPermitNo.Focus()
        End If
    End Sub
    Private Sub txtPermitNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPermitNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' When the LR date box is shown, Enter only advances to it and Panel1 stays open.
            ' Otherwise Panel1 is closed and the same item-field chain as txtLrDate applies.
            If txtLrDate.Visible = True Then
                txtLrDate.Focus()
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
            ' Up from the permit number returns to the LR number.
            txtLrNo.Focus()
        End If
    End Sub
    Private Sub cmdNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdNew.KeyDown
        If e.KeyCode = Keys.F11 Then
            ' F11 on the New or Print button jumps back to the series selector.
            cboDetailsFrom.Focus()
        End If
    End Sub
    Private Sub CmdPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmdPrint.KeyDown
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub
    Private Sub txtInvNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvNo.GotFocus
        ' Any focus on the invoice number is passed at once to the series combo, so the number
        ' cannot be typed into directly.
        cboDetailsFrom.Focus()
    End Sub
    Private Sub txtInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvNo.KeyDown
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    Private Sub cmdExitPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitPrint.Click
        ' Closing the history view hides both last-purchase and last-sale grids together with this
        ' button itself.
        gridLastPurDetails.Visible = False
        gridLastSaleDetails.Visible = False
        cmdExitPrint.Visible = False
        ' Restores Escape to trigger cmdExit again, then returns the user to quantity entry.
        Me.CancelButton = cmdExit
        txtQty.Focus()
    End Sub
    Private Sub txtBatchToPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBatchToPrint.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the batch-to-print box commits the line; Up goes back to the VAT combo.
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            cboVat.Focus()
        End If
    End Sub
    Private Sub cboGodown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGodown.GotFocus
        ' Opening the list on focus lets the user pick a godown with the arrow keys and Enter
        ' without an extra keystroke.
        cboGodown.DroppedDown = True
    End Sub

    Private Sub cboGodown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGodown.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only the tax fields after the godown remain in the forward chain; when none of them
            ' is enabled, Enter commits the line.
            If txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' Left walks the item fields in reverse order. The three step-discount boxes share
            ' SalesStopStepDisc and the two bonus boxes share SalesStopBonus, so the
            ' highest-numbered visible box of each pair or trio is chosen first.
            If cboVat.Visible = True And SalesStopVAT = "True" Then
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
                ' Quantity is the fallback and is focused regardless of its own stop setting.
                txtQty.Focus()
            End If
        End If
    End Sub

    Private Sub txtDiscPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The exact text "0.00" skips the whole recalculation, but "0" or "0.0" still go
            ' through it and resave the invoice.
            If txtDiscPercent.Text <> "0.00" Then
                If txtDiscPercent.Text <> "" Then
                    ' The amount is the discount base times the percent over 100; for example a
                    ' base of 2500 at 4 gives 100, which is then shown as "100.00" with the
                    ' percent shown as "4.00".
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    ' An empty percent is treated as no discount, and both boxes are set to "0"
                    ' before the bill is recalculated and saved.
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                ' flagSubmit stays False while tax, formatting, amount-in-words and Submit run,
                ' and is set back to True only after the dues and payable amount have been
                ' handled.
                flagSubmit = False
                TaxCalculation()
                txtFormat()
                NumToWord()
                Call Submit()
                ' Only a CREDIT sale keeps an outstanding dues record; any other mode removes the
                ' invoice's dues entry.
                If cboMode.Text = "CREDIT" Then
                    SaveDues()
                Else
                    DeleteDues()
                End If
                txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")
                flagSubmit = True
            End If
        End If
    End Sub


    Private Sub cmdUpdateAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateAc.Click
        Dim Answer As DialogResult
        ' Yes updates the current invoice only, No updates a run of invoices, and Cancel falls
        ' through and does nothing.
        Answer = MessageBox.Show("Single Invoice? Press yes, All Invoice? Press No", "Valrador", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If Answer = Windows.Forms.DialogResult.Yes Then
            UpdateAc()
            MsgBox("Update successfully.")
        ElseIf Answer = Windows.Forms.DialogResult.No Then
            ' InputBox returns an empty string on Cancel or blank input, which is then treated as
            ' "all invoices in this series".
            Var10 = InputBox("Please Enter No of Invoice Update", "Valrador")
            ' The run starts from the last invoice, which is updated before counting backwards.
            cmdLast_Click(Me, e)
            UpdateAc()
            If Var10 = "" Then
                mytable = getSQLResult("Select count (InvNo) from tblSalesMaster where DetailsFrom='" & Replace(cboDetailsFrom.Text, "'", "''") & "'", False)
                ' The count covers every invoice with this DetailsFrom value, so the loop steps
                ' back once per stored invoice of the series.
                i = Val(mytable.Rows(0).Item(0).ToString)
            Else
                ' Val turns non-numeric input into 0, in which case the loop does not run and only
                ' the last invoice is updated.
                i = Val(Var10)
            End If
            ' With an entry of 5, UpdateAc runs once on the last invoice and then five more times,
            ' each after one call to cmdPrev_Click.
            For j = 0 To i - 1
                cmdPrev_Click(Me, e)
                UpdateAc()
            Next
            MsgBox("Update successfully.")
        End If
    End Sub
End Class
