' Saves one purchase line when OK is clicked, in a fixed order: tidy the inputs, check the GST
' rate, pick a batch number, check required fields, compute the actual rate, save the batch and
' then the line, and recompute the totals. After the line is saved, the invoice is submitted and
' dues are saved or deleted depending on the payment mode. The form is then left open for the next
' entry when CompanyNature is "Automobiles Sales"; otherwise it returns to its browse state. The
' handler shares form-level state (ProdId, BatchId, Var1, Var2, V1, PayAmount, mytable, strQuery)
' with the routines it calls.
Partial Public Class frmPurchase


    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        lblPacking.Text = ""
        ' A bonus of "0" or "00" counts as no bonus, so both bonus fields are blanked.
        If txtBonus1.Text = ("0") Then
            txtBonus1.Text = ""
            txtBonus2.Text = ""
        ElseIf txtBonus1.Text = ("00") Then
            txtBonus1.Text = ""
            txtBonus2.Text = ""
        End If
        ' Copies the batch text boxes into the batch combos, because every later check and save
        ' reads the combos.
        If CompanyNature = ("Automobiles Sales") Then
            cboBatchNo1.Text = txtBatchNo1.Text
            cboBatchNo2.Text = txtBatchNo2.Text
        End If
        If GST = "True" Then
            ' Only the listed GST slabs are accepted; Val reads the leading number, so "18%" gives
            ' 18 and passes.
            If Val(cboVat.Text) <> 0 And Val(cboVat.Text) <> 3 And Val(cboVat.Text) <> 5 And Val(cboVat.Text) <> 12 And Val(cboVat.Text) <> 18 And Val(cboVat.Text) <> 28 And Val(cboVat.Text) <> 40 Then
                MsgBox("Invalid GST %")
                cboVat.Focus()
                Exit Sub
            End If
        End If
        If cboBatchNo1.Text = "" Then
            ' With AutoBatch on and the batch left blank, a number is chosen here and control
            ' jumps to ChkName.
            If AutoBatch = "True" Then
                ' When the product has no stock rows yet, its first batch is "00001".
                If isidexist("select count(BatchNo1) from tblStockMaster where  ProductId= '" & Replace(ProdId, "'", "''") & "' ") = False Then
                    cboBatchNo1.Text = "00001"
                    GoTo ChkName
                End If

                ' A stock row with the same SRateA lets this line reuse that row's batch number.
                If isidexist("select count(BatchNo1) from tblStockMaster where ProductId= '" & Replace(ProdId, "'", "''") & "' and SRateA=" & Str(Val(txtSRateA.Text)) & " ") = True Then
                    mytable = getSQLResult("Select BatchNo1 from tblStockMaster where ProductId= '" & Replace(ProdId, "'", "''") & "' and SRateA=" & Str(Val(txtSRateA.Text)) & "", False)
                    If mytable.Rows.Count > 0 Then
                        cboBatchNo1.Text = mytable.Rows(0).Item(0).ToString
                        GoTo ChkName
                    Else
                        strQuery = "Select max(BatchNo1) from tblStockMaster where ProductId= '" & Replace(ProdId, "'", "''") & "' "
                        mytable = getSQLResult(strQuery, False)
                        ' Next batch is the highest existing batch plus one, padded to five
                        ' digits, e.g. max "00007" gives Val 7, then 8, then "00008".
                        cboBatchNo1.Text = Format(CInt(Val(mytable.Rows(0).Item(0).ToString) + 1), "00000")
                        GoTo ChkName
                    End If

                Else
                    strQuery = "Select max(BatchNo1) from tblStockMaster where ProductId= '" & Replace(ProdId, "'", "''") & "' "
                    mytable = getSQLResult(strQuery, False)
                    cboBatchNo1.Text = Format(CInt(Val(mytable.Rows(0).Item(0).ToString) + 1), "00000")
                    GoTo ChkName
                End If

            End If
        End If
