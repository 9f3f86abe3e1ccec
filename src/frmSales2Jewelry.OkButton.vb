' Checks one jewelry sale line entered on the form against the shop's settings, then saves it and
' recalculates the invoice. The checks run in a fixed order: required selections, the back-date
' guard, the GST slab, the invoice and product, the stock batch, the rate and quantity, available
' stock, loss after tax is backed out, and the credit limit. Any failed check shows a message and
' exits before anything is saved. Once every check passes, it saves the line and its batch,
' recounts the items, recomputes discount and tax, and submits the invoice. It then records or
' removes dues according to the payment mode and returns the form to browse mode.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If cboGroupp.Text = "" Then
            MsgBox("Please select") : Exit Sub
        ElseIf cmdOk.Enabled = False Then
            MsgBox("Invalid") : Exit Sub
        ElseIf cboMode.Text <> "CASH" And cboMode.Text <> "CREDIT" Then
            MsgBox("Please select Mode") : Exit Sub
        End If

        ' Only a User-category login that is submitting is stopped here, and only when some sales
        ' master row is dated after the chosen date.
        If flagSubmit = True And UserCategory = "User" Then
            'Checking Back Date 
            If isidexist("select count(Dated) from tblSalesMaster where Dated >  #" & DtpDate.Text & "# ") = True Then
                MsgBox("Sorry! you cannot enter back date Bill.") : Exit Sub
            End If
        End If

        If GST = "True" Then
            ' Val turns the text into a number, so "18.00" passes as 18, while "17.5" or a blank
            ' other than 0 fails.
            If Val(cboVat.Text) <> "0" And Val(cboVat.Text) <> "3" And Val(cboVat.Text) <> "5" And Val(cboVat.Text) <> "12" And Val(cboVat.Text) <> "18" And Val(cboVat.Text) <> "28" And Val(cboVat.Text) <> "40" Then
                MsgBox("Invalid GST %") : cboVat.Focus() : Exit Sub
            End If
        End If

        'Checking 
        If txtInvNo.Text = "" Then
            MsgBox("Please enter proper Invoice.") : cmdNew.Focus() : Exit Sub
        ElseIf ProductId = "" Then
            MsgBox("Please select Product Name") : cboProductName.Focus() : Exit Sub

            'Batch Wise Stock********
        ElseIf StockMaintenance = "True" Then
            ' With stock maintained, a credit sale needs CreditAllow set to something other than
            ' "No" and an account number on the form.
            If CreditAllow = "No" And cboMode.Text = "CREDIT" Then MsgBox("Credit not allowed. ") : Exit Sub

            If txtAccountNo.Text = "" And cboMode.Text = "CREDIT" Then
                MsgBox("This A/c is not registered. so Credit is not allowed. ")
                cboMode.Focus()
                Exit Sub
            End If
            'BatchID
            mytable = getSQLResult("Select BatchId from tblStockMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' and BatchNo1='" & Replace(cboBatchNo1.Text, "'", "''") & "' ", False)
            ' BatchId is taken from the first stock row matching both product name and batch
            ' number; no match is treated as no product selected.
            If mytable.Rows.Count > 0 Then
                BatchId = mytable.Rows(0).Item(0)
            Else
                MsgBox("Please select Product Name") : cboProductName.Focus() : Exit Sub
            End If
            If txtMrp.Text = "" Then
                MsgBox("Please enter Mrp.") : txtMrp.Focus() : Exit Sub
            End If


        End If
        ' These flags are cleared before the rate and quantity checks, so they stay cleared even
        ' when those checks exit.
        gridBatch.Visible = False
        FlagVaccantInvNo = False
        AcceptLastRate = False
        If txtRate.Text = "" Then
            MsgBox("Please enter Rate.") : txtRate.Focus() : Exit Sub
        End If
        If Val(txtQty.Text) = 0 Then
            MsgBox("Please enter Qty.") : txtQty.Focus() : Exit Sub
        End If

        ' CurrQty is filled for the selected batch and shown so the stock checks below can read
        ' it.
        CurrentQtyBatchWiseNew()
        txtCurrentQty.Text = CurrQty
        'check Current Qty
        If flagSave = True Then
            ' For a new line, the stock available is CurrQty. When negative sales are off, the
            ' quantity is cut back to the stock on hand: CurrQty 3 and qty 5 give NewQty 2, so
            ' txtQty becomes 3 and Ok must be pressed again.
            If Val(CurrQty) < Val(txtQty.Text) Then
                If NegativeSales = "False" Then
                    Dim NewQty As Decimal
                    NewQty = Val(txtQty.Text) - Val(txtCurrentQty.Text)
                    MsgBox("Negative Sales not allowed.")
                    txtQty.Text = CDec(Val(txtQty.Text)) - NewQty : txtQty.Focus()
                    Exit Sub
                ElseIf NegativeSalesAlert = "True" Then
                    'Check Negative Sale
                    Dim MyResponse As DialogResult = MessageBox.Show("Sale are going in Negative! Allowed?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If MyResponse = DialogResult.No Then
                        txtRate.Focus() : Exit Sub
                    End If
                End If
            End If
        ElseIf flagSave <> True Then
            ' When an existing line is edited, its saved quantity is already taken out of stock,
            ' so it is added back: CurrQty 2 plus SaveQty 4 allows up to 6.
            UpdateQty = Val(CurrQty) + Val(SaveQty)
            If UpdateQty < Val(txtQty.Text) Then
                If NegativeSales = "False" Then
                    Dim NewQty As Decimal
                    NewQty = Val(txtQty.Text) - UpdateQty
                    MsgBox("Negative Sales not allowed.")
                    txtQty.Text = CDec(Val(txtQty.Text)) - NewQty : txtQty.Focus()
                    Exit Sub
                ElseIf NegativeSalesAlert = "True" Then
                    'Check Negative Sale
                    Dim MyResponse As DialogResult = MessageBox.Show("Sale are going in Negative! Allowed?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If MyResponse = DialogResult.No Then
                        txtRate.Focus() : Exit Sub
                    End If
                End If
            End If

        End If
        '******************* Note ***************************
        'Don't Shift below Function , Save Dated for Saving record in dated Order
        loadSalesDate("Select Dated from tblSalesMaster2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")

        'Call Function for properly formatting the txt boxes.
        txtFormat()

        ' The rate routines back tax out of a tax-inclusive rate in txtRate. A refused line gets the
        ' entered rate back, so Ok pressed again backs the tax out once, not twice.
        Dim EnteredRate As String = txtRate.Text
        ' The branch picks which routine backs tax out of txtRate; the loss check below compares
        ' NetPurRate with FlatRate afterwards.
        If GST = "True" Then
            If CompanyNature = "Jewelry Wholesale / Distributor" Then
                ActualRateGSTJewelery()
            Else
                ActualRateGST()
            End If

        Else
            ActualRateVAT()
        End If

        'Check Go in Loss
        If GoInLoss = "False" Then
            ' A sale goes in loss when the net purchase rate is above FlatRate. In alert mode the
            ' prompt defaults to No.
            If Val(NetPurRate) > Val(FlatRate) Then
                MsgBox("Sale is go in loss! not Allowed.") : txtRate.Text = EnteredRate : Exit Sub
            End If
        ElseIf GoInLossAlert = "True" Then
            If Val(NetPurRate) > Val(FlatRate) Then
                Dim MyResponse As DialogResult = MessageBox.Show("Sale Go in Loss! Do you want to save ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If MyResponse = DialogResult.No Then
                    txtRate.Focus() : txtRate.Text = EnteredRate : Exit Sub
                End If
            End If
        End If

        If cboMode.Text = "CREDIT" Then
            ' A limit of "0" means no limit. With limit 50000, balance 48000 and amount 3000, the
            ' new balance of 51000 exceeds it and the line is refused. NewBalance is an Integer,
            ' so paise are rounded.
            CreditLimit = Format(CreditLimit, "0")
            If CreditLimit <> "0" Then
                Dim NewBalance As Integer
                NewBalance = Val(CurrBalance) + Val(txtAmount.Text)
                NewBalance = Format(NewBalance, "0")
                If CreditLimit < NewBalance Then
                    MsgBox("This Customer is going in out of Credit Limit") : txtRate.Text = EnteredRate : Exit Sub
                End If
            End If
        End If

        ' An invoice number is generated only when txtItems is empty.
        If txtItems.Text = "" Then AutoCodeInvNo()
        ' dtpEXP is shown only while Save runs and hidden again right after, when the expiry label
        ' is hidden.
        If lblExpiry.Visible = False Then dtpEXP.Visible = True
        Save()
        If lblExpiry.Visible = False Then dtpEXP.Visible = False
        SaveFullSaleBatch()
        CountItem()

        'To add DiscAmoount and Payble Amount if Discount was applied
        TaxCalculation()

        ' The discount is worked out between the two TaxCalculation calls. The first call gives a
        ' current txtDiscOn, and the second takes the discount into the payable amount: 20000 at
        ' 2.5 percent gives 500.00.
        If txtDiscPercent.Text <> "" Then
            txtDiscAmount.Text = (Val(txtDiscOn.Text) * Val(txtDiscPercent.Text)) / 100
            txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
        Else
            txtDiscPercent.Text = "0" : txtDiscAmount.Text = "0"
        End If

        'Call Tax Calculation Function for adding Tax in PayableAmount
        TaxCalculation()

        ' NumToWord works from PayAmount, so it must be set from the final payable amount first.
        PayAmount = Val(txtPayableAmount.Text)
        NumToWord()

        Submit()
        If cboMode.Text = "CREDIT" Then
            SaveDues()
        Else    'If Transaction Mode is Cash and Dues Amount is Pending then Record Will Delete From Table
            DeleteDues()
        End If

        ' After submission the panel goes read-only and navigation comes back; Ok is disabled
        ' until the next Add or Modify.
        ClearControlsSave()
        ReadOnlyPanel1(True) : EnabledTruePanel1(False)
        cmdNew.Enabled = True : cmdUpdate.Enabled = True : cmdDelete.Enabled = True : CmdPrint.Enabled = True
        cmdFirst.Enabled = True : cmdPrev.Enabled = True : cmdNext.Enabled = True : cmdLast.Enabled = True
        flagGridClick = False : txtFormat()
        ' The customer's balance is refreshed only in submit mode.
        If flagSubmit = True Then CurrentBalance() 'To Update Balance
        cmdAdd.Visible = True : cmdModify.Visible = True : cmdCancel.Visible = True : cmdOk.Enabled = False : cmdAdd.Focus()
    End Sub

End Class
