' Handles the keys and buttons on a sales invoice form that recompute totals, rewrite the tax
' split of saved invoice lines and move focus between entry fields. The discount, less-amount and
' add-amount Enter handlers and UpdateAc share one sequence: refresh the discount, then
' TaxCalculation, txtFormat, NumToWord and Submit, then SaveDues or DeleteDues by payment mode,
' with flagSubmit cleared before Submit. UpdateAc reads the invoice's DealerType and the VAT
' figures of each line, writes them back into CST or split Exice and Surcharge columns, and
' re-saves the invoice. cmdUpdateAc_Click runs UpdateAc over many invoices by stepping records
' with cmdLast_Click and cmdPrev_Click. The KeyPress handlers rely on the shared nonNumberEntered
' flag set in KeyDown code such as txtCB_KeyDown, and the KeyDown handlers pick the next field
' from ordered chains of controls that are visible and whose SalesStop setting is "True".
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    Private Sub txtDiscPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscPercent.KeyDown
        ' Only Enter acts, and a percent of exactly "0.00" counts as unchanged, so the whole
        ' recalculation and save is skipped.
        If e.KeyCode = Keys.Enter Then
            If txtDiscPercent.Text <> "0.00" Then
                If Not txtDiscPercent.Text = "" Then
                    ' Val reads only the leading number, so text that is not numeric counts as 0.
                    ' For example, a DiscOn of 1500 at 10 percent gives 150, shown as "150.00"
                    ' after the next two lines.
                    txtDiscAmount.Text = (Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100)

                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    ' An empty percent resets both discount fields to "0" but still runs the
                    ' recalculation and save below.
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                ' flagSubmit stays False from the tax recalculation through Submit and the dues
                ' update, and is set back to True only at the end of this handler.
                flagSubmit = False
                Call TaxCalculation()
                Call txtFormat()
                Call NumToWord()
                Call Submit()
                ' Every mode other than CREDIT deletes dues here, while UpdateAc deletes them only
                ' for CASH.
                If cboMode.Text = "CREDIT" Then
                    SaveDues()
                Else
                    Call DeleteDues()
                End If
                txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")
                flagSubmit = True
            End If
        End If
    End Sub

    Private Sub cmdUpdateAc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdateAc.Click
        Dim MsgBoxRes As DialogResult
        ' Yes updates the invoice on screen, No updates a run of invoices, and Cancel does
        ' nothing.
        MsgBoxRes = MessageBox.Show("Single Invoice? Press yes, All Invoice? Press No", "Valrador", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If MsgBoxRes = DialogResult.Yes Then
            UpdateAc()
            MsgBox("Update successfully.")
        ElseIf MsgBoxRes = DialogResult.No Then
            Var10 = InputBox("Please Enter No of Invoice Update", "Valrador")
            ' The last record is updated first, and then the loop steps backward. An entry of 5
            ' therefore updates the last invoice plus the five before it, six in all.
            cmdLast_Click(Me, e)
            UpdateAc()
            If Var10 = "" Then
                ' An empty entry uses the number of invoices in tblSalesMaster3 whose DetailsFrom
                ' matches the combo text.
                mytable = getSQLResult("Select count (InvNo) from tblSalesMaster3 where DetailsFrom='" & Replace(cboDetailsFrom.Text, "'", "''") & "'", False)
                i = Val(mytable.Rows(0).Item(0).ToString)
            Else
                i = Val(Var10)
            End If

            ' A count of zero, or an entry Val reads as 0, skips the loop, leaving only the last
            ' invoice updated.
            For j = 0 To i - 1
                cmdPrev_Click(Me, e)
                UpdateAc()
            Next
            MsgBox("Update successfully.")
        End If

    End Sub

    ''' <summary>
    ''' Works on whichever invoice is shown in txtInvNo, so callers must move to a record before
    ''' calling.
    ''' </summary>
    Private Sub UpdateAc()
        Dim Cst, cstOn, cstValue, ExiseOn, ExiseValue, Exice, Surcharge, SurchargeOn, SurchargeValue As String
        ' With no invoice number, nothing is recomputed or saved.
        If txtInvNo.Text = "" Then Exit Sub
        mytable = getSQLResult("Select DealerType from tblSalesMaster3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
        ' A missing master row gives an empty BillingType, which skips the tax split below but
        ' still recomputes and saves the totals.
        If mytable.Rows.Count > 0 Then
            BillingType = mytable.Rows(0).Item(0).ToString
        Else
            BillingType = ""
        End If

        If BillingType = "Interstate" Or BillingType = "Intrastate" Then
            mytable = getSQLResult("Select VAT,VATOn,VatValue,SL from tblSalesDetails3 where  InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            For i = 0 To mytable.Rows.Count - 1
                ' Var1 to Var4 hold the VAT rate, VATOn base, VatValue and SL row key of the
                ' current detail row.
                Var1 = Val(mytable.Rows(i).Item(0).ToString)
                var2 = Val(mytable.Rows(i).Item(1).ToString)
                Var3 = Val(mytable.Rows(i).Item(2).ToString)
                Var4 = Val(mytable.Rows(i).Item(3).ToString)
                ' Interstate puts the full rate, base and value into the CST columns. Intrastate
                ' halves the rate and value into Exice and Surcharge and copies the full base into
                ' both On columns. For example, VAT 18 on 500 with a value of 90 gives rates of
                ' 9.00 each, bases of 500.00 each and values of 45.00 each.
                If BillingType = "Interstate" Then
                    Cst = Format(CDec(Val(Var1)), "0.00")
                    Exice = "0"
                    Surcharge = "0"
                    cstOn = Format(CDec(Val(var2)), "0.00")
                    ExiseOn = "0"
                    SurchargeOn = "0"
                    cstValue = Format(CDec(Val(Var3)), "0.00")
                    ExiseValue = "0"
                    SurchargeValue = "0"
                Else
                    Cst = "0"
                    Exice = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    Surcharge = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    cstOn = "0"
                    ExiseOn = Format(CDec(Val(Val(var2))), "0.00")
                    SurchargeOn = Format(CDec(Val(Val(var2))), "0.00")
                    cstValue = "0"
                    ExiseValue = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                    SurchargeValue = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                End If


                ' When GST holds the string "False", all nine split columns are written as "0",
                ' whatever the dealer type.
                If GST = "False" Then
                    Cst = "0"
                    Exice = "0"
                    Surcharge = "0"
                    cstOn = "0"
                    ExiseOn = "0"
                    SurchargeOn = "0"
                    cstValue = "0"
                    ExiseValue = "0"
                    SurchargeValue = "0"
                End If

                ' Each update is limited by SL to the one detail row it was computed from.
                getSQLResult("Update tblSalesDetails3 set CST='" & Cst & "' ,CSTOn='" & cstOn & "',CSTValue='" & cstValue & "',Exice='" & Exice & "' ,ExiceOn='" & ExiseOn & "',ExiceValue='" & ExiseValue & "',Surcharge='" & Surcharge & "' ,SurchargeOn='" & SurchargeOn & "',SurchargeValue='" & SurchargeValue & "' where  InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' and SL=" & Var4 & "  ", False)
            Next
        End If

        Call TaxCalculation()
        Call txtFormat()
        ' PayAmount is read after txtFormat has formatted the payable amount and before NumToWord
        ' runs.
        PayAmount = txtPayableAmount.Text
        Call NumToWord()
        flagSubmit = False
        Call Submit()
        ' Copies the header's date, account and salesman onto every detail row of the invoice,
        ' after Submit has run.
        strQuery = "update tblSalesDetails3 set Dated='" & DtpDate.Text & "', AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "',AccountName='" & Replace(cboAccountName.Text, "'", "''") & "',SalesMan='" & Replace(cboSalesMan.Text, "'", "''") & "' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  "
        getSQLResult(strQuery, False)

        ' A mode other than CREDIT or CASH leaves existing dues untouched.
        If cboMode.Text = "CREDIT" Then
            SaveDues()
        ElseIf cboMode.Text = "CASH" Then
            Call DeleteDues()
        End If
    End Sub

    Private Sub txtLessAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLessAmount.KeyDown
        ' Follows the discount path: the discount is recomputed from the current percent so that
        ' the changed less amount passes through TaxCalculation, and txtFormat runs again after
        ' the dues update.
        If e.KeyCode = Keys.Enter Then
            If txtLessAmount.Text <> "0.00" Then
                flagSubmit = False
                If Not txtDiscPercent.Text = "" Then
                    txtDiscAmount.Text = (Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100)

                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                Call TaxCalculation()
                Call txtFormat()
                PayAmount = txtPayableAmount.Text
                Call NumToWord()
                Call Submit()


                If cboMode.Text = "CREDIT" Then
                    SaveDues()
                ElseIf cboMode.Text = "CASH" Then
                    Call DeleteDues()
                End If

                Call txtFormat()

                flagSubmit = True
            End If
            ' Enter moves on to cboAdd even when the amount was "0.00" and nothing was
            ' recalculated.
            cboAdd.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            cboLess.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the less-amount handler, except that Enter leaves focus where it is and Up moves to
    ''' cboAdd.
    ''' </summary>
    Private Sub txtAddAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtAddAmount.Text <> "0.00" Then
                flagSubmit = False
                If Not txtDiscPercent.Text = "" Then
                    txtDiscAmount.Text = (Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100)

                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                Call TaxCalculation()
                Call txtFormat()
                PayAmount = txtPayableAmount.Text
                Call NumToWord()
                Call Submit()


                If cboMode.Text = "CREDIT" Then
                    SaveDues()
                ElseIf cboMode.Text = "CASH" Then
                    Call DeleteDues()
                End If

                Call txtFormat()
                flagSubmit = True
            End If

        End If
        If e.KeyCode = Keys.Up Then
            cboAdd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each of these KeyPress handlers discards the typed character when the preceding KeyDown
    ''' flagged it as non-numeric. The handlers named txtScheme1 and txtScheme2 are attached to
    ''' txtBonus1 and txtBonus2.
    ''' </summary>
    Private Sub txtRate_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtRate.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub txtFree_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtFree.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub txtRpl_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtRpl.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub txtScheme1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus1.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub txtScheme2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus2.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub cmdPreview_Click(sender As Object, e As System.EventArgs) Handles cmdPreview.Click
        ' PrintPrev is True only while cmdPrint_Click runs and is cleared afterward, so later
        ' print clicks see False.
        PrintPrev = True
        cmdPrint_Click(Me, e)
        PrintPrev = False
    End Sub

    Private Sub txtDisc_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDisc.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub txtCB_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCB.KeyDown
        ' Top-row digits, keypad digits and Backspace are accepted. Any other key, including the
        ' decimal point, Delete, Enter and arrows, marks the key as non-numeric. KeyCode ignores
        ' modifiers, so Shift is tested apart and Shift with a digit is marked too.
        nonNumberEntered = False

        ' For example, D5 without Shift fails the first test and counts as numeric. NumPad5 passes
        ' the first test but fails the second, so it also counts as numeric. Keys.Decimal passes
        ' all three tests and is flagged.
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If


        ' On Enter the quantity is derived from CB before focus moves on.
        If e.KeyCode = Keys.Enter Then
            If txtSize1.Visible Then
                If CompanyNature <> "Textile Wholesale / Distributor" Then
                    ' With the size fields visible, the quantity is size1 × size2 × CB, so 2, 3
                    ' and 4 give 24. Textile wholesale leaves the quantity as it is.
                    txtQty.Text = (Val(txtSize1.Text) * Val(txtSize2.Text) * Val(txtCB.Text))
                Else
                End If
            ElseIf CompanyNature = "Medicine Retail" Then
                ' Medicine retail divides CB by the pack size. For example, 25 over 10 gives 2.50.
                ' An empty or zero pack size leaves the quantity as it is.
                If Val(CbPack) <> 0 Then txtQty.Text = Format(CDec((Val(txtCB.Text) / Val(CbPack))), "0.00")
            Else
                If CompanyNature <> "Textile Wholesale / Distributor" Then
                    ' Otherwise the quantity is the pack size times CB, so a pack of 12 and a CB
                    ' of 3 give 36.
                    txtQty.Text = (Val(CbPack) * Val(txtCB.Text))
                Else
                End If
            End If
            ' For inch units, this replaces any quantity set above with the area divided by 144.
            ' For example, 12 × 24 × 2 / 144 gives 4. It applies even for Medicine Retail or
            ' textile.
            If Unit = "Inch" Then
                txtQty.Text = ((Val(txtSize1.Text) * Val(txtSize2.Text) * Val(txtCB.Text)) / 144)
                txtQty.Focus()
            End If


            ' Focus goes to the first field in this order that is visible and whose stop setting
            ' is "True". If none qualifies, cmdOk_Click is called to commit the line.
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
            Else
                cmdOk_Click(Me, e)
            End If
        End If

        ' Up walks the chain backward. The A5 to A1 stops check only their setting, not
        ' visibility, and show Panel1 to reach the field, while the later stops hide it. The
        ' fallback is cboAccountName.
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

    Private Sub txtSchemeDisc_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSchemeDisc.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' For Automobiles Sales, Enter always opens Panel4 at txtDONo and skips the field
            ' chain and the line commit.
            If CompanyNature = "Automobiles Sales" Then
                Panel4.Visible = True
                txtDONo.Focus()
                Exit Sub
            End If

            ' Same rule as the CB chain: the first visible field whose setting is "True" wins,
            ' with cmdOk_Click as the fallback.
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
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Up Then
            ' The step discount fields share the SalesStopStepDisc setting, so the highest visible
            ' one among 3, 2 and 1 is chosen. When no field qualifies, focus falls back to txtQty.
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

    Private Sub cboBatchNo1_GotFocus(sender As Object, e As System.EventArgs) Handles cboBatchNo1.GotFocus
        ' The batch list is reloaded each time the combo gains focus, so it reflects the current
        ' ProductId and lists only stock rows whose FullSale is 'N', sorted by batch number.
        FillCombo(cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where FullSale='N' and ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchNo1 ", "BatchNo1", "")
        ' When BatchNoDropDown is the string "True", the refreshed list opens without a click.
        If BatchNoDropDown = "True" Then
            cboBatchNo1.DroppedDown = True
        End If
    End Sub

End Class
