' Handles keyboard navigation and quick actions on the debit note entry form. Pressing Enter in a
' field moves focus along a fixed chain of later fields. Focus stops at the first one whose
' control is visible and whose SalesStop setting is the string "True". If no field qualifies, the
' line is submitted through cmdOk_Click. Up walks the chain backwards, function keys fill values
' from earlier sales or purchases, and Home and End jump to fixed fields. Other handlers refresh
' the account balance and load the account's last debit note, filling the grid before the master
' record and formatting last.
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter is blocked for CREDIT when CreditAllow is "No". Otherwise it focuses the first
    ''' qualifying field in header, A1–A5, then item order, and submits the line if none qualifies.
    ''' Left returns to the account name.
    ''' </summary>
    Private Sub cboMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The message leaves focus on the mode box, so the user must change the mode before
            ' moving on.
            If CreditAllow = "No" And cboMode.Text = "CREDIT" Then
                MsgBox("Credit not allowed. ")
                Exit Sub
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                cboSalesMan.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                txtTransport.Focus()
            ElseIf SalesStopA1 = "True" Then
                ' A1–A5 are checked only by their stop flags, not by visibility. Panel1 is shown
                ' first because a control inside a hidden container cannot take focus.
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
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
        ElseIf e.KeyCode = Keys.Left Then
            cboAccountName.Focus()
        End If
    End Sub

    Private Sub cboAccountName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.LostFocus
        ' CurrentBalance is called only after Groupp and AccountNo are set from this account.
        checkAccountStatus()
        Groupp = "Sundry Creditors"
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        ' The balance amount and DrCr are joined with no separator.
        txtCurrentBalance.Text = CBalance & DrCr
    End Sub

    Private Sub cmdLastInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastInv.Click
        ' The inner query finds the highest Id among this account's detail rows, and the outer max
        ' returns that row's InvNo. If the account has no rows the result is NULL, which ToString
        ' turns into an empty string. Quotes are doubled so the account number stays inside the
        ' SQL literal.
        strQuery = "Select max(InvNo) from tblDebitNoteDetails where Id=(Select max(Id) from tblDebitNoteDetails where AccountNo= '" & txtAccountNo.Text.Replace("'", "''") & "')"
        mytable = getSQLResult(strQuery, False)
        LastInvNo = mytable.Rows(0).Item(0).ToString
        If LastInvNo <> "" Then
            txtInvNo.Text = LastInvNo
            ' The grid is filled before the master header is loaded by InvNo, and txtFormat runs
            ' last. cmdLast_Click uses the same order.
            fillgrid()
            loadindividualSubmit("select * from tblDebitNoteMaster  where  InvNo = '" & txtInvNo.Text.Replace("'", "''") & "'  ")
            txtFormat()
        Else
            MsgBox("Last Inv not found of this Account")
        End If
    End Sub

    Private Sub DtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub

    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        MoveLast()
        fillgrid()
        ' The master query uses whatever txtInvNo holds after MoveLast.
        loadindividualSubmit("select * from tblDebitNoteMaster where InvNo = '" & txtInvNo.Text.Replace("'", "''") & "'  ")
        txtFormat()
    End Sub

    Private Sub cboSeries_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSeries.GotFocus
        ' Opening the list on focus lets the series be chosen with the arrow keys straight away.
        cboSeries.DroppedDown = True
    End Sub

    Private Sub cboSeries_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSeries.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub

    Private Sub txtLrNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrNo.KeyDown
        ' Enter and Up link Transport, LrNo, Cases and LrDate in a simple fixed order, with no
        ' stop flags checked.
        If e.KeyCode = Keys.Enter Then
            txtCases.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtTransport.Focus()
        End If
    End Sub

    Private Sub txtCases_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCases.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLrDate.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtLrNo.Focus()
        End If
    End Sub

    Private Sub txtRate_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        ' The flag is set for every key except unshifted top-row digits, numpad digits, Backspace,
        ' the numpad decimal and an unshifted period. Shift+5 and also Enter, arrows and function
        ' keys set it. Only the flag is changed here; the key itself is not suppressed.
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' Shown with two decimals, so 12.5 becomes 12.50. Text that is not a number is
            ' rejected and focus stays on the rate.
            If txtRate.Text <> "" And Not IsNumeric(txtRate.Text) Then
                MsgBox("Invalid rate.")
                txtRate.Focus()
                Exit Sub
            End If
            If txtRate.Text <> "" Then txtRate.Text = Format(CDec(txtRate.Text), "0.00")
            ' For textile wholesale, a Meter unit fills Size1 with 1 and goes to Size2 only if it
            ' is visible and flagged, otherwise focus stays on the rate. Any other unit always
            ' goes to quantity, ignoring the stop flags.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                If Unit = "Meter" Then
                    txtSize1.Text = "1"
                    If txtSize2.Visible = True And SalesStopSize = "True" Then
                        txtSize2.Focus()
                    End If
                Else
                    txtQty.Focus()
                End If
            ElseIf txtSize1.Visible = True And SalesStopSize = "True" Then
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
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up goes backwards: MRP, product name, then A5 down to A1, then the header fields. Panel1
        ' is hidden whenever focus leaves for a header field. The account name is the final
        ' fallback.
        If e.KeyCode = Keys.Up Then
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
        ' F2–F5 fill from earlier sales and F7 and F9 from earlier purchases. F8 strips tax from
        ' the rate.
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
            If GST = "True" Then
                ' The rate is treated as tax-inclusive and divided by (100 + tax) / 100. For
                ' example, 118 with 18 in cboVat gives 118 × 100 / 118 = 100.00. Val turns
                ' non-numeric tax text into 0, so the rate is then only reformatted.
                txtRate.Text = Format(CDec(Val(txtRate.Text) * 100 / (Val(100) + Val(cboVat.Text))), "0.00")
            Else
                ' The old path passes the tax plan and rate through the shared fields VatPlan and
                ' InclusiveRate. The result of RateInclusive is read back from InclusiveRate and
                ' written only when it is not empty.
                VatPlan = cboVat.Text
                InclusiveRate = Val(txtRate.Text)
                RateInclusive()
                If InclusiveRate <> "" Then txtRate.Text = Format(CDec(InclusiveRate), "0.00")
            End If
        End If
        ' Home and End format the fields before jumping to product name or discount.
        If e.KeyCode = Keys.Home Then
            txtFormat()
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtFormat()
            txtDisc.Focus()
        End If
    End Sub

    Private Sub txtFree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFree.KeyDown
        ' Unlike the rate box, no decimal point is exempt, so any '.' marks a non-number here.
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' This chain checks discount before the bonus boxes. It also includes step discounts
            ' Disc1–Disc3, which share SalesStopStepDisc, and C1–C5, none of which appear in the
            ' mode or rate chains.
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
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.F2 Then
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
        If e.KeyCode = Keys.Up Then
            ' Up always returns to quantity, without checking its visibility or stop flag.
            txtQty.Focus()
        End If
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub

    Private Sub txtRpl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRpl.KeyDown
        ' The flag rules match the free box: only digits and Backspace pass.
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' Enter and Up move to fixed neighbours, bonus and free, without consulting visibility or
        ' stop flags.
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

End Class
