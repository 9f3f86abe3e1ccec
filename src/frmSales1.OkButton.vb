' Validates one sales line entered on the form and, only when every check passes, saves it and
' refreshes the invoice totals. Each check shows a message on failure, usually focuses the
' offending control, and exits without saving. The checks cover mode, account, tax rate, product,
' batch, quantity, stock, loss and credit limit. After the checks come invoice numbering, Save,
' batch stock saving, item counting, tax and discount calculation and Submit, then dues are
' recorded or deleted depending on the mode. The routine relies on form-level state set elsewhere,
' such as flagSave, flagSubmit, CurrQty, SaveQty, NetPurRate, FlatRate and CurrBalance, and ends
' with Ok disabled and the navigation buttons enabled.
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Ok is disabled at the end of a successful pass, so this guard refuses a repeat run until
        ' the button is enabled again.
        If cmdOk.Enabled = False Then
            MsgBox("Invalid.")
            Exit Sub
        End If
        ' Mode must match one of the five listed strings exactly; any other text, including an
        ' empty box, stops the entry.
        If cboMode.Text <> "CASH" And cboMode.Text <> "CREDIT" And cboMode.Text <> "CARD" And cboMode.Text <> "D.O." And cboMode.Text <> "D.D." Then
            MsgBox("Please select Mode")
            Exit Sub
        End If
        ' For these two firm names, txtC2 becomes C1 × Qty × 10 (C1 2.5 and Qty 4 give 100) and is
        ' copied to txtC3. txtC4 gets the godown's first two letters in upper case only when the
        ' name is longer than two characters, so a two-letter name leaves txtC4 unchanged.
        If FirmName = "EXAMPLE APPAREL STORE" Or FirmName = "EXAMPLE CITY BAZAAR" Then
            txtC2.Text = Val(txtC1.Text) * Val(txtQty.Text) * 10
            txtC3.Text = Val(txtC2.Text)
            Var1 = cboGodown.Text
            If Var1.Length > 2 Then
                txtC4.Text = UCase(Mid(Var1, 1, 2))
            End If
        End If

        ' Outstanding is checked only for credit sales with a nonzero LockingDays on the submit
        ' path. The flag is tested after the call and reset when it blocks, so a refused attempt
        ' does not carry it into the next press.
        If cboMode.Text = "CREDIT" And LockingDays <> "0" And flagSubmit = True Then
            fillOutStanding()
        End If

        If OutstandingOverDue = True Then
            MsgBox("Outstanding over due")
            OutstandingOverDue = False
            Exit Sub
        End If

        If cboDetailsFrom.Text = "Invoice" And FillHSNCode = "True" And HSNCode = "" Then
            MsgBox("Please set HSN Code of this product from Product Master page.")
            Exit Sub
        End If

        ' For category User, the count query looks for any sale dated after the chosen date; when
        ' isidexist returns True for it, the back-dated bill is refused. Other categories skip
        ' this check.
        If flagSubmit = True And UserCategory = "User" Then
            If isidexist("select count(Dated) from tblSalesMaster where Dated >  #" + DtpDate.Text + "# ") = True Then
                MsgBox("Sorry! you cannot enter back date Bill.")
                Exit Sub
            End If
        End If

        If cboAccountName.Text = "" Then
            MsgBox("Please select Account")
            cboAccountName.Focus()
            Exit Sub
        End If
        ' Both the account name and txtAccountNo must be non-empty; in either case focus returns
        ' to the name combo.
        If txtAccountNo.Text = "" Then
            MsgBox("Please select Account properly")
            cboAccountName.Focus()
            Exit Sub
        End If

        ' For these two firms, a non-empty txtTransport overwrites txtRemarks with a GR No.
        ' prefix; an empty one leaves the remarks as they were.
        If FirmName = "EXAMPLE FREIGHT LINES" Or FirmName = "EXAMPLE CARGO CARRIERS" Then
            If txtTransport.Text <> "" Then
                txtRemarks.Text = "GR No." + txtTransport.Text
            End If
        End If

        ' Val reads the leading number, so "18%" passes as 18 while "17" fails. Only 0, 3, 5, 12,
        ' 18, 28 and 40 are accepted.
        If GST = "True" Then
            If Val(cboVat.Text) <> "0" And Val(cboVat.Text) <> "3" And Val(cboVat.Text) <> "5" And Val(cboVat.Text) <> "12" And Val(cboVat.Text) <> "18" And Val(cboVat.Text) <> "28" And Val(cboVat.Text) <> "40" Then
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
            ' The batch is found by product name and BatchNo1, with quotes doubled for the SQL
            ' literals, and the first BatchId is kept. When no batch matches and txtCurrentQty is
            ' nonzero, UpdateStockBatch runs before the entry is refused.
            mytable = getSQLResult("Select BatchId from tblStockMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' and BatchNo1='" & Replace(cboBatchNo1.Text, "'", "''") & "' ", False)
            If mytable.Rows.Count > 0 Then
                BatchId = mytable.Rows(0).Item(0)
            Else
                If Val(txtCurrentQty.Text) <> "0" Then
                    UpdateStockBatch()
                End If
                MsgBox("Please select Product Name/Batch")
                cboProductName.Focus()
                Exit Sub
            End If

            If txtMrp.Text = "" Then
                MsgBox("Please enter Mrp.")
                txtMrp.Focus()
                Exit Sub
            End If
        End If

        ' These resets come before the Rate and Qty checks, so a failure below still leaves the
        ' grid hidden and both flags cleared.
        gridBatch.Visible = False
        FlagVaccantInvNo = False
        AcceptLastRate = False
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
        ' Qty may not begin or end with a decimal point: ".5" and "5." are rejected, while "5.5"
        ' passes.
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
        ' Whatever CurrQty holds after the batch-wise stock routine becomes the displayed stock;
        ' without stock maintenance the displayed stock is forced to 0.
        If StockMaintenance = "True" Then
            CurrentQtyBatchWiseNew()
            txtCurrentQty.Text = CurrQty
        Else
            txtCurrentQty.Text = "0"
        End If
        ' For a new line, stock must cover Qty. When negative sales are barred, Qty is cut by the
        ' shortfall (Qty 10 against stock 7 gives qa 3, leaving 7), and Ok must be pressed again.
        If flagSave = True Then
            If Val(CurrQty) < Val(txtQty.Text) Then
                If NegativeSales = "False" Then
                    Dim qa As Decimal
                    qa = Val(txtQty.Text) - Val(txtCurrentQty.Text)
                    MsgBox("Negative Sales not allowed.")
                    txtQty.Text = CDec(Val(txtQty.Text)) - qa
                    txtQty.Focus()
                    Exit Sub
                End If
                If NegativeSalesAlert = "True" Then
                    Dim answer As DialogResult
                    ' No is the default button, so pressing Enter declines the negative sale.
                    answer = MessageBox.Show("Sale are going in Negative! Allowed?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If answer = DialogResult.No Then
                        txtRate.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        If flagSave = False Then
            ' When editing a saved line, the quantity already saved on it is added back before
            ' comparing: stock 2 plus saved 5 allows up to 7.
            UpdateQty = Val(CurrQty) + Val(SaveQty)
            If UpdateQty < Val(txtQty.Text) Then
                If NegativeSales = "False" Then
                    Dim qa As Decimal
                    qa = Val(txtQty.Text) - UpdateQty
                    MsgBox("Negative Sales not allowed.")
                    txtQty.Text = CDec(Val(txtQty.Text)) - qa
                    txtQty.Focus()
                    Exit Sub
                End If
                If NegativeSalesAlert = "True" Then
                    Dim answer As DialogResult
                    answer = MessageBox.Show("Sale are going in Negative! Allowed?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If answer = DialogResult.No Then
                        txtRate.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        loadSalesDate("Select Dated from tblSalesMaster where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")

        txtFormat()

        ' The rate routines back tax out of a tax-inclusive rate in txtRate. A refused line gets the
        ' entered rate back, so Ok pressed again backs the tax out once, not twice.
        Dim EnteredRate As String = txtRate.Text
        If GST = "True" Then
            ActualRateGST()
        Else
            ActualRateVAT()
        End If
        ' When loss is barred, a purchase rate above the flat sale rate refuses the line outright.
        ' When only alerted, the user is asked, with No as the default.
        If GoInLoss = "False" Then
            If Val(NetPurRate) > Val(FlatRate) Then
                MsgBox("Sale is go in loss! not Allowed.")
                txtRate.Text = EnteredRate
                Exit Sub
            End If
        End If
        If GoInLossAlert = "True" Then
            If Val(NetPurRate) > Val(FlatRate) Then
                Dim answer As DialogResult
                answer = MessageBox.Show("Sale Go in Loss! Do you want to save ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.No Then
                    txtRate.Focus()
                    txtRate.Text = EnteredRate
                    Exit Sub
                End If
            End If
        End If

        If cboMode.Text = "CREDIT" Then
            ' CreditLimit is rounded to whole units, and 0 means no limit. The total is an
            ' Integer, so balance 9500.4 plus amount 600 gives 10100, which a 10000 limit refuses,
            ' restoring the entered rate.
            CreditLimit = Format(CreditLimit, "0")
            If CreditLimit <> "0" Then
                Dim total As Integer
                total = Val(CurrBalance) + Val(txtAmount.Text)
                total = Format(total, "0")
                If CreditLimit < total Then
                    MsgBox("This Customer is going in out of Credit Limit")
                    txtRate.Text = EnteredRate
                    Exit Sub
                End If
            End If
        End If
        ' Numbering runs only for the first item and only when chkAlert is clear. A vacant number
        ' is tried first when VaccantInv is on, and AutoCodeInvNo is the fallback while
        ' FlagVaccantInvNo stays False, as it was reset above.
        If txtItems.Text = "" Then
            If chkAlert.Checked = False Then
                If VaccantInv = "True" Then
                    VaccantInvNo()
                    If FlagVaccantInvNo = False Then
                        AutoCodeInvNo()
                    End If
                Else
                    AutoCodeInvNo()
                End If
                MobileNoSave()
            End If
        End If
        ' The expiry picker and Panel4 are shown only around Save; both are hidden again
        ' afterwards, and Panel4 gets its full size back.
        If lblExpiry.Visible = False Then
            dtpEXP.Visible = True
            lblExpiry.ForeColor = Color.Black
        End If
        If Panel4.Visible = False Then
            Panel4.Size = New Point(10, 10)
            Panel4.Visible = True
        End If
        ' For Stone Chips, V1 = Qty × A5 × factor, where the factor is 4.5 when txtLrDate is
        ' empty; Qty 10 and A5 2 give 90.00. V2 = Qty × the salesman's C1 value, or 0 when that
        ' salesman has no row.
        If CompanyNature = "Stone Chips" Then
            Var1 = Format(CDec(txtQty.Text), "0.00")
            If txtLrDate.Text = "" Then
                Var3 = "4.5"
            Else
                Var3 = txtLrDate.Text
            End If
            V1 = Format(CDec(Val(Var1) * Val(txtA5.Text) * Val(Var3)), "0.00")

            mytable = getSQLResult("Select C1 from tblGeneralMaster where Name='" & Replace(cboSalesMan.Text, "'", "''") & "'", False)
            If mytable.Rows.Count > 0 Then
                Var2 = mytable.Rows(0).Item(0).ToString
            Else
                Var2 = "0"
            End If
            V2 = Format(CDec(Val(Var1) * Val(Var2)), "0.00")
        End If
        Save()
        If lblExpiry.Visible = False Then
            dtpEXP.Visible = False
        End If
        If StockMaintenance = "True" Then
            SaveFullSaleBatch()
        End If
        CountItem()

        ' Tax is calculated before and after the discount is recomputed, so the discount uses
        ' figures from the first pass and the second pass includes it. For example, a DiscOn of
        ' 2000 at 5 percent gives 100.00, and an empty percent sets both fields to 0.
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

        ' PayAmount is captured before NumToWord and Submit run.
        PayAmount = Val(txtPayableAmount.Text)
        NumToWord()
        Submit()

        ' Non-credit modes delete dues, so a bill switched away from credit does not keep old
        ' dues.
        If cboMode.Text = "CREDIT" Then
            SaveDues()
        Else
            DeleteDues()
        End If

        ' With fast track on, the entered values stay in the controls for the next line.
        If MDIForm2.chkFastTrack.Checked = False Then
            ClearControlsSave()
        End If
        FlagBatchRateAccept = False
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
        If Panel4.Visible = True Then
            Panel4.Visible = False
            Panel4.Size = New Point(885, 452)
        End If
        txtFormat()


        ' The customer balance is refreshed only on the submit path.
        If flagSubmit = True Then
            CurrentBalance()
        End If

        cmdAdd.Visible = True
        cmdModify.Visible = True
        cmdCancel.Visible = True
        cmdOk.Enabled = False
        chkAlert.Checked = False

        ' Textile Retail starts the next line at once; other natures just focus Add.
        If CompanyNature = "Textile Retail" Then
            cmdAdd_Click(Me, e)
        Else
            cmdAdd.Focus()
        End If
    End Sub

End Class
