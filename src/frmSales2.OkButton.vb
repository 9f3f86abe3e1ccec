' Validates one sale line on the Ok button and, if it passes, saves the line, recalculates the
' bill totals and submits the bill. The checks run in a fixed order: payment mode, back dating,
' GST slab, invoice and product, then stock-related rules, rate and quantity, stock on hand, loss
' and credit limit. Any failed check shows a message and leaves the handler before anything is
' saved. After saving, the form returns to browse state with the navigation buttons enabled and Ok
' disabled until the next line.
Imports System.Data.OleDb

Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' A click that still reaches the handler while the button is disabled only gets a message.
        If cmdOk.Enabled = False Then
            MsgBox("Invalid")
            Exit Sub
        End If

        ' Mode must match one of these two strings exactly, so blank or lower-case text is
        ' refused.
        If cboMode.Text <> "CASH" And cboMode.Text <> "CREDIT" Then
            MsgBox("Please select Mode")
            Exit Sub
        End If

        ' Only "User" category, when submitting, is blocked from dating a bill earlier than any
        ' bill already in tblSalesMaster2.
        If flagSubmit = True And UserCategory = "User" Then
            If isidexist("select count(Dated) from tblSalesMaster2 where Dated >  #" & DtpDate.Text & "# ") Then
                MsgBox("Sorry! you cannot enter back date Bill.")
                Exit Sub
            End If
        End If
        If GST = "True" Then
            ' Accepted GST slabs are 0, 3, 5, 12, 18, 28 and 40; Val turns non-numeric text into
            ' 0, which passes as the zero slab.
            If Val(cboVat.Text) <> 0 And Val(cboVat.Text) <> 3 And Val(cboVat.Text) <> 5 And Val(cboVat.Text) <> 12 And Val(cboVat.Text) <> 18 And Val(cboVat.Text) <> 28 And Val(cboVat.Text) <> 40 Then
                MsgBox("Invalid GST %")
                cboVat.Focus()
                Exit Sub
            End If
        End If
        If txtInvNo.Text = "" Then
            MsgBox("Please enter proper Invoice.")
            cmdNew.Focus()
            Exit Sub
        End If

        If ProductId = "" Then
            MsgBox("Please select Product Name")
            cboProductName.Focus()
            Exit Sub
        End If

        ' With stock maintenance on, the batch must exist: BatchId is looked up by product name
        ' and batch number, with single quotes doubled inside the SQL.
        If StockMaintenance = "True" Then
            If CreditAllow = "No" And cboMode.Text = "CREDIT" Then
                MsgBox("Credit not allowed. ")
                Exit Sub
            End If
            If txtAccountNo.Text = "" And cboMode.Text = "CREDIT" Then
                MsgBox("This A/c is not registered. so Credit is not allowed. ")
                cboMode.Focus()
                Exit Sub
            End If
            mytable = getSQLResult("Select BatchId from tblStockMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' and BatchNo1='" & Replace(cboBatchNo1.Text, "'", "''") & "' ", False)
            If mytable.Rows.Count > 0 Then
                BatchId = mytable.Rows(0).Item(0)
            Else
                MsgBox("Please select Product Name")
                cboProductName.Focus()
                Exit Sub
            End If
            If txtMrp.Text = "" Then
                MsgBox("Please enter Mrp.")
                txtMrp.Focus()
                Exit Sub
            End If
        End If
        ' These flags are cleared even when a later check refuses the line.
        gridBatch.Visible = False
        FlagVaccantInvNo = False
        AcceptLastRate = False
        If txtRate.Text = "" Then
            MsgBox("Please enter Rate.")
            txtRate.Focus()
            Exit Sub
        End If
        If Val(txtQty.Text) = 0 Then
            MsgBox("Please enter Qty.")
            txtQty.Focus()
            Exit Sub
        Else
            ' A quantity such as ".5" or "5." is refused outright, not passed to Val as 0.5 or 5.
            var2 = Mid(txtQty.Text, 1, 1)
            If var2 = "." Then
                MsgBox("Invalid Qty")
                txtQty.Focus()
                Exit Sub
            End If
            var2 = Mid(txtQty.Text, txtQty.TextLength, 1)
            If var2 = "." Then
                MsgBox("Invalid Qty")
                txtQty.Focus()
                Exit Sub
            End If
        End If
        ' CurrQty is read straight after CurrentQtyBatchWiseNew and shown as the current quantity.
        CurrentQtyBatchWiseNew()
        txtCurrentQty.Text = CurrQty
        If flagSave = True Then
            If Val(CurrQty) < Val(txtQty.Text) Then
                If NegativeSales = "False" Then
                    Dim x As Double
                    x = Val(txtQty.Text) - Val(txtCurrentQty.Text)
                    MsgBox("Negative Sales not allowed.")
                    ' Lowers the quantity to the stock on hand: with 4 in stock and 10 entered, x
                    ' is 6 and the box becomes 4.
                    txtQty.Text = Val(txtQty.Text) - x
                    txtQty.Focus()
                    Exit Sub
                ElseIf NegativeSalesAlert = "True" Then
                    Dim result As DialogResult
                    result = MessageBox.Show("Sale are going in Negative! Allowed?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If result = DialogResult.No Then
                        txtRate.Focus()
                        Exit Sub
                    End If
                End If
            End If
        ElseIf flagSave = False Then
            ''*********************Update Mode***************

            UpdateQty = Val(CurrQty) + Val(SaveQty)
            ' In update mode, available stock includes SaveQty, the quantity already saved on this
            ' line; with CurrQty 2, SaveQty 5 and 6 entered, 7 is available and the line passes.
            If UpdateQty < Val(txtQty.Text) Then
                If NegativeSales = "False" Then
                    Dim x As Double
                    x = Val(txtQty.Text) - UpdateQty
                    MsgBox("Negative Sales not allowed.")
                    txtQty.Text = Val(txtQty.Text) - x
                    txtQty.Focus()
                    Exit Sub
                ElseIf NegativeSalesAlert = "True" Then
                    Dim result As DialogResult
                    result = MessageBox.Show("Sale are going in Negative! Allowed?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If result = DialogResult.No Then
                        txtRate.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        loadSalesDate("Select Dated from tblSalesMaster2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")
        txtFormat()
        ' The rate routines back tax out of a tax-inclusive rate in txtRate. A refused line gets the
        ' entered rate back, so Ok pressed again backs the tax out once, not twice.
        Dim EnteredRate As String = txtRate.Text
        If GST = "True" Then
            ActualRateGST()
        Else
            ActualRateVAT()
        End If
        ' Both loss checks compare NetPurRate with FlatRate after the rate routine. GoInLoss
        ' "False" blocks the line outright, while GoInLossAlert "True" asks the user and defaults
        ' to No.
        If GoInLoss = "False" Then
            If Val(NetPurRate) > Val(FlatRate) Then
                MsgBox("Sale is go in loss! not Allowed.")
                txtRate.Text = EnteredRate
                Exit Sub
            End If
        End If
        If GoInLossAlert = "True" Then
            If Val(NetPurRate) > Val(FlatRate) Then
                Dim result As DialogResult
                result = MessageBox.Show("Sale Go in Loss! Do you want to save ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.No Then
                    txtRate.Focus()
                    txtRate.Text = EnteredRate
                    Exit Sub
                End If
            End If

        End If

        If cboMode.Text = "CREDIT" Then
            ' A zero limit skips the check. Otherwise balance plus line amount, rounded by the
            ' Integer assignment, is compared: limit 5000, balance 4800 and amount 300 give 5100,
            ' so the line is refused.
            CreditLimit = Format(CreditLimit, "0")
            If CreditLimit <> 0 Then

                Dim x As Integer
                x = Val(CurrBalance) + Val(txtAmount.Text)
                x = Format(x, "0")
                If CreditLimit < x Then
                    MsgBox("This Customer is going in out of Credit Limit")
                    txtRate.Text = EnteredRate
                    Exit Sub
                End If
            End If
        End If
        ' An empty item count marks the first line of a bill, which is when an invoice number is
        ' generated.
        If txtItems.Text = "" Then
            AutoCodeInvNo()
        End If
        ' The expiry picker is shown only while Save runs and then hidden again.
        If lblExpiry.Visible = False Then
            dtpEXP.Visible = True
        End If
        Save()
        If lblExpiry.Visible = False Then
            dtpEXP.Visible = False
        End If
        SaveFullSaleBatch()
        CountItem()

        ' Discount is computed on txtDiscOn between two tax passes; 1000 at 5 percent gives 50.00.
        ' The second pass runs after the discount fields change.
        TaxCalculation()
        If txtDiscPercent.Text <> "" Then
            txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
            txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
        Else
            txtDiscPercent.Text = "0"
            txtDiscAmount.Text = "0"
        End If
        TaxCalculation()
        ' PayAmount is taken from the payable box before NumToWord and Submit run.
        PayAmount = Val(txtPayableAmount.Text)
        NumToWord()
        Submit()
        ' Credit bills go through SaveDues, while every other mode calls DeleteDues.
        If cboMode.Text = "CREDIT" Then
            SaveDues()
        Else
            DeleteDues()
        End If

        ' Returns the form to browse state, enabling navigation and the edit buttons.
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
        ' The balance is refreshed only on submit.
        If flagSubmit = True Then
            CurrentBalance()
        End If
        cmdAdd.Visible = True
        cmdModify.Visible = True
        cmdCancel.Visible = True
        ' Ok stays disabled until a new line is started, which the guard at the top depends on.
        cmdOk.Enabled = False
        cmdAdd.Focus()

    End Sub

End Class