' Every auto-batch path lands here; a batch typed by hand, or AutoBatch off, falls straight
' through.
ChkName:
        If cboAccountName.Text = "" Then
            MsgBox("Please select A/c Name.")
            cboAccountName.Focus()
            Exit Sub
        End If
        If cboProductName.Text = "" Then
            MsgBox("Please select Product Name.")
            cboProductName.Focus()
            Exit Sub
        End If

        ' Still empty only when AutoBatch is off and no batch was typed.
        If cboBatchNo1.Text = "" Then
            MsgBox("Please enter " & lblBatchNo.Text)
            cboBatchNo1.Focus()
            Exit Sub
        End If
        If cboVat.Text = "" Then
            MsgBox("Please select VAT")
            cboVat.Focus()
            Exit Sub
        End If

        If txtRate.Text = "" Then
            MsgBox("Please enter Rate.")
            txtRate.Focus()
            Exit Sub
        End If
        If txtQty.Text = "" Then
            MsgBox("Please enter Qty.")
            txtQty.Focus()
            Exit Sub
        End If
        ' Rejects a quantity that starts or ends with ".", such as ".5" or "5."; blank quantities
        ' were already stopped above.
        Var2 = Mid(txtQty.Text, 1, 1)
        If Var2 = "." Then
            MsgBox("Invalid Qty")
            txtQty.Focus()
            Exit Sub
        End If
        Var2 = Mid(txtQty.Text, txtQty.TextLength, 1)
        If Var2 = "." Then
            MsgBox("Invalid Qty")
            txtQty.Focus()
            Exit Sub
        End If
        If txtInvNo.Text = "" Then
            MsgBox("Please enter Invoice No.")
            txtInvNo.Focus()
            Exit Sub
        End If
        If GST = "True" Then
            ' The actual rate must be set before formatting and saving.
            Call ActualRateGST()
        Else
            Call ActualRateVAT()
        End If

        txtFormat()
        ' An empty item count means this is the first line, so a new purchase number is generated.
        If txtItems.Text = "" Then
            txtPurNo.Text = AutoCodePurNo()
        End If
        If lblExpiry.Visible = False Then
            dtpEXP.Visible = True
        End If

        If CompanyNature = ("Stone Chips") Then

            ' Worked example: quantity 10, txtA4 2 and blank cases (default 4.5) give V1 = 10 × 2
            ' × 4.5 = 90.00.
            Var1 = Format(CDec(txtQty.Text), "0.00")
            Var2 = txtCases.Text
            If Var2 = "" Then Var2 = "4.5"
            V1 = Format(CDec((Val(Var1) * Val(txtA4.Text) * Val(Var2))), "0.00")
        End If

        'Batch Saving
        Call SaveBatch()
        ' SaveBatch is expected to fill BatchId; the handler stops here so no line is saved
        ' without a batch.
        If BatchId = "" Then
            MsgBox("Invalid Batch Id")
            Exit Sub
        End If

        Call Save()
        If Expiry = "False" Then
            dtpEXP.Visible = False
        Else
            dtpEXP.Visible = True
        End If
        Call CountItem()
        Call TaxCalculation()

        If txtDiscPercent.Text <> "" Then
            ' Worked example: 2000 on which discount applies at 5% gives 2000 × 5 / 100 = 100.00;
            ' a blank percent sets both fields to 0.
            txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
            txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
        Else
            txtDiscPercent.Text = "0"
            txtDiscAmount.Text = "0"
        End If

        ' TaxCalculation runs again so it picks up the discount just set.
        Call TaxCalculation()

        PayAmount = Val(txtPayableAmount.Text)
        NumToWord()

        Call Submit()
        ' Only CREDIT keeps dues; any other mode deletes them, so a change away from credit
        ' removes earlier dues.
        If cboMode.Text = "CREDIT" Then
            SaveDues()
        Else
            DeleteDues()
        End If

        If CompanyNature = "Automobiles Sales" Then
            txtBatchNo1.Text = ""
            txtBatchNo2.Text = ""
            txtSC1.Text = ""
            txtSC2.Text = ""
            txtSC3.Text = ""
            txtSC4.Text = ""
            GroupSale.Visible = True
            Panel4.Visible = True
            txtBatchNo1.Focus()
        Else
            ' With fast track checked, the entered values stay on the form for the next line.
            If Not MDIForm2.chkFastTrack.Checked = True Then Call ClearControlsSave()
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdFirst.Enabled = True
            cmdPrev.Enabled = True
            cmdNext.Enabled = True
            cmdLast.Enabled = True
            cmdAdd.Visible = True
            cmdModify.Visible = True
            cmdCancel.Visible = True
            CmdPrint.Enabled = True
            cmdOk.Enabled = False
            flagGridClick = False
            flagVaccantInvNo = False
            gridBatch.Visible = False
            txtFormat()
            ReadOnlyPanel1(True)
            EnabledTruePanel1(False)
            GroupSale.Visible = False
            cmdAdd.Focus()
        End If
    End Sub


End Class
