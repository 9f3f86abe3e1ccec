' Loads a saved sales invoice from the database into the form, and fills the grids for invoice
' lines, earlier sales and purchases of a product, and open batches. The two loaders take a full
' SQL string from the caller. Each fills a DataSet through an OleDbDataAdapter on conSoft and
' copies only the first row returned into controls and form-level fields; when no row comes back
' they reset those instead. The grid fillers build their own queries from txtInvNo, txtSearch,
' txtAccountNo and the ProductId field, so those must hold the wanted values before a call, and
' each leaves its query and result in the shared strQuery and mytable fields. Every method catches
' its own errors and shows them in a message box instead of raising them.
Imports System
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Data.OleDb
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Copies one invoice detail line, chosen by the caller's strsql, into the line-entry controls
    ''' and line-level fields such as Sl, ProductId, BatchId and the cess values. Only Rows(0) is
    ''' read, so a query matching several lines loads whichever comes first in the result order.
    ''' When nothing matches, the entry area is passed to ClearControlsSave instead of being filled.
    ''' </summary>
    Private Sub loadindividualSave(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            Dim adp As OleDbDataAdapter
            Dim myROw As DataRow
            ds.Clear()
            adp = New OleDbDataAdapter(strsql, conSoft)
            adp.Fill(ds, "tblSalesDetails2")
            If ds.Tables("tblSalesDetails2").Rows.Count > 0 Then
                myROw = ds.Tables("tblSalesDetails2").Rows(0)
                ' CInt on a DBNull Sl throws, and the Catch then reports it. Fields assigned
                ' before the failing line keep their new values and the rest keep their old ones.
                Sl = CInt(myROw("Sl"))
                Groupp = myROw("Groupp").ToString
                Company = myROw("Company").ToString
                Composition = myROw("Composition").ToString
                Unit = myROw("Unit").ToString
                Packing = myROw("Packing").ToString
                City = myROw("City").ToString
                Station = myROw("Station").ToString
                cboSalesMan.Text = myROw("SalesMan").ToString
                txtCode.Text = myROw("ProductCode").ToString
                ProductId = myROw("ProductId").ToString
                cboProductName.Text = myROw("ProductName").ToString
                BatchId = myROw("BatchId").ToString
                cboBatchNo1.Text = myROw("BatchNo1").ToString
                cboBatchNo2.Text = myROw("BatchNo2").ToString
                dtpEXP.Text = myROw("Exp").ToString
                ' Money columns are turned to text, then to Decimal with CDec, then formatted with
                ' "0.00", so a stored 12.5 shows as "12.50". An empty or non-numeric value makes
                ' CDec throw, which ends the load at that column.
                txtMrp.Text = Format(CDec(myROw("Mrp").ToString), "0.00")
                txtRate.Text = Format(CDec(myROw("Rate").ToString), "0.00")
                txtQty.Text = myROw("Qty").ToString
                txtFree.Text = myROw("Free").ToString
                txtRpl.Text = myROw("Rpl").ToString
                RackNo = myROw("RackNo").ToString.ToString
                txtSize1.Text = myROw("Size1").ToString.ToString
                txtSize2.Text = myROw("Size2").ToString.ToString
                CbPack = myROw("CbPack").ToString.ToString
                txtCB.Text = myROw("CB").ToString.ToString
                Highlight = myROw("Highlight").ToString.ToString
                txtBonus1.Text = myROw("Bonus1").ToString
                txtBonus2.Text = myROw("Bonus2").ToString
                txtSchemeDisc.Text = Format(CDec(myROw("SchemeDisc").ToString), "0.00")
                txtAmount.Text = Format(CDec(myROw("Amount").ToString), "0.00")
                cboGodown.Text = myROw("Godown").ToString
                txtCst.Text = Format(CDec(myROw("Cst").ToString), "0.00")
                txtSurcharge.Text = Format(CDec(myROw("Surcharge").ToString), "0.00")
                txtExice.Text = Format(CDec(myROw("Exice").ToString), "0.00")
                ' cboVat, the quantity, bonus, size and C1 to C5 boxes get the raw column text
                ' with no numeric formatting, unlike the money columns above.
                cboVat.Text = myROw("Vat").ToString
                txtDisc.Text = Format(CDec(myROw("SplDisc").ToString), "0.00")
                txtBatchToPrint.Text = myROw("BatchToPrint").ToString
                txtC1.Text = myROw("C1").ToString
                txtC2.Text = myROw("C2").ToString
                txtC3.Text = myROw("C3").ToString
                txtC4.Text = myROw("C4").ToString
                txtC5.Text = myROw("C5").ToString
                txtDisc1.Text = myROw("Disc1").ToString
                txtDisc2.Text = myROw("Disc2").ToString
                txtDisc3.Text = myROw("Disc3").ToString
                Category = myROw("Category").ToString
                HSNCode = myROw("HSNCode").ToString
                Commodity = myROw("Commodity").ToString
                Cess = myROw("Cess").ToString
                CessOn = myROw("CessOn").ToString
                CessValue = myROw("CessOnValue").ToString
                Cess2 = myROw("Cess2").ToString
                Cess2On = myROw("Cess2On").ToString
                Cess2Value = myROw("Cess2Value").ToString
                adp.Dispose()
                ds.Dispose()
            Else
                ClearControlsSave()
                adp.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' Inside the Catch the VB Err object holds the caught exception, so Err.Description
            ' shows the same message as ex.Message.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the invoice header row chosen by strsql into the header, party, tax-total and payable
    ''' controls, along with fields such as Type, BillingOn, State and the cess totals. CreditLimit
    ''' and LockingDays go through CInt, so a null in either throws and stops the load partway, with
    ''' the error shown by the Catch.
    ''' </summary>
    Private Sub loadindividualSubmit(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            Dim adp As OleDbDataAdapter
            Dim myROw As DataRow
            ds.Clear()
            adp = New OleDbDataAdapter(strsql, conSoft)
            adp.Fill(ds, "tblSalesMaster2")
            If ds.Tables("tblSalesMaster2").Rows.Count > 0 Then
                myROw = ds.Tables("tblSalesMaster2").Rows(0)
                cboSeries.Text = myROw("Series").ToString
                txtInvNo.Text = myROw("InvNo").ToString
                txtInvNo2.Text = myROw("InvNo2").ToString
                Type = myROw("Type").ToString
                DL = myROw("DL").ToString
                cboMode.Text = myROw("InvMode").ToString
                DtpDate.Text = myROw("Dated").ToString
                txtPermitNo.Text = myROw("PermitNo").ToString
                dtpDueDate.Text = myROw("DueDate").ToString
                txtLrNo.Text = myROw("LrNo").ToString
                txtLrDate.Text = myROw("LrDate").ToString
                txtTransport.Text = myROw("Transport").ToString
                txtCases.Text = myROw("Cases").ToString
                BillingOn = myROw("BillingOn").ToString
                CreditAllow = myROw("CreditAllow").ToString
                CreditLimit = CInt(myROw("CreditLimit"))
                LockingDays = CInt(myROw("LockingDays"))
                Station = myROw("Station").ToString
                City = myROw("City").ToString
                ' The A1 to A5 extra-field boxes are filled here. The no-match branch below clears
                ' them too, so values from a previous invoice do not carry over.
                txtA1.Text = myROw("A1").ToString()
                txtA2.Text = myROw("A2").ToString()
                txtA3.Text = myROw("A3").ToString()
                txtA4.Text = myROw("A4").ToString()
                txtA5.Text = myROw("A5").ToString()
                txtAccountNo.Text = myROw("AccountNo").ToString
                cboAccountName.Text = myROw("AccountName").ToString
                txtAddress1.Text = myROw("Address").ToString
                txtItems.Text = myROw("Items").ToString
                txtRemarks.Text = myROw("Remarks").ToString
                txtTotal.Text = myROw("Total").ToString
                txtCstOn.Text = myROw("CstOnAmt").ToString
                txtCstAmount.Text = myROw("CstAmt").ToString
                txtSurOn.Text = myROw("SurchargeOnAmt").ToString
                txtSurAmount.Text = myROw("SurchargeAmt").ToString
                txtExiceOn.Text = myROw("ExiceOnAmt").ToString
                txtExiceAmount.Text = myROw("ExiceAmt").ToString
                txtVatOn.Text = myROw("VatOnAmt").ToString
                txtVatAmount.Text = myROw("VatAmt").ToString
                txtDiscPercent.Text = myROw("CustomerDisc").ToString
                txtDiscOn.Text = myROw("DiscOnAmt").ToString
                txtDiscAmount.Text = myROw("DiscAmt").ToString
                txtSplDiscOn.Text = myROw("SplDiscOnAmt").ToString
                txtSplDiscAmount.Text = myROw("SplDiscAmt").ToString
                cboLess.Text = myROw("LessAny").ToString
                txtLessAmount.Text = myROw("LessAmt").ToString
                cboAdd.Text = myROw("AddAny").ToString
                txtAddAmount.Text = myROw("AddAmt").ToString
                txtPayableAmount.Text = myROw("PayableAmount").ToString
                InvCategory = myROw("InvCategory").ToString
                InvType = myROw("InvType").ToString
                InvStatus = myROw("InvStatus").ToString
                DealerType = myROw("DealerType").ToString
                BillingType = myROw("DealerType").ToString
                State = myROw("State").ToString
                StateCode = myROw("StateCode").ToString
                CessOnAmt = myROw("CessOnAmt").ToString
                CessAmt = myROw("CessAmt").ToString
                Cess2OnAmt = myROw("Cess2OnAmt").ToString
                Cess2Amt = myROw("Cess2Amt").ToString
                adp.Dispose()
                ds.Dispose()
            Else
                ' With no header row, fields are reset, but txtInvNo, txtInvNo2, the two date
                ' pickers and txtPermitNo are left alone, so an invoice number typed for lookup
                ' stays in place. cboSalesMan and ProfitAmount are cleared here even though the
                ' found branch does not set them.
                Type = ""
                DL = ""
                cboSeries.Text = ""
                cboMode.Text = ""
                txtLrNo.Text = ""
                txtLrDate.Text = ""
                txtTransport.Text = ""
                txtCases.Text = ""
                Station = ""
                City = ""
                txtA1.Text = ""
                txtA2.Text = ""
                txtA3.Text = ""
                txtA4.Text = ""
                txtA5.Text = ""
                cboSalesMan.Text = ""
                txtAccountNo.Text = ""
                cboAccountName.Text = ""
                txtAddress1.Text = ""
                txtItems.Text = ""
                txtRemarks.Text = ""
                txtTotal.Text = ""
                txtCstOn.Text = ""
                txtCstAmount.Text = ""
                txtSurOn.Text = ""
                txtSurAmount.Text = ""
                txtExiceOn.Text = ""
                txtExiceAmount.Text = ""
                txtVatOn.Text = ""
                txtVatAmount.Text = ""
                txtDiscPercent.Text = ""
                txtDiscOn.Text = ""
                txtDiscAmount.Text = ""
                txtSplDiscOn.Text = ""
                txtSplDiscAmount.Text = ""
                cboLess.Text = ""
                txtLessAmount.Text = ""
                cboAdd.Text = ""
                txtAddAmount.Text = ""
                ProfitAmount = ""
                txtPayableAmount.Text = ""
                InvCategory = ""
                InvType = ""
                InvStatus = ""
                DealerType = ""
                BillingType = ""
                State = ""
                StateCode = ""
                ' The four cess totals are reset to "0.00" rather than to an empty string, unlike
                ' every other field in this branch.
                CessOnAmt = "0.00"
                CessAmt = "0.00"
                Cess2OnAmt = "0.00"
                Cess2Amt = "0.00"
                adp.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the lines of the invoice in txtInvNo in gridDetails, highest Sl first. Each apostrophe
    ''' in the number is doubled so the value stays inside its SQL quotes; for example, O'1 becomes
    ''' 'O''1'. The thirteen widths follow the thirteen selected columns in order, so Sl gets 35 and
    ''' ProductName gets 265.
    ''' </summary>
    Private Sub fillgrid()
        Dim ColWidth As Integer()
        Try
            strQuery = "select Sl, ProductName,MRP ,Rate ,Qty,Free,SplDisc as [Disc] ,Amount,VATMark as [GST],DiscMark,NetRate,NetAmount,Profit from tblSalesDetails2 where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "' order by sl desc"
            mytable = getSQLResult(strQuery, False)
            gridDetails.DataSource = mytable

            ColWidth = New Integer() {35, 265, 100, 100, 80, 60, 70, 110, 60, 70, 60, 80, 100}
            SetGridColWidth(mytable, gridDetails, ColWidth, "Arjun")
            gridDetails.ReadOnly = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows earlier sales of the current ProductId to the account in txtAccountNo, latest Dated
    ''' first, from tblSalesDetails2 through getSQLResult. SplDisc is aliased to Disc, so the eleven
    ''' columns line up with the eleven widths and with the other last-sales fillers.
    ''' </summary>
    Private Sub fillLastSalesF2()
        Dim ColWidth As Integer()
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblSalesDetails2 where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId = '" & Replace(ProductId, "'", "''") & "' order by Dated desc"
            mytable = getSQLResult(strQuery, False)
            gridLastSaleDetails.DataSource = mytable

            ColWidth = New Integer() {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, gridLastSaleDetails, ColWidth, "Arjun")
            ' The sales and purchase history grids are shown in turn, so showing this one hides
            ' the other and brings it to the front. Setting CancelButton to cmdExitPrint makes the
            ' Escape key click that button while the grid is up.
            gridLastSaleDetails.Visible = True
            gridLastPurDetails.Visible = False
            gridLastSaleDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            cmdExitPrint.Visible = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same grid layout and display steps as fillLastSalesF2, but the rows are read from tblLS
    ''' through getSQLResult1 instead of getSQLResult. That table has a Disc column of its own, so
    ''' no alias is needed.
    ''' </summary>
    Private Sub fillLastSalesF3()
        Dim ColWidth As Integer()
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId = '" & Replace(ProductId, "'", "''") & "'  order by Dated desc"
            mytable = getSQLResult1(strQuery, False)
            gridLastSaleDetails.DataSource = mytable

            ColWidth = New Integer() {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, gridLastSaleDetails, ColWidth, "Arjun")
            gridLastSaleDetails.Visible = True
            gridLastPurDetails.Visible = False
            gridLastSaleDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            cmdExitPrint.Visible = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same query text against tblSalesDetails2 as fillLastSalesF2, with the same grid and
    ''' button handling.
    ''' </summary>
    Private Sub fillLastSalesF4()
        Dim ColWidth As Integer()
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblSalesDetails2 where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId = '" & Replace(ProductId, "'", "''") & "' order by Dated desc"
            mytable = getSQLResult(strQuery, False)
            gridLastSaleDetails.DataSource = mytable

            ColWidth = New Integer() {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, gridLastSaleDetails, ColWidth, "Arjun")
            gridLastSaleDetails.Visible = True
            gridLastPurDetails.Visible = False
            gridLastSaleDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            cmdExitPrint.Visible = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads tblLS through getSQLResult1 like fillLastSalesF3, but has no AccountNo condition, so
    ''' it lists sales of the product to every account, latest date first.
    ''' </summary>
    Private Sub fillLastSalesF5()
        Dim ColWidth As Integer()
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where   ProductId = '" & Replace(ProductId, "'", "''") & "'  order by Dated desc"
            mytable = getSQLResult1(strQuery, False)
            gridLastSaleDetails.DataSource = mytable

            ColWidth = New Integer() {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, gridLastSaleDetails, ColWidth, "Arjun")
            gridLastSaleDetails.Visible = True
            gridLastPurDetails.Visible = False
            gridLastSaleDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            cmdExitPrint.Visible = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows earlier purchases of the current ProductId from tblPurchaseDetails, latest Dated
    ''' first. There are twelve columns, led by Prefix and PurNo, and twelve matching widths. It
    ''' shows the purchase grid and hides the sales grid, the reverse of the last-sales fillers.
    ''' </summary>
    Private Sub fillLastPurchaseF7()
        Dim ColWidth As Integer()
        Try
            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblPurchaseDetails where ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Dated  desc"
            mytable = getSQLResult(strQuery, False)
            gridLastPurDetails.DataSource = mytable

            ColWidth = New Integer() {100, 80, 80, 100, 70, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, gridLastPurDetails, ColWidth, "Arjun")
            gridLastSaleDetails.Visible = False
            gridLastPurDetails.Visible = True
            gridLastPurDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            cmdExitPrint.Visible = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as fillLastPurchaseF7, but reads tblLP through getSQLResult1 and orders by Id
    ''' descending instead of by Dated.
    ''' </summary>
    Private Sub fillLastPurchaseF9()
        Dim ColWidth As Integer()
        Try
            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLP where ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Id  desc"
            mytable = getSQLResult1(strQuery, False)
            gridLastPurDetails.DataSource = mytable

            ColWidth = New Integer() {100, 80, 80, 100, 70, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, gridLastPurDetails, ColWidth, "Arjun")
            gridLastSaleDetails.Visible = False
            gridLastPurDetails.Visible = True
            gridLastPurDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            cmdExitPrint.Visible = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the batches of the current ProductId whose FullSale flag is 'N' in gridBatch. The
    ''' batch-number column takes its header from lblBatchNo.Text, placed inside square brackets.
    ''' </summary>
    Private Sub fillgridBatch()
        Dim ColWidth As Integer()
        Dim sort As String
        Try
            ' Only the exact string "True" gives ascending order, for example "order by BatchId ".
            ' Any other value, including an empty one, appends "desc".
            If SalesBatchAscending = "True" Then
                sort = ""
            Else
                sort = "desc"
            End If
            strQuery = "select BatchNo1 as [" + lblBatchNo.Text + "],MRP ,SRateA as [SalesRate],PurchaseRate,NetRate  from tblStockMaster" & _
                       " where (FullSale='N' and ProductId='" & Replace(ProductId, "'", "''") & "') " & _
                       " order by BatchId " & sort

            mytable = getSQLResult(strQuery, False)
            gridBatch.DataSource = mytable
            ColWidth = New Integer() {200, 100, 100, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable, gridBatch, ColWidth, "Arjun")
            gridBatch.ReadOnly = True
            gridBatch.Visible = True
            ' BatchMark is "*" only when the product has more than one open batch. For example,
            ' two rows give "*", while one row or none gives an empty string.
            If mytable.Rows.Count > 1 Then
                BatchMark = "*"
            Else
                BatchMark = ""
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the lines of the invoice number typed in txtSearch, in ascending Sl order, with seven
    ''' summary columns. The result is always bound, so an unknown number empties gridDetails.
    ''' Widths and read-only mode are applied only when at least one row comes back.
    ''' </summary>
    Private Sub fillgridInvNo()
        Dim ColWidth As Integer()
        Try

            strQuery = "select SL,ProductName ,Mrp ,Rate ,Qty ,Amount,Profit from tblSalesDetails2 where InvNo = '" & Replace(txtSearch.Text, "'", "''") & "' order by Sl"

            mytable = getSQLResult(strQuery, False)
            gridDetails.DataSource = mytable
            If mytable.Rows.Count > 0 Then
                ColWidth = New Integer() {50, 200, 100, 80, 90, 100, 50}

                SetGridColWidth(mytable, gridDetails, ColWidth, "Arjun")
                gridDetails.ReadOnly = True
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' When ExitAlert is "True", the form closes only if the shared Answer field equals Yes after
    ''' MsgExitWindow returns. Any other ExitAlert value closes the form at once. In both cases
    ''' Close is followed by Dispose.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If

        Else

            Me.Close()
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Refills the account list each time the combo gets focus, with accounts in the 'Sundry
    ''' Debtors' group whose DeleteMode is 'N', sorted by name. When SecurityAlert is "Yes" the
    ''' Status condition is dropped, so hidden accounts appear as well; otherwise only Status 'Show'
    ''' accounts are listed.
    ''' </summary>
    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp='Sundry Debtors' and  DeleteMode='N' ) order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp='Sundry Debtors' and  DeleteMode='N' and Status='Show') order by AccountName", "AccountName", "")
        End If
        ' FlagcomboAccount is raised after the refill, and the list is dropped open so the user
        ' can pick an account straight away.
        FlagcomboAccount = True
        cboAccountName.DroppedDown = True
    End Sub

End Class
