Imports System.Data.OleDb
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' OLE DB binds "?" by position, so values must come in the same order as the placeholders. A
    ''' Nothing value is sent as an empty string.
    ''' </summary>
    Private Function GetTableWithValues(ByVal query As String, ByVal ParamArray values() As String) As DataTable
        ' Every query in this form that runs on conSoft goes through here, so the values are
        ' always bound as parameters and never pasted into the SQL text. The ParamArray is passed
        ' on as one array.
        Return GetTableWithValuesOn(conSoft, query, values)
    End Function
    ''' <summary>
    ''' This is shared by the conSoft queries and by the previous-years queries on conSoft1. Fill
    ''' opens a closed connection and closes it again afterwards, and it leaves an already open
    ''' connection open. So no caller has to manage the connection state for reads.
    ''' </summary>
    Private Function GetTableWithValuesOn(ByVal con As OleDbConnection, ByVal query As String, ByVal ParamArray values() As String) As DataTable
        Using cmd As New OleDbCommand(query, con)
            For Each value As String In values
                ' The "?" name is ignored by OLE DB. Only the order of the Add calls matters.
                ' Every parameter is typed from a String, because that is what AddWithValue
                ' receives here.
                cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            Using da As New OleDbDataAdapter(cmd)
                Dim table As New DataTable
                ' The table is filled in one pass. Column names and aliases in the SELECT become
                ' the DataTable column names, and the grids use these as headers.
                da.Fill(table)
                ' Returning inside both Using blocks disposes the adapter and the command before
                ' the caller gets the table. The DataTable is disconnected, so it stays usable
                ' afterwards.
                Return table
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Opens conSoft only if it is closed, and closes it only in that case, so a caller's open
    ''' connection stays open.
    ''' </summary>
    Private Sub ExecuteWithValues(ByVal query As String, ByVal ParamArray values() As String)
        ' This records whether the method opened the connection itself. The Finally block needs
        ' that to avoid closing a connection that some caller opened.
        Dim opened As Boolean = False
        If conSoft.State <> ConnectionState.Open Then
            conSoft.Open()
            opened = True
        End If
        Try
            Using cmd As New OleDbCommand(query, conSoft)
                For Each value As String In values
                    cmd.Parameters.AddWithValue("?", If(value, ""))
                Next
                ' The affected-row count is discarded. An UPDATE whose WHERE matches nothing
                ' finishes without any error.
                cmd.ExecuteNonQuery()
            End Using
        Finally
            ' This runs on success and on failure alike. The exception still propagates, and every
            ' caller in this form catches it and shows the message.
            If opened Then conSoft.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the lines of the invoice in txtInvNo, highest Sl first.
    ''' </summary>
    Private Sub fillgrid()
        Try
            ' mytable is a form-level field that all the grid loaders overwrite. Whatever filled
            ' it last is what the next grid binding shows.
            mytable = GetTableWithValues("select Sl, ProductName,MRP ,Rate ,Qty,Free,SplDisc as [Disc] ,Amount,VATMark as [GST],DiscMark,NetRate,NetAmount,Profit from tblSalesDetails where InvNo = ? order by sl desc", txtInvNo.Text)
            gridDetails.DataSource = mytable
            ' There are thirteen widths, one for each selected column in SELECT order. Adding or
            ' removing a column here means adjusting this array to match.
            Dim setcolno() As Integer = {35, 265, 100, 100, 80, 60, 70, 110, 60, 70, 60, 80, 100}
            SetGridColWidth(mytable, gridDetails, setcolno, "Ralridex")
            ' This grid only displays data. Edits go through the line-entry fields, not through
            ' the grid.
            gridDetails.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Open batches (FullSale='N') of the current product; the medicine types also show Exp.
    ''' </summary>
    Private Sub fillgridBatch()
        Try
            Dim SOrder As String
            ' Only the exact string "True" gives ascending order. Any other value, including
            ' empty, appends "desc". An empty SOrder leaves the SQL default, which is ascending.
            If SalesBatchAscending = "True" Then
                SOrder = ""
            Else
                SOrder = "desc"
            End If
            If CompanyNature = "Medicine Retail" Or CompanyNature = "Medicine Wholesale / Distributor" Then
                ' The batch column is aliased with lblBatchNo's caption, so the grid header shows
                ' the same wording as the form's batch label. Only the medicine company types
                ' include the Exp column.
                strQuery = "select BatchNo1 as [" & lblBatchNo.Text & "],Exp,MRP ,SRateA as [SalesRate],PurchaseRate,NetRate  from tblStockMaster where (FullSale='N' and ProductId=?)  order by BatchId " & SOrder
            Else
                strQuery = "select BatchNo1 as [" & lblBatchNo.Text & "],MRP ,SRateA as [SalesRate],PurchaseRate,NetRate  from tblStockMaster where (FullSale='N' and ProductId=?)  order by BatchId " & SOrder
            End If
            ' ProductId is form-level state. It must already hold the current product, for example
            ' as set by loadindividualSave, before this runs.
            mytable = GetTableWithValues(strQuery, ProductId)
            gridBatch.DataSource = mytable

            ' The array is long enough for both layouts: six columns for medicine and five
            ' otherwise.
            Dim setcolno() As Integer = {200, 100, 100, 100, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable, gridBatch, setcolno, "Ralridex")
            gridBatch.ReadOnly = True
            gridBatch.Visible = True

            ' BatchMark becomes "*" only when two or more open batches exist. For example, 3 rows
            ' give "*", while 1 row or 0 rows give "".
            If mytable.Rows.Count > 1 Then
                BatchMark = "*"
            Else
                BatchMark = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' This binds whatever mytable currently holds. Every caller must assign mytable first, which
    ''' the F2, F3, F4 and F5 loaders do.
    ''' </summary>
    Private Sub ShowLastSales()
        Dim setcolno() As Integer = {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
        gridLastSaleDetails.DataSource = mytable
        SetGridColWidth(mytable, gridLastSaleDetails, setcolno, "Ralridex")
        gridLastSaleDetails.Visible = True
        gridLastPurDetails.Visible = False
        gridLastSaleDetails.BringToFront()
        ' Pressing Esc now triggers cmdExitPrint, which is made visible alongside the grid so the
        ' history view can be dismissed.
        Me.CancelButton = cmdExitPrint
        cmdExitPrint.Visible = True
    End Sub
    ''' <summary>
    ''' This is the purchase counterpart of ShowLastSales. It hides the sales grid, so only one
    ''' history grid is visible at a time.
    ''' </summary>
    Private Sub ShowLastPurchases()
        Dim setcolno() As Integer = {100, 80, 80, 100, 70, 70, 70, 50, 50, 60, 60, 60}
        gridLastPurDetails.DataSource = mytable
        SetGridColWidth(mytable, gridLastPurDetails, setcolno, "Ralridex")
        gridLastSaleDetails.Visible = False
        gridLastPurDetails.Visible = True
        gridLastPurDetails.BringToFront()
        Me.CancelButton = cmdExitPrint
        cmdExitPrint.Visible = True
    End Sub
    ''' <summary>
    ''' F2: earlier sales of the current product to the current account, newest first.
    ''' </summary>
    Private Sub fillLastSalesF2()
        Try
            ' AccountNo is bound first and ProductId second, matching the two placeholders in
            ' order.
            mytable = GetTableWithValues("select InvNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblSalesDetails where AccountNo=? and ProductId = ? order by Dated desc", txtAccountNo.Text, ProductId)
            ShowLastSales()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' F3: the same view from the previous years' sales (tblLS).
    ''' </summary>
    Private Sub fillLastSalesF3()
        Try
            ' tblLS is read through conSoft1, not conSoft. It already has a Disc column, so no
            ' alias is needed, unlike SplDisc in the current-year query.
            mytable = GetTableWithValuesOn(conSoft1, "select InvNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where AccountNo=? and ProductId = ?  order by Dated desc", txtAccountNo.Text, ProductId)
            ShowLastSales()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' F4: the same view as F2, as the sibling screens have it.
    ''' </summary>
    Private Sub fillLastSalesF4()
        Try
            ' This is the same query and display as F2, against the current year's
            ' tblSalesDetails.
            mytable = GetTableWithValues("select InvNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblSalesDetails where AccountNo=? and ProductId = ? order by Dated desc", txtAccountNo.Text, ProductId)
            ShowLastSales()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' F5: the previous years' sales of the current product to every account.
    ''' </summary>
    Private Sub fillLastSalesF5()
        Try
            ' There is no AccountNo condition here, so rows for every account appear, with only
            ' ProductId bound.
            mytable = GetTableWithValuesOn(conSoft1, "select InvNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where ProductId = ?  order by Dated desc", ProductId)
            ShowLastSales()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' F7: purchases of the current product from every supplier, newest first.
    ''' </summary>
    Private Sub fillLastPurchaseF7()
        Try
            ' Purchases are keyed by Prefix plus PurNo, so both are shown. The rows are sorted by
            ' purchase date, newest first.
            mytable = GetTableWithValues("select Prefix,PurNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblPurchaseDetails where ProductId = ? Order by Dated  desc", ProductId)
            ShowLastPurchases()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' F9: the previous years' purchases (tblLP), in the order they were entered.
    ''' </summary>
    Private Sub fillLastPurchaseF9()
        Try
            ' This uses conSoft1 like F3 and F5. The sort is on Id rather than Dated.
            mytable = GetTableWithValuesOn(conSoft1, "select Prefix,PurNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLP where ProductId = ? Order by Id  desc", ProductId)
            ShowLastPurchases()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        ' When SecurityAlert is "Yes", every debtor that is not Hide or Close is listed, including
        ' any other status. Otherwise only Status='Show' appears. The list is rebuilt on every
        ' focus.
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and Status<>'Hide' and Status<>'Close'  order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and Status='Show' order by AccountName", "AccountName", "")
        End If
        ' The flag is raised only after the list has been loaded.
        FlagcomboAccount = True
        cboAccountName.DroppedDown = True
    End Sub
    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        Dim Filter As String = ""
        ' The values are collected in the same order their placeholders are appended to Filter.
        ' The two must stay aligned.
        Dim values As New List(Of String)
        AcceptLastRate = False
        FlagcomboProduct = False
        ' The chosen company and composition narrow the list; an empty box adds no filter.
        If cboCompany.Text <> "" Then
            ' Company is added first and Composition second. That is also the order of the values
            ' list.
            Filter = " and Company=? "
            values.Add(cboCompany.Text)
        End If
        If cboComposition.Text <> "" Then
            Filter = Filter & " and Composition=? "
            values.Add(cboComposition.Text)
        End If
        If cboDetailsFrom.Text = "Retail Invoice" Or cboDetailsFrom.Text = "Tax Invoice" Or cboDetailsFrom.Text = "Invoice" Then
            ' These fixed conditions are prepended and contain no "?" placeholder. So they do not
            ' shift which value binds to which placeholder.
            Filter = " and AllowInInv='Yes' " & Filter
        End If
        If SecurityAlert = "Yes" Then
            Filter = " and Status<>'Hide' " & Filter
        End If
        Try
            ' Example: Company "X", empty Composition, a "Tax Invoice" and SecurityAlert "Yes".
            ' The resulting filter is " and Status<>'Hide'  and AllowInInv='Yes'  and Company=? "
            ' with the single value "X".
            cboProductName.DataSource = GetTableWithValues("select ProductName from tblProductMaster where DeleteMode='N' and Status<>'Close' " & Filter & " order by ProductName", values.ToArray())
            cboProductName.DisplayMember = "ProductName"
        Catch ex As Exception
        End Try
        FlagcomboProduct = True
        cboProductName.DroppedDown = True
        FlagBatchRateAccept = True
        ' The text is cleared after binding so the box starts empty rather than showing the first
        ' bound product.
        cboProductName.Text = ""
    End Sub

    ''' <summary>
    ''' Fills MRP and rate from the first row the caller's query returns. With no row, both boxes
    ''' are blanked.
    ''' </summary>
    Private Sub loadindividualProduct(ByVal strsql As String)
        Try
            Dim oleAdapter As OleDbDataAdapter
            Dim oleDs As New DataSet
            ' strsql is run exactly as the caller built it. Its result must contain the MRP and
            ' SRateA columns.
            oleAdapter = New OleDbDataAdapter(strsql, conSoft)
            oleAdapter.Fill(oleDs, "tblStockMaster")
            ' Only the first row is used, so the caller's ORDER BY decides which batch supplies
            ' the price.
            If oleDs.Tables("tblStockMaster").Rows.Count > 0 Then
                Dim row As DataRow = oleDs.Tables("tblStockMaster").Rows(0)
                txtMrp.Text = row("MRP").ToString()
                txtRate.Text = row("SRateA").ToString()
            Else
                txtMrp.Text = ""
                txtRate.Text = ""
            End If
            oleAdapter.Dispose()
            oleDs.Dispose()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the first row of the caller's query as the current batch: its id, number, expiry, MRP,
    ''' rate, discount and, for automobiles, C1 to C5.
    ''' </summary>
    Private Sub loadindividualBatch(ByVal strsql As String)
        Try
            Dim oleAdapter As OleDbDataAdapter
            Dim oleDs As New DataSet
            oleAdapter = New OleDbDataAdapter(strsql, conSoft)
            oleAdapter.Fill(oleDs, "tblStockMaster")
            If oleDs.Tables("tblStockMaster").Rows.Count > 0 Then
                Dim row As DataRow = oleDs.Tables("tblStockMaster").Rows(0)
                ' BatchId is kept as a string in form state. Later saves use it to tie the line to
                ' this stock row.
                BatchId = row("BatchId").ToString()
                cboBatchNo1.Text = row("BatchNo1").ToString()
                dtpEXP.Text = row("Exp").ToString()
                txtMrp.Text = row("MRP").ToString()
                If CompanyNature = "Medicine Retail" Or CompanyNature = "Medicine Wholesale / Distributor" Then
                    If lblExpiry.Visible = True Then
                        ' The month difference counts calendar month boundaries, not whole months.
                        ' A March date with a May expiry gives 2, which turns the label red. A
                        ' June expiry gives 3, which turns it black. An expiry already past gives
                        ' a negative value, which also turns it red.
                        Dim mDate As Date = CDate(Format(Today, "dd-MMM-yy"))
                        Var1 = DateDiff(DateInterval.Month, mDate, dtpEXP.Value)
                        If Val(Var1) <= 2 Then
                            lblExpiry.ForeColor = Color.Red
                        Else
                            lblExpiry.ForeColor = Color.Black
                        End If
                    End If
                End If
                ' The rate is taken from the batch only when fast track is off or
                ' FlagBatchRateAccept is set. cboProductName_GotFocus sets that flag. BillingOn
                ' picks the rate column, and any value other than B or C falls back to SRateA.
                If MDIForm2.chkFastTrack.Checked = False Or FlagBatchRateAccept = True Then
                    If BillingOn = "Sales Rate B" Then
                        txtRate.Text = row("SRateB").ToString()
                    ElseIf BillingOn = "Sales Rate C" Then
                        txtRate.Text = row("SRateC").ToString()
                    Else
                        txtRate.Text = row("SRateA").ToString()
                    End If
                End If
                Marzine = row("Marzine").ToString()
                If Not Val(GenricMarzine) = "0" And cboVat.Text = "STF" Then
                    ' This uses the form-level NetRate field, not the row's NetRate column, which
                    ' goes to NetPurRate below. For example, NetRate 100 with GenricMarzine 20
                    ' gives a rate of 120.
                    txtRate.Text = Val(NetRate) + Val(Val(NetRate) * Val(GenricMarzine) / 100)
                End If
                ' Net Sales lines carry no CST, surcharge or excise, so these fields are zeroed
                ' whatever the batch holds.
                If cboDetailsFrom.Text = "Net Sales" Then
                    txtCst.Text = "0.00"
                    txtSurcharge.Text = "0.00"
                    txtExice.Text = "0.00"
                End If
                BatchInInv = row("BatchInInv").ToString()
                NetPurRate = row("NetRate").ToString()
                ' The discount always comes from the form's CashDisc or CreditDisc by payment
                ' mode, never from the batch row.
                If cboMode.Text = "CASH" Then
                    txtDisc.Text = CashDisc
                Else
                    txtDisc.Text = CreditDisc
                End If
                ' For automobiles, C1 to C4 fill text boxes, but C5 goes into V7 rather than
                ' txtC5.
                If CompanyNature = "Automobiles Sales" Then
                    txtC1.Text = row("C1").ToString()
                    txtC2.Text = row("C2").ToString()
                    txtC3.Text = row("C3").ToString()
                    txtC4.Text = row("C4").ToString()
                    V7 = row("C5").ToString()
                    cboBatchNo2.Text = row("BatchNo2").ToString()
                End If
                ' Formatting is applied only when a batch row was found.
                txtFormat()
            Else
                ' With no batch row, the price, tax and bonus fields are blanked. The C fields,
                ' cboBatchNo2 and NetPurRate keep their previous values.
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
            oleAdapter.Dispose()
            oleDs.Dispose()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first row of the line query (tblSalesDetails) into the line-entry fields. An
    ''' empty result clears the line entry instead.
    ''' </summary>
    Private Sub loadindividualSave(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            Dim adp As OleDbDataAdapter
            Dim myROw As DataRow
            adp = New OleDbDataAdapter(strsql, conSoft)
            adp.Fill(ds, "tblSalesDetails")
            If ds.Tables("tblSalesDetails").Rows.Count > 0 Then
                myROw = ds.Tables("tblSalesDetails").Rows(0)
                ' Sl is converted with CInt. Sl and the Format(CDec(...)) conversions below all
                ' throw on a null column, because CDec of an empty string fails. The catch then
                ' shows the message, and the fields set before that point stay filled.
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
                ' Money fields are shown with two decimals, so 12.5 becomes "12.50".
                txtMrp.Text = Format(CDec(myROw("Mrp").ToString), "0.00")
                txtRate.Text = Format(CDec(myROw("Rate").ToString), "0.00")
                txtQty.Text = myROw("Qty").ToString
                txtFree.Text = myROw("Free").ToString
                txtRpl.Text = myROw("Rpl").ToString
                RackNo = myROw("RackNo").ToString
                txtSize1.Text = myROw("Size1").ToString
                txtSize2.Text = myROw("Size2").ToString
                CbPack = myROw("CbPack").ToString
                txtCB.Text = myROw("CB").ToString
                Highlight = myROw("Highlight").ToString
                txtBonus1.Text = myROw("Bonus1").ToString
                txtBonus2.Text = myROw("Bonus2").ToString
                txtSchemeDisc.Text = Format(CDec(myROw("SchemeDisc").ToString), "0.00")
                txtAmount.Text = Format(CDec(myROw("Amount").ToString), "0.00")
                cboGodown.Text = myROw("Godown").ToString
                txtCst.Text = Format(CDec(myROw("Cst").ToString), "0.00")
                txtSurcharge.Text = Format(CDec(myROw("Surcharge").ToString), "0.00")
                txtExice.Text = Format(CDec(myROw("Exice").ToString), "0.00")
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
            Else
                ' An empty result hands over to ClearControlsSave instead of leaving stale values
                ' in the line entry.
                ClearControlsSave()
            End If
            adp.Dispose()
            ds.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first row of the invoice-header query (tblSalesMaster) into the header fields,
    ''' the totals and the automobile/insurance panel that Submit writes. With no row, the header is
    ''' cleared.
    ''' </summary>
    Private Sub loadindividualSubmit(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            Dim adp As OleDbDataAdapter
            Dim myROw As DataRow
            adp = New OleDbDataAdapter(strsql, conSoft)
            adp.Fill(ds, "tblSalesMaster")
            If ds.Tables("tblSalesMaster").Rows.Count > 0 Then
                myROw = ds.Tables("tblSalesMaster").Rows(0)
                cboDetailsFrom.Text = myROw("DetailsFrom").ToString
                cboSeries.Text = myROw("Series").ToString
                txtInvNo.Text = myROw("InvNo").ToString
                txtInvNo2.Text = myROw("InvNo2").ToString
                Type = myROw("Type").ToString
                DL = myROw("DL").ToString
                TinNo = myROw("Tin").ToString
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
                ' Val turns empty or non-numeric text into 0. So a blank CreditLimit or
                ' LockingDays becomes 0.
                CreditLimit = Val(myROw("CreditLimit").ToString)
                LockingDays = Val(myROw("LockingDays").ToString)
                Station = myROw("Station").ToString
                City = myROw("City").ToString
                cboSalesMan.Text = myROw("SalesMan").ToString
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
                txtCurrentBalance.Text = myROw("CurrBal").ToString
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
                ' BillingType is read from the DealerType column, the same column that fills
                ' DealerType above.
                BillingType = myROw("DealerType").ToString
                State = myROw("State").ToString
                StateCode = myROw("StateCode").ToString
                CessOnAmt = myROw("CessOnAmt").ToString
                CessAmt = myROw("CessAmt").ToString
                Cess2OnAmt = myROw("Cess2OnAmt").ToString
                Cess2Amt = myROw("Cess2Amt").ToString
                cboBranch.Text = myROw("Branch").ToString
                txtTCS.Text = myROw("TCS").ToString
                txtRSA.Text = myROw("RSA").ToString
                txtRegistration.Text = myROw("Registration").ToString
                txtLoyalti.Text = myROw("Loyalti").ToString
                txtExchange.Text = myROw("Exchange").ToString
                txtShield.Text = myROw("Shield").ToString
                txtTaflon.Text = myROw("Taflon").ToString
                txtRemodling.Text = myROw("Remodling").ToString
                txtPaidAccessories.Text = myROw("PaidAccessories").ToString
                txtFreeAccessories.Text = myROw("FreeAccessories").ToString
                txtDONo.Text = myROw("DONo").ToString
                dtpDODate.Text = myROw("DODate").ToString
                DOStatus = myROw("DOStatus").ToString
                cboHypothecation.Text = myROw("Hypothecation").ToString
                txtFinanceAmount.Text = myROw("FinanceAmount").ToString
                txtDOAmount.Text = myROw("DOAmount").ToString
                txtDOPercentage.Text = myROw("DOPercentage").ToString
                txtDOCommission.Text = myROw("DOCommission").ToString
                txtDOPayoutValue.Text = myROw("DOPayout").ToString
                txtPolicyNo.Text = myROw("PolicyNo").ToString
                dtpPolicyDate.Text = myROw("PolicyDate").ToString
                dtpValidOn.Text = myROw("ValidOn").ToString
                cboInsurance.Text = myROw("Insurance").ToString
                txtPremium.Text = myROw("Premium").ToString
                txtOD.Text = myROw("OD").ToString
                txtInsuranceCommission.Text = myROw("InsuranceCommission").ToString
                V1 = myROw("V1").ToString
                V2 = myROw("V2").ToString
                V3 = myROw("V3").ToString
                V4 = myROw("V4").ToString
                V5 = myROw("V5").ToString
                V6 = myROw("V6").ToString
                V7 = myROw("V7").ToString
                V8 = myROw("V8").ToString
                V9 = myROw("V9").ToString
                V10 = myROw("V10").ToString
            Else
                ' Type, ProfitAmount, InvCategory and BillingType are reset here, next to
                ' ClearControlsSubmit.
                Type = ""
                ClearControlsSubmit()
                ProfitAmount = ""
                InvCategory = ""
                BillingType = ""
            End If
            adp.Dispose()
            ds.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the credit invoice's dues row (tblDuesMaster, DF='Sales') for this financial year:
    ''' updated when it exists, inserted under the next DuesId otherwise. Packing slips have no
    ''' dues.
    ''' </summary>
    Private Sub SaveDues()
        Try
            ' DDays counts the days from the invoice date to the date in MDIForm2.dtpFYear2. The
            ' count is negative when that date is earlier.
            Dim DDays As Integer = DateDiff(DateInterval.Day, Me.DtpDate.Value, MDIForm2.dtpFYear2.Value)
            ' DProduct is the payable amount multiplied by DDays and stored as text. For example,
            ' 1500 payable with 20 days gives "30000".
            Dim DProduct As String = Val(txtPayableAmount.Text) * Val(DDays)

            If cboDetailsFrom.Text <> "Packing Slip" Then
                ' A COUNT query always returns exactly one row, so Rows(0) below exists even when
                ' no dues row matches.
                Dim dues As DataTable = GetTableWithValues("select count(InvNo) from tblDuesMaster where InvNo = ? and FYear=? and DF='Sales' ", txtInvNo.Text, FYear)
                If Val(dues.Rows(0).Item(0).ToString) > 0 Then
                    ' The twelve SET values come first, followed by InvNo and FYear for the WHERE
                    ' clause. This follows the placeholder order.
                    ExecuteWithValues("update tblDuesMaster set UIdUpdate=?,Dated=?,DueDate=?,AccountNo=?,AccountName=?,A1=?,A2=?,A3=?,Debit=?,Remarks=?,DrDays=?,DrProduct=? where InvNo=? and FYear=? and DF='Sales' ", _
                        UserId, DtpDate.Text, dtpDueDate.Text, txtAccountNo.Text, cboAccountName.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtPayableAmount.Text, txtRemarks.Text, DDays, DProduct, txtInvNo.Text, FYear)
                Else
                    ' AutoCodeDuesId runs before the insert, and DuesId is read right after it.
                    AutoCodeDuesId()
                    ' DF is a literal in the VALUES list, so there are sixteen placeholders and
                    ' sixteen values. OpDate receives the invoice date a second time.
                    ExecuteWithValues("insert into tblDuesMaster(UIdNew,FYear,DF,DuesId,InvNo, Dated,DueDate,AccountNo,AccountName,A1,A2,A3,Debit,OpDate,Remarks,DrDays,DrProduct) values(?,?,'Sales',?,?,?,?,?,?,?,?,?,?,?,?,?,?)", _
                        UserId, FYear, DuesId, txtInvNo.Text, DtpDate.Text, dtpDueDate.Text, txtAccountNo.Text, cboAccountName.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtPayableAmount.Text, DtpDate.Text, txtRemarks.Text, DDays, DProduct)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Recycle-bin delete: the invoice and its lines are marked DeleteMode='Y' (frmRecycleBin
    ''' restores or removes them).
    ''' </summary>
    Private Sub DeleteMode()
        Try
            ' Only the exact string "True" asks for confirmation. Otherwise the invoice is marked
            ' deleted without a prompt.
            If DeleteAlert = "True" Then
                Dim dialog As System.Windows.Forms.DialogResult
                dialog = MessageBox.Show("Do you want to delete the record ?", "VeldeTra", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If dialog = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' The header is marked and stamped with the current time as text, then the lines are
            ' marked. Each call opens and closes conSoft itself when it is closed.
            ExecuteWithValues("Update tblSalesMaster set DeleteMode='Y',DateTime1=? where InvNo=?", CStr(Now), txtInvNo.Text)
            ExecuteWithValues("Update tblSalesDetails set DeleteMode='Y' where InvNo=?", txtInvNo.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboBranch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBranch.GotFocus
        cboBranch.DroppedDown = True
    End Sub
    Private Sub cboBranch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBranch.KeyDown
        ' Enter moves forward to txtRegistration, while Up or Left returns to txtFreeAccessories.
        If e.KeyCode = Keys.Enter Then
            txtRegistration.Focus()
        ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Left Then
            txtFreeAccessories.Focus()
        End If
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            ' MsgExitWindow is called before Answer is read, and the form closes only on Yes.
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
    ''' Prints the invoice in the e-way bill layout (PrintNo "EWAY" of Print).
    ''' </summary>
    Private Sub cmdeWay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdeWay.Click
        ' SalesPrint gates printing. PrintNo is form state set before Print runs, so the layout is
        ' chosen by the last assignment.
        If SalesPrint = "True" Then
            PrintNo = "EWAY"
            Print()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Shows the invoice's Status (saved as Pending) and stores the one typed in its place.
    ''' </summary>
    Private Sub cmdStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatus.Click
        ' SalesUpdate gates the change. The InputBox is prefilled with the stored status. An empty
        ' reply, which InputBox also returns on Cancel, leaves the status unchanged.
        If SalesUpdate = "True" Then
            Dim inv As DataTable = GetTableWithValues("select Status from tblSalesMaster where InvNo=?", txtInvNo.Text)
            If inv.Rows.Count > 0 Then
                Var1 = InputBox("Status of Invoice No. " & txtInvNo.Text, "Status", inv.Rows(0).Item(0).ToString)
                If Var1 <> "" Then
                    ExecuteWithValues("Update tblSalesMaster set Status=? where InvNo=?", Var1, txtInvNo.Text)
                End If
            End If
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Each Enter writes the remarks straight to the header row of the invoice in txtInvNo.
            ' If no such row exists, nothing changes.
            ExecuteWithValues("Update tblSalesMaster set Remarks=? where InvNo=?", txtRemarks.Text, txtInvNo.Text)
        End If
    End Sub
End Class
