' Loads product, stock-batch, last-sale and customer-account details from an OleDb database into
' this sales form's controls and shared form-level fields, and also deletes and prints the current
' invoice. Each loader takes a ready-made SQL string, fills a DataSet, copies the first returned
' row into controls or fields, and clears those targets when no row comes back. Errors are shown
' in a message box instead of being raised. The product searches chain the loaders: the product
' row sets ProductId, ProductId picks the highest BatchId in stock, and that batch supplies MRP
' and rate. BillingOn and GenricMarzine (set by the account loader) and NetRate (set by
' loadNetRate) are read by loadindividualBatch, so they must be loaded before a batch for its rate
' to reflect them.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills the product drop-down each time it gains focus, so the list follows the current
    ''' company, composition, group and invoice type. FlagcomboProduct stays False during the
    ''' refill, so SelectedIndexChanged events raised while the list is repopulated do not load
    ''' product details.
    ''' </summary>
    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        AcceptLastRate = False
        FlagcomboProduct = False
        ' Var1 collects an optional filter suffix for the SQL. Quotes are doubled so the text
        ' stays inside its literal. For example, company ABC and composition Gold give " and
        ' Company='ABC'  and Composition='Gold' ".
        Var1 = ""
        If cboCompany.Text = "" Then
            Var1 = ""
        Else
            Var1 = " and Company='" & Replace(cboCompany.Text, "'", "''") & "' "
        End If
        If cboComposition.Text <> "" Then Var1 = Var1 & " and Composition='" & Replace(cboComposition.Text, "'", "''") & "' "

        ' When SecurityAlert is "Yes", products with Status 'Hide' are left out as well as
        ' 'Close'. Otherwise only closed and deleted products are excluded.
        If SecurityAlert = "Yes" Then
            ' Retail and tax invoices list every product marked AllowInInv='Yes', whatever its
            ' group. Every other detail type restricts the list to the group chosen in cboGroupp.
            If cboDetailsFrom.Text = "Retail Invoice" Or cboDetailsFrom.Text = "Tax Invoice" Then
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where AllowInInv='Yes' and  DeleteMode='N' and Status<>'Hide' and Status<>'Close' " & Var1 & "  order by ProductName ", "ProductName", "")
            Else
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where Groupp='" & Replace(cboGroupp.Text, "'", "''") & "' and DeleteMode='N'  and Status<>'Hide' and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
            End If
        Else
            If cboDetailsFrom.Text = "Retail Invoice" Or cboDetailsFrom.Text = "Tax Invoice" Then
                strQuery = "select ProductName from tblProductMaster where AllowInInv='Yes' and  DeleteMode='N'  and Status<>'Close'  " & Var1 & "   order by ProductName "
                FillCombo(cboProductName, conSoft, strQuery, "ProductName", "")
            Else
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where  Groupp='" & Replace(cboGroupp.Text, "'", "''") & "' and DeleteMode='N' and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
            End If
        End If
        ' Set back to True only after the list is filled, so a selection the user makes from now
        ' on triggers the detail load.
        FlagcomboProduct = True
        cboProductName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Shows MRP and sales rate A from the first row of strsql, so the query must return MRP and
    ''' SRateA columns. When no row is found, both boxes are cleared.
    ''' </summary>
    Private Sub loadindividualProduct(ByVal strsql As String)
        Dim objDataSet As New DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim dtrow As DataRow
        Try
            objDataSet.Clear()
            objDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            objDataAdapter.Fill(objDataSet, "tblStockMaster")
            If objDataSet.Tables("tblStockMaster").Rows.Count > 0 Then
                dtrow = objDataSet.Tables("tblStockMaster").Rows(0)
                txtMrp.Text = dtrow("MRP").ToString()
                txtRate.Text = dtrow("SRateA").ToString()
                objDataAdapter.Dispose()
                objDataSet.Dispose()
            Else
                txtMrp.Text = ""
                txtRate.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Loads one stock batch into the line entry: batch id and number, expiry, MRP, the rate for
    ''' the account's price level, margin, BatchInInv and the purchase net rate. The query must
    ''' return all of these columns.
    ''' </summary>
    Private Sub loadindividualBatch(ByVal strsql As String)
        Dim objDataSet As New DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim dtrow As DataRow
        Dim VarDate As Date
        Try
            objDataSet.Clear()
            objDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            objDataAdapter.Fill(objDataSet, "tblStockMaster")
            If objDataSet.Tables("tblStockMaster").Rows.Count > 0 Then
                dtrow = objDataSet.Tables("tblStockMaster").Rows(0)
                BatchId = dtrow("BatchId").ToString()
                cboBatchNo1.Text = dtrow("BatchNo1").ToString()
                dtpEXP.Text = dtrow("Exp").ToString()
                txtMrp.Text = dtrow("MRP").ToString()
                If CompanyNature = "Medicine Retail" Or CompanyNature = "Medicine Wholesale / Distributor" Then
                    If lblExpiry.Visible = True Then
                        ' Applies only to medicine businesses with the expiry label shown.
                        ' DateDiff counts whole calendar-month boundaries from today to expiry, so
                        ' an expiry two months ahead gives 2 and turns the label red.
                        ' Already-expired batches give negative values and are also red.
                        VarDate = Format(Today, "dd-MMM-yy")
                        Var1 = DateDiff(DateInterval.Month, VarDate, dtpEXP.Value)
                        If Val(Var1) <= 2 Then
                            lblExpiry.ForeColor = Color.Red
                        Else
                            lblExpiry.ForeColor = Color.Black
                        End If
                    End If
                End If
                ' BillingOn comes from loadindividualAccountName. When it is blank or not one of
                ' the three levels, rate A is used.
                If BillingOn = "Sales Rate A" Then
                    txtRate.Text = dtrow("SRateA").ToString()
                ElseIf BillingOn = "Sales Rate B" Then
                    txtRate.Text = dtrow("SRateB").ToString()
                ElseIf BillingOn = "Sales Rate C" Then
                    txtRate.Text = dtrow("SRateC").ToString()
                Else
                    txtRate.Text = dtrow("SRateA").ToString()
                End If
                Marzine = dtrow("Marzine").ToString()
                ' When the account has a generic margin and the tax type is "STF", the rate is
                ' rebuilt from NetRate plus that percentage. For example, NetRate 100 with margin
                ' 15 gives 100 + 100 * 15 / 100 = 115.
                If Val(GenricMarzine) <> "0" And cboVat.Text = "STF" Then
                    txtRate.Text = Val(NetRate) + Val(NetRate) * Val(GenricMarzine) / 100
                End If
                ' Net Sales lines carry no CST, surcharge or excise, so these are forced to zero
                ' whatever the batch holds.
                If cboDetailsFrom.Text = "Net Sales" Then
                    txtCst.Text = "0.00"
                    txtSurcharge.Text = "0.00"
                    txtExice.Text = "0.00"
                End If
                BatchInInv = dtrow("BatchInInv").ToString()
                NetPurRate = dtrow("NetRate").ToString()
                txtFormat()
                objDataAdapter.Dispose()
                objDataSet.Dispose()
            Else
                BatchId = ""
                cboBatchNo1.Text = ""
                dtpEXP.Text = ""
                txtMrp.Text = ""
                txtRate.Text = ""
                PurRate = ""
                Marzine = ""
                txtDisc.Text = ""
                txtBonus1.Text = ""
                txtBonus2.Text = ""
                txtCst.Text = ""
                txtSurcharge.Text = ""
                txtExice.Text = ""
                BatchInInv = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Reads only NetRate from the first row into the shared NetRate field, or sets it to "" when
    ''' nothing matches. loadindividualBatch uses it for the margin-based rate.
    ''' </summary>
    Private Sub loadNetRate(ByVal strsql As String)
        Dim objDataSet As New DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim dtrow As DataRow
        Try
            objDataSet.Clear()
            objDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            objDataAdapter.Fill(objDataSet, "tblStockMaster")
            If objDataSet.Tables("tblStockMaster").Rows.Count > 0 Then
                dtrow = objDataSet.Tables("tblStockMaster").Rows(0)
                NetRate = dtrow("NetRate").ToString()
                objDataAdapter.Dispose()
                objDataSet.Dispose()
            Else
                NetRate = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the last-sale panel from tblSalesDetails2 on conSoft. Only the first returned row is
    ''' shown, so the query's ordering decides which sale counts as last. MRP and rate are formatted
    ''' to two decimals. CDec of an empty value throws and ends in the Catch.
    ''' </summary>
    Private Sub loadindividualLastRate(ByVal strsql As String)
        Dim objDataSet As New DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim dtrow As DataRow
        Try
            objDataSet.Clear()
            objDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            objDataAdapter.Fill(objDataSet, "tblSalesDetails2")
            If objDataSet.Tables("tblSalesDetails2").Rows.Count > 0 Then
                dtrow = objDataSet.Tables("tblSalesDetails2").Rows(0)
                txtLSInvNo.Text = dtrow("InvNo").ToString()
                DtpLSDate.Value = dtrow("Dated")
                txtLSMrp.Text = Format(CDec(dtrow("Mrp").ToString()), "0.00")
                txtLSRate.Text = Format(CDec(dtrow("Rate").ToString()), "0.00")
                txtLSQty.Text = dtrow("Qty").ToString()
                txtLSFree.Text = dtrow("Free").ToString()
                txtLSRpl.Text = dtrow("Rpl").ToString()
                txtLSBonus1.Text = dtrow("Bonus1").ToString()
                txtLSBonus2.Text = dtrow("Bonus2").ToString()
                ' The panel is made visible only when a row exists. When no row is found, the
                ' boxes are cleared but the panel's visibility is left unchanged.
                GroupLastSale.Visible = True
            Else
                txtLSInvNo.Text = ""
                txtLSMrp.Text = ""
                txtLSRate.Text = ""
                txtLSQty.Text = ""
                txtLSFree.Text = ""
                txtLSRpl.Text = ""
                txtLSBonus1.Text = ""
                txtLSBonus2.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same panel fill as loadindividualLastRate, but it reads through conSoft1 into a table named
    ''' tblLS, so the last sale can come from the second connection.
    ''' </summary>
    Private Sub loadPrevLastRate(ByVal strsql As String)
        Dim objDataSet As New DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim dtrow As DataRow
        Try
            objDataSet.Clear()
            objDataAdapter = New OleDbDataAdapter(strsql, conSoft1)
            objDataAdapter.Fill(objDataSet, "tblLS")
            If objDataSet.Tables("tblLS").Rows.Count > 0 Then
                dtrow = objDataSet.Tables("tblLS").Rows(0)
                txtLSInvNo.Text = dtrow("InvNo").ToString()
                DtpLSDate.Value = dtrow("Dated")
                txtLSMrp.Text = Format(CDec(dtrow("Mrp").ToString()), "0.00")
                txtLSRate.Text = Format(CDec(dtrow("Rate").ToString()), "0.00")
                txtLSQty.Text = dtrow("Qty").ToString()
                txtLSFree.Text = dtrow("Free").ToString()
                txtLSRpl.Text = dtrow("Rpl").ToString()
                txtLSBonus1.Text = dtrow("Bonus1").ToString()
                txtLSBonus2.Text = dtrow("Bonus2").ToString()
                GroupLastSale.Visible = True
            Else
                txtLSInvNo.Text = ""
                txtLSMrp.Text = ""
                txtLSRate.Text = ""
                txtLSQty.Text = ""
                txtLSFree.Text = ""
                txtLSRpl.Text = ""
                txtLSBonus1.Text = ""
                txtLSBonus2.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Loads a product master row into the shared product fields and sets the combo text. CBPack
    ''' also goes to txtBonus1, and Packing goes to txtC5. Callers must select every column read
    ''' here, and the GST columns too when GST is "True".
    ''' </summary>
    Private Sub loadindividualProductId(ByVal strsql As String)
        Dim objDataSet As New DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim dtrow As DataRow
        Try
            objDataSet.Clear()
            objDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            objDataAdapter.Fill(objDataSet, "tblProductMaster")
            If objDataSet.Tables("tblProductMaster").Rows.Count > 0 Then
                dtrow = objDataSet.Tables("tblProductMaster").Rows(0)
                cboProductName.Text = dtrow("ProductName").ToString().ToString()
                ProductId = dtrow("ProductId").ToString().ToString()
                Groupp = dtrow("Groupp").ToString().ToString()
                Company = dtrow("Company").ToString().ToString()
                Composition = dtrow("Composition").ToString().ToString()
                RackNo = dtrow("RackNo").ToString().ToString()
                CbPack = dtrow("CBPack").ToString().ToString()
                txtBonus1.Text = dtrow("CBPack").ToString().ToString()
                Unit = dtrow("Unit").ToString().ToString()
                Packing = dtrow("Packing").ToString().ToString()
                Highlight = dtrow("Highlight").ToString().ToString()
                MinMarzine = dtrow("MinMarzine").ToString().ToString()
                cboVat.Text = dtrow("SalesVat").ToString().ToString()

                txtC5.Text = dtrow("Packing").ToString().ToString()

                If GST = "True" Then
                    ' With GST enabled, the tax combo shows the product's GST rate in place of
                    ' SalesVat.
                    cboVat.Text = dtrow("GST").ToString().ToString()
                    Cess = dtrow("Cess").ToString().ToString()
                    Cess2 = dtrow("Cess2").ToString().ToString()
                    Category = dtrow("Category").ToString().ToString()
                    HSNCode = dtrow("HSNCode").ToString().ToString()
                    Commodity = dtrow("Commodity").ToString().ToString()
                End If

                objDataAdapter.Dispose()
                objDataSet.Dispose()
            Else
                ProductId = ""
                Groupp = ""
                Company = ""
                Composition = ""
                RackNo = ""
                CbPack = ""
                Unit = ""
                Packing = ""
                Highlight = ""
                MinMarzine = ""
                cboVat.Text = ""
                txtBonus1.Text = ""
                If GST = "True" Then
                    cboVat.Text = ""
                    Cess = ""
                    Cess2 = ""
                    Category = ""
                    HSNCode = ""
                    Commodity = ""
                End If
            End If

        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sets PurRate from the first row's PurchaseRate. When nothing matches, PurRate keeps its
    ''' previous value.
    ''' </summary>
    Private Sub loadindividualPurchaseRate(ByVal strsql As String)
        Dim objDataSet As New DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim dtrow As DataRow
        Try
            objDataSet.Clear()
            objDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            objDataAdapter.Fill(objDataSet, "tblProductMaster")
            If objDataSet.Tables("tblProductMaster").Rows.Count > 0 Then
                dtrow = objDataSet.Tables("tblProductMaster").Rows(0)
                PurRate = dtrow("PurchaseRate").ToString()
                objDataAdapter.Dispose()
                objDataSet.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Resolves the typed product name to its master row, then takes the highest BatchId in stock
    ''' for that ProductId and shows that batch's MRP and rate A. A product with no stock yields a
    ''' null maximum. It becomes "", so the last query finds no row and clears MRP and rate.
    ''' </summary>
    Private Sub SearchProductFromProductMaster2()
        Try

            strQuery = "select * from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' "
            loadindividualProductId(strQuery)

            strQuery = "Select Max(BatchId) from tblStockMaster where ProductId= '" & ProductId & "' "
            Dim objDataSet As New DataSet
            Dim objCommand As New OleDbCommand(strQuery, conSoft)
            Dim objDataAdapter As New OleDbDataAdapter(objCommand)
            Dim Result As String
            objDataAdapter.Fill(objDataSet)

            Result = IIf(IsDBNull(objCommand.ExecuteScalar()) = True, "", objCommand.ExecuteScalar())

            BatchId = Result
            strQuery = "select * from tblStockMaster where BatchId='" & BatchId & "' "
            loadindividualProduct(strQuery)



        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same name → ProductId → highest batch → MRP/rate chain as SearchProductFromProductMaster2,
    ''' but it selects only named columns. That list must keep every column loadindividualProductId
    ''' reads.
    ''' </summary>
    Private Sub SearchProductFromProductMaster()
        Try
            loadindividualProductId("select ProductName,Groupp,ProductId,Unit, Company,Composition,RackNo, CBPack, Highlight, MinMarzine,  SalesVat,Packing," &
                                "GST,Cess,Cess2,Category,HSNCode,Commodity,C1,C2,C3,C4,C5,C6,C7,C8,C9,C10 from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' ")
            ' An aggregate over no rows still returns one row holding DBNull, so Rows(0) exists,
            ' and its ToString gives "" for a product with no stock.
            mytable = getSQLResult("Select Max(BatchId) from tblStockMaster where ProductId= '" & ProductId & "' ", False)
            BatchId = mytable.Rows(0).Item(0).ToString()
            loadindividualProduct("select MRP,SRateA from tblStockMaster where BatchId='" & BatchId & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reloads a saved invoice line by invoice number and line number Sl through
    ''' loadindividualSave. It then reads the purchase rate using whatever ProductId holds after
    ''' that call.
    ''' </summary>
    Private Sub SearchProductFromSales()
        loadindividualSave("select * from tblSalesDetails2 where (InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "'and Sl=" & Sl & ") ")
        strQuery1 = "select * from tblProductMaster where Productid='" & ProductId & "' "
        loadindividualPurchaseRate(strQuery1)
    End Sub

    ''' <summary>
    ''' Loads the customer account into the header boxes and into shared fields that are read later:
    ''' BillingOn and GenricMarzine for rates, and the credit fields for limits and the due date.
    ''' With GST on, TinNo is overwritten with the GSTIN.
    ''' </summary>
    Private Sub loadindividualAccountName(ByVal strsql As String)
        Dim objDataSet As New DataSet
        Dim objDataAdapter As OleDbDataAdapter
        Dim dtrow As DataRow
        Try
            objDataSet.Clear()
            objDataAdapter = New OleDbDataAdapter(strsql, conSoft)
            objDataAdapter.Fill(objDataSet, "tblAccountMaster")
            If objDataSet.Tables("tblAccountMaster").Rows.Count > 0 Then
                dtrow = objDataSet.Tables("tblAccountMaster").Rows(0)
                txtAccountNo.Text = dtrow("AccountNo").ToString()
                DL = dtrow("DLNo").ToString()
                Type = dtrow("Type").ToString()
                cboAccountName.Text = dtrow("AccountName").ToString()
                txtAddress1.Text = dtrow("Address1").ToString()
                City = dtrow("City").ToString()
                BillingOn = dtrow("BillingOn").ToString()
                Station = dtrow("Station").ToString()
                cboSalesMan.Text = dtrow("SalesMan").ToString()
                CreditAllow = dtrow("CreditAllow").ToString()
                CashDisc = dtrow("CashDisc").ToString()
                CreditDisc = dtrow("CreditDisc").ToString()
                CreditLimit = Val(dtrow("CreditLimit").ToString())
                CreditDays = dtrow("CreditDays").ToString()
                LockingDays = Val(dtrow("Lockingdays").ToString())
                BillsForLocking = Val(dtrow("BillsForLocking").ToString())
                txtTransport.Text = dtrow("Transport").ToString()
                GenricMarzine = dtrow("Marzine").ToString()
                LastRate = dtrow("LastRate").ToString()
                TinNo = dtrow("TinNo").ToString()
                txtA4.Text = dtrow("Aadhaar").ToString()
                If GST = "True" Then
                    TinNo = dtrow("GSTIN").ToString()
                    State = dtrow("State").ToString()
                    StateCode = dtrow("StateCode").ToString()
                    BillingType = dtrow("BillingType").ToString()
                End If
                SMSMobileNo = dtrow("ContactNo1").ToString()
                txtA3.Text = dtrow("ContactNo1").ToString()
                ' The due date is the invoice date plus CreditDays, or plus 30 days when
                ' CreditDays is blank or zero. For example, an invoice dated day 10 with 15 credit
                ' days falls due on day 25.
                If Val(CreditDays) <> "0" Then
                    i = CInt(CreditDays)
                    dtpDueDate.Value = DateAdd(DateInterval.Day, i, DtpDate.Value)
                Else
                    i = CInt("30")
                    dtpDueDate.Value = DateAdd(DateInterval.Day, i, DtpDate.Value)
                End If
                objDataAdapter.Dispose()
                objDataSet.Dispose()
            Else
                Type = ""
                DL = ""
                txtAccountNo.Text = ""
                cboAccountName.Text = ""
                txtAddress1.Text = ""
                BillingOn = ""
                CreditAllow = ""
                CashDisc = ""
                CreditDisc = ""
                txtTransport.Text = ""
                GenricMarzine = ""
                LastRate = ""
                TinNo = ""
                SMSMobileNo = ""
                txtA4.Text = ""
                txtA3.Text = ""
                If GST = "True" Then
                    State = ""
                    StateCode = ""
                    BillingType = ""
                End If
                objDataAdapter.Dispose()
                objDataSet.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Acts only after the GotFocus refill has finished. It loads the chosen product's master data,
    ''' then calls CurrentQtyNew and shows the resulting CurrQty.
    ''' </summary>
    Private Sub cboProductName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.SelectedIndexChanged
        If FlagcomboProduct = True Then
            loadindividualProductId("select * from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' ")
            CurrentQtyNew()
            txtCurrentQty.Text = CurrQty
        End If
    End Sub
    ''' <summary>
    ''' Deletes the whole current invoice after an optional Yes/No prompt when DeleteAlert is
    ''' "True". DeleteDues and UpdateDeletedBatchFullSale run while the invoice's detail and master
    ''' rows still exist. The reload after MoveLast uses whatever invoice number MoveLast leaves in
    ''' txtInvNo.
    ''' </summary>
    Private Sub Delete()
        Try

            If DeleteAlert = "True" Then 'True = Delete Alert
                Dim strResult As DialogResult = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If strResult = DialogResult.No Then Exit Sub
            End If
            DeleteDues()
            UpdateDeletedBatchFullSale()
            getSQLResult("delete from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            getSQLResult("delete from tblSalesMaster2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
            MoveLast()
            loadindividualSubmit("select * from tblSalesMaster2  where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ")
            fillgrid()
            ClearControlsSave()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        ' Printing is allowed only when Sales2Print is "True". The 'Sales-2' layout is used when
        ' tblPrintingMaster has a row for it; otherwise the 'Sales' layout is used.
        If Sales2Print = "True" Then
            If isidexist("select count(Pages) from tblPrintingMaster where Pages='Sales-2' ") = True Then Pages = "Sales-2" Else Pages = "Sales"
            DF = cboDetailsFrom.Text
            LoadPrintingSetting()
            ' With one format, PrintNo1 is used directly. With more, the user is asked to choose,
            ' a blank answer falls back to PrintNo1, and the entry is upper-cased, so "b" becomes
            ' "B". The typed value is not checked against the offered list.
            If PrintNo2 = "" Then
                PrintNo = PrintNo1
            Else
                Var1 = (PrintNo1 & ", " & PrintNo2)
                If PrintNo3 <> "" Then Var1 = Var1 & ", " & PrintNo3
                var2 = InputBox("Please enter Print Format No " & Var1)
                If var2 = "" Then PrintNo = PrintNo1 Else PrintNo = var2
            End If
            PrintNo = UCase(PrintNo)
            ' FH1, FH2 and FH3 in tblCompany are updated before each Print call. With duplicate
            ' copies enabled, the invoice prints twice, labelled "Original Copy" and then
            ' "Duplicate Copy".
            getSQLResult("Update tblCompany set FH1='" & Replace(cboDetailsFrom.Text, "'", "''") & "',FH3='Invoice No.'", False)
            If DuplicateCopies = "True" Then
                getSQLResult("Update tblCompany set FH2='Original Copy'", False)
                Print()
                getSQLResult("Update tblCompany set FH2='Duplicate Copy'", False)
                Print()
            Else
                getSQLResult("Update tblCompany set FH2=''", False)
                Print()
            End If


        Else
            MsgPermision()
        End If
    End Sub
End Class
