' Fills the sales form's product list and loads product, stock batch, last-sale and account
' details from an OleDb database into form controls and shared form-level variables, and also
' handles invoice delete and print. Each loader runs a query built by its caller, reads only the
' first row, and either copies its columns out or blanks the same targets when no row comes back;
' errors are shown in a message box instead of being raised. The search routines chain these
' loaders: a lookup by product name sets ProductId, which feeds a Max(BatchId) query, whose result
' picks the stock row that supplies MRP and rate. Account loading sets BillingOn and
' GenricMarzine, which the batch loader later reads to choose and adjust the rate, so the account
' must be loaded before a batch.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.io
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the product list each time the combo gains focus, filtered by the current company
    ''' and composition boxes. FlagcomboProduct is False while the list is refilled, so the
    ''' SelectedIndexChanged handler skips any change raised during the fill, and it is set back to
    ''' True before the list drops down.
    ''' </summary>
    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        AcceptLastRate = False ' Wed 22/12/2010
        FlagcomboProduct = False
        ' Var1 gathers the extra WHERE clauses. Replace doubles single quotes so the text stays
        ' inside the SQL literal, for example a company text A'B becomes A''B.
        Var1 = "" ' Tue 26/06/12
        If cboCompany.Text = "" Then
            Var1 = "" ' Tue 26/06/12
        Else
            Var1 = " and Company='" & Replace(cboCompany.Text, "'", "''") & "' " ' Thu 19/08/10
        End If
        ' The composition filter is appended after the company filter, so both can apply at once,
        ' giving " and Company='X'  and Composition='Y' " when both boxes hold text.
        If cboComposition.Text <> "" Then Var1 = Var1 & " and Composition='" & Replace(cboComposition.Text, "'", "''") & "' " 'Mon 27/02/2012
        ' When SecurityAlert is "Yes", products with Status 'Hide' are also left out. Every branch
        ' excludes closed products and keeps only rows with DeleteMode 'N'.
        If SecurityAlert = "Yes" Then ' Fri 27/03/09
            ' Retail and tax invoices additionally require AllowInInv='Yes'; any other detail
            ' source lists every product that passes the status filters.
            If cboDetailsFrom.Text = "Retail Invoice" Or cboDetailsFrom.Text = "Tax Invoice" Then
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where AllowInInv='Yes' and  DeleteMode='N' and Status<>'Hide' and Status<>'Close' " & Var1 & "  order by ProductName ", "ProductName", "") ' Sun 27/02/2011
            Else
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'  and Status<>'Hide' and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "") ' Sun 27/02/2011
            End If
        Else
            If cboDetailsFrom.Text = "Retail Invoice" Or cboDetailsFrom.Text = "Tax Invoice" Then
                strQuery = "select ProductName from tblProductMaster where AllowInInv='Yes' and  DeleteMode='N'  and Status<>'Close'  " & Var1 & "   order by ProductName " ' Sun 27/02/2011
                FillCombo(cboProductName, conSoft, strQuery, "ProductName", "") ' Sun 27/02/2011
            Else
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'    and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
            End If
        End If

        FlagcomboProduct = True
        cboProductName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Puts MRP and SRateA from the first returned row into the MRP and rate boxes, and clears both
    ''' when the query returns nothing. The query must return both columns, otherwise the column
    ''' lookup throws and the error message is shown.
    ''' </summary>
    Private Sub loadindividualProduct(ByVal strsql As String)
        Try
            Dim dataset As New DataSet
            dataset.Clear()
            Dim dataadapter As New OleDbDataAdapter(strsql, conSoft)
            ' "tblStockMaster" is only the DataSet's local name for the result, so the query may
            ' read any table that returns the needed columns.
            dataadapter.Fill(dataset, "tblStockMaster") ' company Master table should be same or not
            If dataset.Tables("tblStockMaster").Rows.Count > 0 Then

                Dim datarow As DataRow = dataset.Tables("tblStockMaster").Rows(0)
                txtMrp.Text = datarow("MRP").ToString
                txtRate.Text = datarow("SRateA").ToString
                dataadapter.Dispose()
                dataset.Dispose()
            Else : txtMrp.Text = ""
                txtRate.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies one stock batch row into the batch, expiry, MRP and rate controls and the shared
    ''' batch variables. When no row is found it also clears discount, bonus and tax boxes. It reads
    ''' BillingOn and GenricMarzine, which come from the account loader, and NetRate, which comes
    ''' from loadNetRate.
    ''' </summary>
    Private Sub loadindividualBatch(ByVal strsql As String)
        Try
            Dim FD As Date

            Dim dataset As New DataSet
            dataset.Clear()
            Dim dataadapter As New OleDbDataAdapter(strsql, conSoft)
            dataadapter.Fill(dataset, "tblStockMaster") ' company Master table should be same or not
            If dataset.Tables("tblStockMaster").Rows.Count > 0 Then
                Dim datarow As DataRow = dataset.Tables("tblStockMaster").Rows(0)

                BatchId = datarow("BatchId").ToString
                cboBatchNo1.Text = datarow("BatchNo1").ToString
                dtpEXP.Text = datarow("Exp").ToString
                txtMrp.Text = datarow("MRP").ToString
                If CompanyNature = "Medicine Retail" Or CompanyNature = "Medicine Wholesale / Distributor" Then 'Mon 10/03/2014
                    If lblExpiry.Visible = True Then 'Fri 27/05/2011
                        ' FD is today with no time part. DateDiff by month counts calendar-month
                        ' boundaries crossed. Today 31 Jan with expiry 1 Mar gives 2, so the label
                        ' turns red, while expiry 1 Apr gives 3 and it stays black. An already
                        ' passed expiry gives a negative count, which is also red.
                        FD = Format(Today, "dd-MMM-yy") 'Tue 25/08/2009
                        Var1 = DateDiff(DateInterval.Month, FD, dtpEXP.Value)
                        If Val(Var1) <= 2 Then
                            lblExpiry.ForeColor = Color.Red
                        Else : lblExpiry.ForeColor = Color.Black
                        End If
                    End If
                End If
                ' BillingOn from the account chooses the sales-rate column; an empty or unknown
                ' value falls back to SRateA.
                If BillingOn = "Sales Rate A" Then
                    txtRate.Text = datarow("SRateA").ToString
                ElseIf BillingOn = "Sales Rate B" Then 'Mon 20/06/11
                    txtRate.Text = datarow("SRateB").ToString
                ElseIf BillingOn = "Sales Rate C" Then 'Mon 20/06/11
                    txtRate.Text = datarow("SRateC").ToString
                Else : txtRate.Text = datarow("SRateA").ToString
                End If
                Marzine = datarow("Marzine").ToString ' Sat 16/10/2010
                ' For STF VAT with a nonzero GenricMarzine, the rate is replaced by NetRate plus
                ' that percentage: NetRate 100 and GenricMarzine 10 give 100 + 100*10/100 = 110.
                ' Val turns empty or non-numeric text into 0.
                If Val(GenricMarzine) <> "0" And cboVat.Text = "STF" Then txtRate.Text = Val(NetRate) + Val(Val(NetRate) * Val(GenricMarzine) / 100) 'Tue 07/05/13 'Fri 28/01/12

                ' For Net Sales the CST, surcharge and excise boxes are zeroed; other sources
                ' leave whatever those boxes already hold.
                If cboDetailsFrom.Text = "Net Sales" Then ' Fri 24/08/12
                    txtCst.Text = "0.00" ' Mon 08/07/2013
                    txtSurcharge.Text = "0.00" ' Fri 12/06/2015
                    txtExice.Text = "0.00" ' Tue 22/07/2014
                Else

                End If ' Sat 21/04/12
                BatchInInv = datarow("BatchInInv").ToString ' Thu 24/04/14
                NetPurRate = datarow("NetRate").ToString ' Thu 02/06/16
                ' txtFormat runs only on the found-row path, after the rate and MRP boxes have
                ' been filled.
                txtFormat() 'Sun 23/01/2011
                dataadapter.Dispose()
                dataset.Dispose()
            Else : BatchId = ""
                cboBatchNo1.Text = ""
                dtpEXP.Text = ""
                txtMrp.Text = ""
                txtRate.Text = ""
                PurRate = ""
                Marzine = "" ' Sat 16/10/2010
                txtDisc.Text = ""
                txtBonus1.Text = ""
                txtBonus2.Text = ""
                txtCst.Text = ""
                txtSurcharge.Text = ""
                txtExice.Text = ""

                BatchInInv = "" ' Thu 24/04/14
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sets NetRate from the first row, or to empty when there is none. loadindividualBatch's STF
    ''' rate adjustment reads NetRate, so it must run first for that adjustment to reflect the
    ''' current batch.
    ''' </summary>
    Private Sub loadNetRate(ByVal strsql As String)
        Try
            Dim dataset As New DataSet
            dataset.Clear()
            Dim dataadapter As New OleDbDataAdapter(strsql, conSoft)
            dataadapter.Fill(dataset, "tblStockMaster") ' company Master table should be same or not
            If dataset.Tables("tblStockMaster").Rows.Count > 0 Then

                Dim datarow As DataRow = dataset.Tables("tblStockMaster").Rows(0)

                NetRate = datarow("NetRate").ToString ' Sat 08/04/09

                dataadapter.Dispose()
                dataset.Dispose()
            Else
                NetRate = "" ' Sat 08/04/09
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the last-sale group from the first row only, so the caller's query has to order rows
    ''' so that the wanted sale comes first. The group is made visible only when a row is found.
    ''' With no row, the text boxes are cleared but the date and the group's visibility stay as they
    ''' were.
    ''' </summary>
    Private Sub loadindividualLastRate(ByVal strsql As String)
        Try
            Dim dataset As New DataSet
            dataset.Clear()
            Dim dataadapter As New OleDbDataAdapter(strsql, conSoft)
            dataadapter.Fill(dataset, "tblSalesDetails2") ' company Master table should be same or not
            If dataset.Tables("tblSalesDetails2").Rows.Count > 0 Then

                Dim datarow As DataRow = dataset.Tables("tblSalesDetails2").Rows(0)
                txtLSInvNo.Text = datarow("InvNo").ToString
                ' Dated is assigned straight to the picker, so a null date throws and the fields
                ' after it stay unset.
                DtpLSDate.Value = datarow("Dated") ' Mon 01/08/11
                ' Mrp and Rate pass through CDec and the "0.00" format, so 12.5 shows as 12.50. An
                ' empty value makes CDec throw.
                txtLSMrp.Text = Format(CDec(datarow("Mrp").ToString), "0.00")
                txtLSRate.Text = Format(CDec(datarow("Rate").ToString), "0.00")
                txtLSQty.Text = datarow("Qty").ToString
                txtLSFree.Text = datarow("Free").ToString
                txtLSRpl.Text = datarow("Rpl").ToString ' Wed 25/01/12
                txtLSBonus1.Text = datarow("Bonus1").ToString ' Wed 25/01/12
                txtLSBonus2.Text = datarow("Bonus2").ToString ' Wed 25/01/12
                GroupLastSale.Visible = True
            Else : txtLSInvNo.Text = ""
                txtLSMrp.Text = ""
                txtLSRate.Text = ""
                txtLSQty.Text = ""
                txtLSFree.Text = ""
                txtLSRpl.Text = ""
                txtLSBonus1.Text = ""
                txtLSBonus2.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the same last-sale fields as loadindividualLastRate but reads through conSoft1 instead
    ''' of conSoft. It uses the same first-row, visibility and clearing rules.
    ''' </summary>
    Private Sub loadPrevLastRate(ByVal strsql As String)
        Try
            Dim dataset As New DataSet
            dataset.Clear()
            Dim dataadapter As New OleDbDataAdapter(strsql, conSoft1)
            dataadapter.Fill(dataset, "tblLS") ' company Master table should be same or not
            If dataset.Tables("tblLS").Rows.Count > 0 Then

                Dim datarow As DataRow = dataset.Tables("tblLS").Rows(0)
                txtLSInvNo.Text = datarow("InvNo").ToString
                DtpLSDate.Value = datarow("Dated") ' Mon 01/08/11
                txtLSMrp.Text = Format(CDec(datarow("Mrp").ToString), "0.00")
                txtLSRate.Text = Format(CDec(datarow("Rate").ToString), "0.00")
                txtLSQty.Text = datarow("Qty").ToString
                txtLSFree.Text = datarow("Free").ToString
                txtLSRpl.Text = datarow("Rpl").ToString
                txtLSBonus1.Text = datarow("Bonus1").ToString
                txtLSBonus2.Text = datarow("Bonus2").ToString

                GroupLastSale.Visible = True
            Else : txtLSInvNo.Text = ""
                txtLSMrp.Text = ""
                txtLSRate.Text = ""
                txtLSQty.Text = ""
                txtLSFree.Text = ""
                txtLSRpl.Text = ""
                txtLSBonus1.Text = ""
                txtLSBonus2.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies a product-master row into the product name, VAT combo, packing box and shared product
    ''' variables. Every column read outside the GST block must be present in the query. The GST
    ''' columns are needed only when GST is "True".
    ''' </summary>
    Private Sub loadindividualProductId(ByVal strsql As String)
        Try
            Dim dataset As New DataSet
            dataset.Clear()
            Dim dataadapter As New OleDbDataAdapter(strsql, conSoft)
            dataadapter.Fill(dataset, "tblProductMaster") ' company Master table should be same or not
            If dataset.Tables("tblProductMaster").Rows.Count > 0 Then

                Dim datarow As DataRow = dataset.Tables("tblProductMaster").Rows(0)

                cboProductName.Text = datarow("ProductName").ToString.ToString
                ProductId = datarow("ProductId").ToString.ToString
                Groupp = datarow("Groupp").ToString.ToString ' Mon 20/06/11

                Company = datarow("Company").ToString.ToString ' Sat 16/10/2010
                Composition = datarow("Composition").ToString.ToString

                RackNo = datarow("RackNo").ToString.ToString 'Fri 13/05/11
                CbPack = datarow("CBPack").ToString.ToString ' Tue 18/01/11
                Unit = datarow("Unit").ToString.ToString ' Thu 27/01/11
                Packing = datarow("Packing").ToString.ToString ' Thu 27/01/11
                Highlight = datarow("Highlight").ToString.ToString
                MinMarzine = datarow("MinMarzine").ToString.ToString ' Fri 03/09/10

                ' cboVat first gets SalesVat and is then overwritten by the GST column when GST
                ' mode is on.
                cboVat.Text = datarow("SalesVat").ToString.ToString
                txtC5.Text = datarow("Packing").ToString.ToString
                If GST = "True" Then
                    cboVat.Text = datarow("GST").ToString.ToString ' Mon 02/10/17
                    Cess = datarow("Cess").ToString.ToString ' Thu 02/11/17
                    Cess2 = datarow("Cess2").ToString.ToString ' Wed 05/06/19

                    Category = datarow("Category").ToString.ToString ' Wed 22/11/17
                    HSNCode = datarow("HSNCode").ToString.ToString ' Fri 08/02/19
                    Commodity = datarow("Commodity").ToString.ToString ' Sun 01/12/19
                End If

                dataadapter.Dispose()
                dataset.Dispose()
            Else
                ProductId = "" 'Tue 03/07/07
                Groupp = "" ' Mon 20/06/11
                Company = ""
                Composition = ""
                RackNo = "" 'Fri 13/05/11
                CbPack = "" ' Tue 18/01/11
                Unit = ""  ' Thu 27/01/11
                Packing = ""  ' Thu 27/01/11
                Highlight = ""
                MinMarzine = "" ' Fri 03/09/10

                cboVat.Text = "" ' Fri 10/02/17
                If GST = "True" Then
                    cboVat.Text = "" ' Mon 02/10/17
                    Cess = "" ' Thu 02/11/17
                    Cess2 = "" ' Wed 05/06/19
                    Category = "" ' Wed 22/11/17
                    HSNCode = "" ' Fri 08/02/19
                    Commodity = "" ' Sun 01/12/19
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sets PurRate from PurchaseRate in the first row. When the query finds nothing, PurRate keeps
    ''' its previous value.
    ''' </summary>
    Private Sub loadindividualPurchaseRate(ByVal strsql As String) ' Tue 05/05/15
        Try

            Dim dataset As New DataSet
            dataset.Clear()
            Dim dataadapter As New OleDbDataAdapter(strsql, conSoft)
            dataadapter.Fill(dataset, "tblProductMaster") ' company Master table should be same or not
            If dataset.Tables("tblProductMaster").Rows.Count > 0 Then
                Dim datarow As DataRow = dataset.Tables("tblProductMaster").Rows(0)

                PurRate = datarow("PurchaseRate").ToString
                dataadapter.Dispose()
                dataset.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same product, newest batch and price chain as SearchProductFromProductMaster, using
    ''' select * and an OleDbCommand for the Max query. loadindividualProductId must run first
    ''' because it sets the ProductId used by the next query.
    ''' </summary>
    Private Sub SearchProductFromProductMaster2()
        Try
            strQuery = "select * from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' "
            loadindividualProductId(strQuery) ' Tue 19/02/19
            strQuery = "Select Max(BatchId) from tblStockMaster where ProductId= '" & Replace(ProductId, "'", "''") & "' "
            Dim ad As OleDbDataAdapter
            Dim dt As DataSet = New DataSet
            Dim cmd As OleDbCommand = New OleDbCommand(strQuery, conSoft)
            ad = New OleDbDataAdapter(cmd)
            ad.Fill(dt)
            Dim newstr As String
            ' ExecuteScalar returns the single Max value, which is DBNull when the product has no
            ' stock rows. That becomes "", so the final lookup finds nothing and clears MRP and
            ' rate. ExecuteScalar needs conSoft already open, unlike Fill, which opens a closed
            ' connection itself.
            newstr = IIf(IsDBNull(cmd.ExecuteScalar()), "", cmd.ExecuteScalar())
            BatchId = newstr
            strQuery = "select * from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' "
            loadindividualProduct(strQuery)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Looks the product up by the combo text using an explicit column list, then takes the highest
    ''' BatchId for that ProductId, then loads that batch's MRP and SRateA.
    ''' </summary>
    Private Sub SearchProductFromProductMaster()
        Try

            loadindividualProductId("select ProductName,Groupp,ProductId,Unit, Company,Composition,RackNo, CBPack, Highlight, MinMarzine,  SalesVat,Packing,GST,Cess,Cess2,Category,HSNCode,Commodity,C1,C2,C3,C4,C5,C6,C7,C8,C9,C10 from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' ") ' Sat 13/09/08 Thu 05/05/11 'Mon 02/10/17\Thu 02/11/17 'Mon 10/06/19

            mytable = getSQLResult("Select Max(BatchId) from tblStockMaster where ProductId= '" & Replace(ProductId, "'", "''") & "' ", False) ' Tue 24/02/09
            ' An aggregate without GROUP BY yields one row even when nothing matches, so Rows(0)
            ' exists. A DBNull maximum gives "" through ToString.
            BatchId = mytable.Rows(0).Item(0).ToString

            loadindividualProduct("select MRP,SRateA from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ") ' Sun 02/11/08
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the saved detail line identified by invoice number and Sl, then loads the purchase
    ''' rate for ProductId as it stands after loadindividualSave has run.
    ''' </summary>
    Private Sub SearchProductFromSales()

        loadindividualSave("select * from tblSalesDetails2 where (InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "'and Sl=" & Sl & ") ")
        strQuery1 = "select * from tblProductMaster where Productid='" & Replace(ProductId, "'", "''") & "' " ' Wed 18/01/12
        loadindividualPurchaseRate(strQuery1)
    End Sub
    ''' <summary>
    ''' Copies an account row into the form and the shared customer variables, and sets the due
    ''' date. BillingOn and GenricMarzine set here are later read by loadindividualBatch. In GST
    ''' mode, TinNo is overwritten with GSTIN.
    ''' </summary>
    Private Sub loadindividualAccountName(ByVal strsql As String)
        Try
            Dim dataset As New DataSet
            dataset.Clear()
            Dim dataadapter As New OleDbDataAdapter(strsql, conSoft)
            dataadapter.Fill(dataset, "tblAccountMaster") ' company Master table should be same or not
            If dataset.Tables("tblAccountMaster").Rows.Count > 0 Then
                Dim datarow As DataRow = dataset.Tables("tblAccountMaster").Rows(0)
                txtAccountNo.Text = datarow("AccountNo").ToString ' Fri 04/05/12
                DL = datarow("DLNo").ToString ' Wed 18/01/12
                Type = datarow("Type").ToString ' Sat 04/07/09
                cboAccountName.Text = datarow("AccountName").ToString
                txtAddress1.Text = datarow("Address1").ToString
                City = datarow("City").ToString ' Fri 09/12/11
                BillingOn = datarow("BillingOn").ToString ' Fri 09/04/10
                Station = datarow("Station").ToString
                cboSalesMan.Text = datarow("SalesMan").ToString ' Mon 15/06/09
                CreditAllow = datarow("CreditAllow").ToString
                CashDisc = datarow("CashDisc").ToString
                CreditDisc = datarow("CreditDisc").ToString
                ' Val makes an empty or non-numeric credit limit, locking days or bills count
                ' become 0.
                CreditLimit = Val(datarow("CreditLimit").ToString) ' Thu 12/07/12
                CreditDays = datarow("CreditDays").ToString
                LockingDays = Val(datarow("Lockingdays").ToString) ' Thu 17/04/14
                BillsForLocking = Val(datarow("BillsForLocking").ToString) ' Thu 27/10/16
                txtTransport.Text = datarow("Transport").ToString
                GenricMarzine = datarow("Marzine").ToString ' Tue 09/09/08 'Tue 27/09/2011
                LastRate = datarow("LastRate").ToString ' 17/10/2010
                TinNo = datarow("TinNo").ToString 'Fri 06/05/11
                txtA4.Text = datarow("Aadhaar").ToString ' Mon 23/07/18
                If GST = "True" Then
                    TinNo = datarow("GSTIN").ToString ' Wed 26/09/18
                    State = datarow("State").ToString ' Wed 05/12/18
                    StateCode = datarow("StateCode").ToString ' Fri 25/09/20
                    BillingType = datarow("BillingType").ToString ' Fri 25/09/20
                End If
                SMSMobileNo = datarow("ContactNo1").ToString
                txtA3.Text = datarow("ContactNo1").ToString ' Fri 02/10/15

                ' The due date is the invoice date plus CreditDays, or plus 30 days when
                ' CreditDays is zero, empty or non-numeric. For example, DtpDate 1 Mar with
                ' CreditDays 45 gives 15 Apr, and a blank value gives 31 Mar.
                If Val(CreditDays) <> "0" Then ' Fri 02/05/08
                    i = CreditDays
                    dtpDueDate.Value = DateAdd(DateInterval.Day, i, DtpDate.Value)
                Else : i = "30" ' Fri 02/05/08
                    dtpDueDate.Value = DateAdd(DateInterval.Day, i, DtpDate.Value)
                End If

                dataadapter.Dispose()
                dataset.Dispose()
            Else
                Type = "" ' Sat 04/07/09
                DL = "" ' Wed 18/01/12
                txtAccountNo.Text = "" ' Fri 04/17/09
                cboAccountName.Text = ""
                txtAddress1.Text = ""

                BillingOn = "" ' Fri 09/04/10
                CreditAllow = ""
                CashDisc = ""
                CreditDisc = ""
                txtTransport.Text = ""
                GenricMarzine = ""
                LastRate = "" ' 17/10/2010
                TinNo = "" ' Fri 06/05/11
                SMSMobileNo = "" ' Mon 25/08/14
                txtA4.Text = "" ' Mon 23/07/18
                txtA3.Text = "" ' Fri 02/10/15

                If GST = "True" Then
                    State = "" ' Wed 05/12/18
                    StateCode = "" ' Wed 05/12/18
                    BillingType = "" ' Fri 25/09/20
                End If

                dataadapter.Dispose()
                dataset.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Acts only while FlagcomboProduct is True, so it skips changes raised during the GotFocus
    ''' refill. It loads the product, then shows CurrQty as computed by CurrentQtyNew.
    ''' </summary>
    Private Sub cboProductName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.SelectedIndexChanged
        If FlagcomboProduct = True Then ' Fri 16/08/13
            loadindividualProductId("select * from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' ") ' Thu 07/11/19
            CurrentQtyNew()
            txtCurrentQty.Text = CurrQty 'Thu 22/07/2010
        End If

    End Sub
    ''' <summary>
    ''' Asks for confirmation only when DeleteAlert is "True". Dues and batch stock are reversed
    ''' before the invoice rows are removed. Detail rows are deleted before the master row, then the
    ''' form moves to the last invoice, reloads it, refreshes the grid and clears the entry
    ''' controls.
    ''' </summary>
    Private Sub Delete()
        Try
            If DeleteAlert = "True" Then ' Fri 24/08/12
                Dim DLT As DialogResult = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If DLT = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            DeleteDues() ' Wed 25/01/12
            UpdateDeletedBatchFullSale()

            getSQLResult("delete from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            getSQLResult("delete from tblSalesMaster2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
            ' The master reload uses txtInvNo as it stands after MoveLast.
            MoveLast()
            loadindividualSubmit("select * from tblSalesMaster2  where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ")
            fillgrid()
            ClearControlsSave()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prints only when Sales2Print is "True"; otherwise it shows the permission message. It uses
    ''' the 'Sales-2' page layout when a printing-master row exists for it, and 'Sales' otherwise.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        If Sales2Print = "True" Then ' Thu 04/04/19
            If isidexist("select count(Pages) from tblPrintingMaster where Pages='Sales-2' ") Then Pages = "Sales-2" Else Pages = "Sales" ' Mon 22/04/13
            DF = cboDetailsFrom.Text ' Tue 25/08/09
            LoadPrintingSetting() ' Sat 21/04/12
            ' With only one format, PrintNo1 is used directly. With more, the prompt lists them,
            ' for example "A, B, C". A blank entry or Cancel, which both return "", falls back to
            ' PrintNo1, and the choice is uppercased, so "b" becomes "B".
            If PrintNo2 = "" Then ' Sat 14/09/13
                PrintNo = PrintNo1
            Else ' Sat 14/09/13
                Var1 = PrintNo1 & ", " & PrintNo2
                If PrintNo3 <> "" Then Var1 = Var1 & ", " & PrintNo3 ' Sat 16/11/13
                var2 = InputBox("Please enter Print Format No " & Var1)
                If var2 = "" Then ' Sat 14/09/13
                    PrintNo = PrintNo1
                Else ' Sat 14/09/13
                    PrintNo = var2
                End If ' Sat 14/09/13
            End If ' Sat 14/09/13
            PrintNo = UCase(PrintNo) 'Thu 18/11/11
            ' These updates have no WHERE clause, so they change every tblCompany row. The header
            ' columns are written before each Print call.
            getSQLResult("Update tblCompany set FH1='" & Replace(cboDetailsFrom.Text, "'", "''") & "',FH3='Invoice No.'", False) ' Mon 20/02/12
            ' With DuplicateCopies on, Print runs twice, with FH2 set to Original Copy and then to
            ' Duplicate Copy. Otherwise FH2 is blanked and the invoice prints once.
            If DuplicateCopies = "True" Then ' Wed 27/02/13
                getSQLResult("Update tblCompany set FH2='Original Copy'", False)
                Print()
                getSQLResult("Update tblCompany set FH2='Duplicate Copy'", False)
                Print()
            Else ' Wed 27/02/13
                getSQLResult("Update tblCompany set FH2=''", False) ' Thu 18/11/10
                Print()
            End If ' Wed 27/02/13
        Else : MsgPermision()
        End If
    End Sub
End Class
