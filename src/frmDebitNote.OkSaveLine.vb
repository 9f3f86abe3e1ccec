' Handles the OK click that commits one debit note line. It checks the mode, GST rate, invoice
' number, product, stock rules, rate and quantity. It then refreshes the current quantity and
' rates, saves the line and its batch, and recomputes the discount, tax and payable amount.
' Finally it returns the form to browse state. Each check shows a message and exits before
' anything is saved.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If cmdOk.Enabled = False Then
            MsgBox("Invalid")
            Exit Sub
        ElseIf cboMode.Text <> "CASH" And cboMode.Text <> "CREDIT" Then
            MsgBox("Please select Mode")
            Exit Sub
        End If

        If GST = "True" Then
            ' Val reads leading digits, so a rate entered as "12%" becomes 12 and is accepted.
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

        ' The credit, batch and MRP checks run only when StockMaintenance is the string "True".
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

            ' The batch is matched on product name and BatchNo1 with quotes doubled. If several
            ' rows match, the first one's BatchId is used.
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

        ' These flags are cleared before the rate and quantity checks, so they stay cleared even
        ' if a later check exits.
        gridBatch.Visible = False
        FlagVaccantInvNo = False
        AcceptLastRate = False

        If txtRate.Text = "" Then
            MsgBox("Please enter Rate.")
            txtRate.Focus()
            Exit Sub
        End If

        If Val(txtQty.Text) = "0" Then
            MsgBox("Please enter Qty.")
            txtQty.Focus()
            Exit Sub
        End If

        ' ".5" passes the zero check above because Val gives 0.5, so a leading dot is rejected
        ' here.
        var2 = Mid(txtQty.Text, 1, 1)
        If var2 = "." Then
            MsgBox("Invalid Qty")
            txtQty.Focus()
            Exit Sub
        End If

        ' An empty quantity already exited at the zero check, so TextLength is at least 1 here.
        ' This rejects input such as "5.".
        var2 = Mid(txtQty.Text, txtQty.TextLength, 1)
        If var2 = "." Then
            MsgBox("Invalid Qty")
            txtQty.Focus()
            Exit Sub
        End If

        CurrentQtyBatchWiseNew()
        txtCurrentQty.Text = CurrQty
        loadSalesDate("Select Dated from tblDebitNoteMaster where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")

        txtFormat()

        If GST = "True" Then
            ActualRateGST()
        Else
            ActualRateVAT()
        End If

        ' An empty item count means this is the note's first line, so a new invoice number is
        ' generated before saving.
        If txtItems.Text = "" Then
            AutoCodeInvNo()
        End If

        ' The expiry picker is shown only while Save runs and is hidden again afterwards.
        If lblExpiry.Visible = False Then
            dtpEXP.Visible = True
        End If
        Save()
        If lblExpiry.Visible = False Then
            dtpEXP.Visible = False
        End If

        SaveFullSaleBatch()
        CountItem()
        TaxCalculation()

        ' For example, a DiscOn of 1000 at 5 percent gives a discount of 50.00.
        If txtDiscPercent.Text <> "" Then
            txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
            txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
        Else
            txtDiscPercent.Text = "0"
            txtDiscAmount.Text = "0"
        End If

        ' Tax is recomputed so the totals include the discount just set.
        TaxCalculation()
        PayAmount = Val(txtPayableAmount.Text)
        NumToWord()

        Submit()

        ' Disabling cmdOk at the end sends a repeated click to the "Invalid" branch.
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

        If flagSubmit = True Then
            CurrentBalance()
        End If

        cmdAdd.Visible = True
        cmdModify.Visible = True
        cmdCancel.Visible = True
        cmdOk.Enabled = False
        cmdAdd.Focus()
    End Sub
End Class
