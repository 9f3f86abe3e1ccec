' Handles the Ok button of a sales entry form. It checks the line being entered against mode,
' account, GST rate, invoice, product, batch, rate, quantity, stock, loss and credit-limit rules,
' and stops at the first failure with a message. Once every check passes, it gives the bill an
' invoice number if this is its first item, saves the line and its batch, recomputes item count,
' tax and discount, submits the bill, and saves or deletes its dues depending on the mode. Values
' such as CurrQty, SaveQty, NetPurRate, FlatRate, CurrBalance, flagSave and flagSubmit are
' form-level state read here and set by the other routines this handler calls. At the end it puts
' the form back into browse state and disables Ok.
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Ok is disabled at the end of a successful run, so a call that comes while it is still
        ' disabled is refused before any check runs.
        If cmdOk.Enabled = False Then
            MsgBox("Invalid.")
            Exit Sub
        End If
        ' The comparison is exact and case-sensitive, so only these five mode texts pass.
        If (cboMode.Text <> "CASH" And cboMode.Text <> "CREDIT" And cboMode.Text <> "CARD" And cboMode.Text <> "D.O." And cboMode.Text <> "D.D.") Then
            MsgBox("Please select Mode")
            Exit Sub
        End If
        ' The back-date rule applies only to the "User" category while flagSubmit is set. It
        ' counts bills dated after the chosen date, and a positive answer blocks the entry.
        If flagSubmit = True And UserCategory = "User" Then
            Dim IdExist As Boolean = isidexist("select count(Dated) from tblSalesMaster3 where Dated >  #" & DtpDate.Text & "# ")
            If IdExist = True Then
                MsgBox("Sorry! you cannot enter back date Bill.")
                Exit Sub
            End If
        End If
        If cboAccountName.Text = "" Then
            MsgBox("Please select Account")
            cboAccountName.Focus()
            Exit Sub
        End If
        If GST = "True" Then
            ' Val turns the text into a number before it is compared with the allowed slabs, so
            ' "5.5" is rejected and "18%" is read as 18 and accepted.
            If (Val(cboVat.Text) <> "0" And Val(cboVat.Text) <> "3" And Val(cboVat.Text) <> "5" And Val(cboVat.Text) <> "12" And Val(cboVat.Text) <> "18" And Val(cboVat.Text) <> "28" And Val(cboVat.Text) <> "40") Then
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
        'Sales Allowed
        If StockMaintenance = "True" Then
            ' These credit and batch checks run only when stock maintenance is on.
            If CreditAllow = "No" And cboMode.Text = "CREDIT" Then
                MsgBox("Credit not allowed. ")
                Exit Sub
            End If
            If txtAccountNo.Text = "" And cboMode.Text = "CREDIT" Then
                MsgBox("This A/c is not registered. so Credit is not allowed. ")
                cboMode.Focus()
                Exit Sub
            End If
            ' When several rows match the product name and BatchNo1, the first row's BatchId is
            ' used.
            mytable = getSQLResult("Select BatchId from tblStockMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' and BatchNo1='" & Replace(cboBatchNo1.Text, "'", "''") & "' ", False)
            If mytable.Rows.Count > 0 Then
                BatchId = mytable.Rows(0).Item(0)
            Else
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
        ' A quantity that starts or ends with a dot, such as ".5" or "5.", is rejected. An empty
        ' quantity has already exited above, so TextLength is at least 1 here.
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
        If StockMaintenance = "True" Then
            ' CurrentQtyBatchWiseNew sets CurrQty, and the stock checks below compare against
            ' CurrQty.
            CurrentQtyBatchWiseNew()
            txtCurrentQty.Text = CurrQty
        Else
            txtCurrentQty.Text = "0"
        End If
        ' For a new line, the entered quantity is compared with stock on hand. When a saved line
        ' is changed, its saved quantity SaveQty is counted back as available. For example, stock
        ' 3, saved 5 and entered 7 give UpdateQty 8, so the line passes.
        If flagSave = True Then
            If Val(CurrQty) < Val(txtQty.Text) Then
                If NegativeSales = "False" Then
                    Dim Diff As Double = Val(txtQty.Text) - Val(txtCurrentQty.Text)
                    MsgBox("Negative Sales not allowed.")
                    ' The quantity is cut back to what is available. For example, entered 10 with
                    ' stock 4 gives Diff 6, so the quantity becomes 4.
                    txtQty.Text = Val(txtQty.Text) - Diff
                    txtQty.Focus()
                    Exit Sub
                End If
                If NegativeSalesAlert = "True" Then
                    Dim msgText As Object
                    ' No is the default button, so pressing Enter refuses the negative sale.
                    msgText = MessageBox.Show("Sale are going in Negative! Allowed?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If msgText = DialogResult.No Then
                        txtRate.Focus()
                        Exit Sub
                    End If
                End If
            End If
        ElseIf flagSave = False Then
            UpdateQty = Val(CurrQty) + Val(SaveQty)
            If UpdateQty < Val(txtQty.Text) Then
                If NegativeSales = "False" Then
                    Dim Diff As Double = Val(txtQty.Text) - UpdateQty
                    MsgBox("Negative Sales not allowed.")
                    txtQty.Text = Val(txtQty.Text) - Diff
                    txtQty.Focus()
                    Exit Sub
                End If
                If NegativeSalesAlert = "True" Then
                    Dim msgText As Object
                    msgText = MessageBox.Show("Sale are going in Negative! Allowed?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If msgText = DialogResult.No Then
                        txtRate.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        loadSalesDate("Select Dated from tblSalesMaster3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")
        txtFormat()
        ' The rate routines back tax out of a tax-inclusive rate in txtRate. A refused line gets the
        ' entered rate back, so Ok pressed again backs the tax out once, not twice.
        Dim EnteredRate As String = txtRate.Text
        If GST = "True" Then
            ' The GST or VAT routine is chosen by the GST setting. NetPurRate and FlatRate,
            ' compared below, are form-level values.
            ActualRateGST()
        Else
            ActualRateVAT()
        End If
        ' When both the block setting and the alert setting are on, the block wins and the alert
        ' is never shown.
        If GoInLoss = "False" Then
            If Val(NetPurRate) > Val(FlatRate) Then
                MsgBox("Sale is go in loss! not Allowed.")
                txtRate.Text = EnteredRate
                Exit Sub
            End If
        End If
        If GoInLossAlert = "True" Then
            If Val(NetPurRate) > Val(FlatRate) Then
                Dim msgText As Object
                msgText = MessageBox.Show("Sale Go in Loss! Do you want to save ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If msgText = DialogResult.No Then
                    txtRate.Focus()
                    txtRate.Text = EnteredRate
                    Exit Sub
                End If
            End If
        End If
        If cboMode.Text = "CREDIT" Then
            ' CreditLimit is rounded to a whole number, and a limit of 0 means no limit. For
            ' example, balance 4500 plus amount 700 gives 5200, which is refused against a limit
            ' of 5000.
            CreditLimit = Format(CreditLimit, "0")
            If CreditLimit <> "0" Then
                Dim CreditBalanced As Integer
                CreditBalanced = Val(CurrBalance) + Val(txtAmount.Text)
                CreditBalanced = Format(CreditBalanced, "0")
                If CreditLimit < CreditBalanced Then
                    MsgBox("This Customer is going in out of Credit Limit")
                    txtRate.Text = EnteredRate
                    Exit Sub
                End If
            End If
        End If
        ' An empty item count marks the bill's first line. Only then is an invoice number
        ' assigned: a vacant number is reused when that setting is on and one is found, otherwise
        ' the next automatic number is taken.
        If txtItems.Text = "" Then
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
        ' dtpEXP and Panel4 are shown only for the duration of Save. Both are hidden again
        ' afterwards, and Panel4 gets its full size back.
        If lblExpiry.Visible = False Then
            dtpEXP.Visible = True
        End If
        If Panel4.Visible = False Then
            Panel4.Size = New System.Drawing.Point(10, 10)
            Panel4.Visible = True
        End If
        Save()
        If lblExpiry.Visible = False Then
            dtpEXP.Visible = False
        End If

        If StockMaintenance = "True" Then
            SaveFullSaleBatch()
        End If
        CountItem()
        TaxCalculation()
        ' The discount is recomputed from txtDiscOn, so 2000 at 5 percent gives 100.00.
        ' TaxCalculation runs before this so the discount base is current, and again after so the
        ' payable amount includes the discount.
        If txtDiscPercent.Text <> "" Then
            txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
            txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
        Else
            txtDiscPercent.Text = "0"
            txtDiscAmount.Text = "0"
        End If
        TaxCalculation()
        ' PayAmount is set from the payable amount before NumToWord is called.
        PayAmount = Val(txtPayableAmount.Text)
        NumToWord()
        Submit()

        ' Modes other than CREDIT delete the dues, so a bill changed away from CREDIT leaves no
        ' dues behind.
        If cboMode.Text = "CREDIT" Then
            SaveDues()
        Else
            DeleteDues()
        End If

        ' With fast track checked, the entered values stay in the controls.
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
            Panel4.Size = New System.Drawing.Point(885, 452)
        End If
        txtFormat()
        ' The customer balance is refreshed only while flagSubmit is set, after the bill has been
        ' submitted.
        If flagSubmit = True Then
            CurrentBalance()
        End If
        cmdAdd.Visible = True
        cmdModify.Visible = True
        cmdCancel.Visible = True
        cmdOk.Enabled = False
        ' For Textile Retail the next line is started at once. For any other nature, focus goes to
        ' Add.
        If CompanyNature = "Textile Retail" Then
            cmdAdd_Click(Me, e)
        Else
            cmdAdd.Focus()
        End If
    End Sub

End Class 'Class frmSales3
