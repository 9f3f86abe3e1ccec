' Handles confirming a new line on a credit note. It first checks the mode, GST rate, invoice,
' product, batch, MRP, rate and quantity, and stops with a message at the first check that fails.
' It then refreshes the batch-wise current quantity and loads the note's date. Next it works out
' the actual rate, saves the line and its batch record, and recounts the items. Tax is calculated
' twice, before and after the discount, so the final totals include the discount amount. Finally
' it turns the payable amount into words, submits, clears the inputs and puts the buttons back
' into browse state with cmdOk disabled.
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form


    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click


        ' cmdOk is disabled again at the end of this handler, so this check refuses a repeat once
        ' a line has been saved.
        If cmdOk.Enabled = False Then MsgBox("Invalid") : Exit Sub

        If cboMode.Text <> "CASH" And cboMode.Text <> "CREDIT" Then
            MsgBox("Please select Mode") : Exit Sub
        End If

        If GST = "True" Then
            ' Only the listed GST slabs pass this check; for example, 18 is accepted and 10 shows
            ' Invalid GST %.
            If Val(cboVat.Text) <> "0" And Val(cboVat.Text) <> "3" And Val(cboVat.Text) <> "5" And Val(cboVat.Text) <> "12" And Val(cboVat.Text) <> "18" And Val(cboVat.Text) <> "28" And Val(cboVat.Text) <> "40" Then
                MsgBox("Invalid GST %") : cboVat.Focus() : Exit Sub
            End If
        End If

        If txtInvNo.Text = "" Then MsgBox("Please enter proper Invoice.") : cmdNew.Focus() : Exit Sub
        If ProductId = "" Then MsgBox("Please select Product Name") : cboProductName.Focus() : Exit Sub

        ' The credit and batch checks apply only when stock is maintained.
        If StockMaintenance = "True" Then
            If CreditAllow = "No" And cboMode.Text = "CREDIT" Then
                MsgBox("Credit not allowed. ")
                Exit Sub
            End If

            If txtAccountNo.Text = "" And cboMode.Text = "CREDIT" Then
                MsgBox("This A/c is not registered. so Credit is not allowed. ") : cboMode.Focus() : Exit Sub
            End If

            ' ------- To Aceess BatchId.
            mytable = getSQLResult("Select BatchId from tblStockMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' and BatchNo1='" & Replace(cboBatchNo1.Text, "'", "''") & "' ", False)
            ' BatchId is looked up by product name plus batch number, and when nothing matches,
            ' the product is treated as not selected.
            If mytable.Rows.Count > 0 Then
                BatchId = mytable.Rows(0).Item(0)
            Else
                MsgBox("Please select Product Name") : cboProductName.Focus() : Exit Sub
            End If

            If txtMrp.Text = "" Then MsgBox("Please enter Mrp.") : txtMrp.Focus() : Exit Sub
        End If

        gridBatch.Visible = False
        FlagVaccantInvNo = False
        AcceptLastRate = False
        If txtRate.Text = "" Then MsgBox("Please enter Rate.") : txtRate.Focus() : Exit Sub
        If Val(txtQty.Text) = "0" Then MsgBox("Please enter Qty.") : txtQty.Focus() : Exit Sub

        ' Quantity must be nonzero and must not start or end with a decimal point, so both ".5"
        ' and "5." are rejected.
        var2 = Mid(txtQty.Text, 1, 1)
        If var2 = "." Then MsgBox("Invalid Qty") : txtQty.Focus() : Exit Sub

        var2 = Mid(txtQty.Text, txtQty.TextLength, 1)
        If var2 = "." Then MsgBox("Invalid Qty") : txtQty.Focus() : Exit Sub

        CurrentQtyBatchWiseNew()
        txtCurrentQty.Text = CurrQty


        loadSalesDate("Select Dated from tblCreditNoteMaster where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")

        txtFormat()
        If GST = "True" Then
            ActualRateGST()
        Else
            ActualRateVAT()
        End If
        If txtItems.Text = "" Then AutoCodeInvNo()

        ' dtpEXP is shown only while Save runs, and only when the expiry label is hidden; it is
        ' hidden again right after.
        If lblExpiry.Visible = False Then dtpEXP.Visible = True
        Save()
        If lblExpiry.Visible = False Then dtpEXP.Visible = False
        SaveFullSaleBatch()
        CountItem()

        ' --------- This is to calculate Discount Amount if Disc in % is given. And to adjust the level decimal format.
        TaxCalculation()
        ' The discount amount is a percentage of txtDiscOn; for example, 1000 at 5 gives 50.00.
        ' With no percentage, both fields become 0, and the next TaxCalculation uses the result.
        If txtDiscPercent.Text <> "" Then
            txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
            txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
        Else
            txtDiscPercent.Text = "0"
            txtDiscAmount.Text = "0"
        End If

        ' ------- This is after calculation of discount amount.
        TaxCalculation()

        ' ------ To convert Rs in words
        PayAmount = Val(txtPayableAmount.Text)
        NumToWord()

        Submit()
        ClearControlsSave()
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)

        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        CmdPrint.Enabled = True
        cmdFirst.Enabled = True
        cmdPrev.Enabled = True
        cmdNext.Enabled = True
        cmdLast.Enabled = True
        flagGridClick = False
        txtFormat()
        ' The balance is refreshed only when flagSubmit is True after Submit.
        If flagSubmit = True Then CurrentBalance()
        cmdAdd.Visible = True
        cmdModify.Visible = True
        cmdCancel.Visible = True
        cmdOk.Enabled = False
        cmdAdd.Focus()
    End Sub
End Class
