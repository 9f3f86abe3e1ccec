' Loads a saved credit note into the form, fills its grids with detail, history and batch rows,
' and handles a few control events. loadindividualSubmit copies the first matching master row into
' controls and form-level fields, or blanks them when nothing matches. fillgrid then reads the
' note's detail lines by txtInvNo.Text, so the header must be loaded first. The last-sale and
' last-purchase fills share the strQuery and mytable variables, switch between gridLastSaleDetails
' and gridLastPurDetails, and make cmdExitPrint the Cancel button. fillgridBatch and the last-sale
' and last-purchase fills filter on ProductId, so it must be set before they run.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs the caller's query on conSoft and uses only the first returned row; any further rows
    ''' are ignored. CreditLimit and LockingDays go through CInt, so a null or non-numeric value
    ''' there throws into the Catch. The controls assigned before that point keep their new values,
    ''' and the rest keep their old ones.
    ''' </summary>
    Private Sub loadindividualSubmit(ByVal strsql As String)
        Try
            Dim myData As OleDbDataAdapter
            Dim myDataSet As DataSet
            Dim dt As DataRow
            myDataSet = New DataSet
            myDataSet.Clear()
            myData = New OleDbDataAdapter(strsql, conSoft)
            ' The DataSet table is named "tblCreditNoteMaster" whatever the SQL selects from, and
            ' the lookups below depend on this name rather than on the query's table.
            myData.Fill(myDataSet, "tblCreditNoteMaster")
            If myDataSet.Tables("tblCreditNoteMaster").Rows.Count > 0 Then
                dt = myDataSet.Tables("tblCreditNoteMaster").Rows(0)
                ' ToString turns a DBNull column into an empty string, so a null column blanks its
                ' control instead of throwing.
                cboSeries.Text = dt.Item("Series").ToString()
                txtInvNo.Text = dt.Item("InvNo").ToString()
                txtInvNo2.Text = dt.Item("InvNo2").ToString()
                Type = dt.Item("Type").ToString()
                DL = dt.Item("DL").ToString()
                cboMode.Text = dt.Item("InvMode").ToString()
                ' DtpDate takes the date as text, so it must be in a form the picker can parse.
                ' Otherwise the exception lands in the Catch with the rest of the row unloaded.
                DtpDate.Text = dt.Item("Dated").ToString()
                txtPermitNo.Text = dt.Item("PermitNo").ToString()
                dtpDueDate.Text = dt.Item("DueDate").ToString()
                txtLrNo.Text = dt.Item("LrNo").ToString()
                txtLrDate.Text = dt.Item("LrDate").ToString()
                txtTransport.Text = dt.Item("Transport").ToString()
                txtCases.Text = dt.Item("Cases").ToString()
                BillingOn = dt.Item("BillingOn").ToString()
                CreditAllow = dt.Item("CreditAllow").ToString()
                CreditLimit = CInt(dt.Item("CreditLimit"))
                LockingDays = CInt(dt.Item("LockingDays"))
                Station = dt.Item("Station").ToString()
                City = dt.Item("City").ToString()
                txtA1.Text = dt.Item("A1").ToString()
                txtA2.Text = dt.Item("A2").ToString()
                txtA3.Text = dt.Item("A3").ToString()
                txtA4.Text = dt.Item("A4").ToString()
                txtA5.Text = dt.Item("A5").ToString()
                txtAccountNo.Text = dt.Item("AccountNo").ToString()
                cboAccountName.Text = dt.Item("AccountName").ToString()
                txtAddress1.Text = dt.Item("Address").ToString()
                txtItems.Text = dt.Item("Items").ToString()
                txtRemarks.Text = dt.Item("Remarks").ToString()
                txtTotal.Text = dt.Item("Total").ToString()
                txtCstOn.Text = dt.Item("CstOnAmt").ToString()
                txtCstAmount.Text = dt.Item("CstAmt").ToString()
                txtSurOn.Text = dt.Item("SurchargeOnAmt").ToString()
                txtSurAmount.Text = dt.Item("SurchargeAmt").ToString()
                txtExiceOn.Text = dt.Item("ExiceOnAmt").ToString()
                txtExiceAmount.Text = dt.Item("ExiceAmt").ToString()
                txtVatOn.Text = dt.Item("VatOnAmt").ToString()
                txtVatAmount.Text = dt.Item("VatAmt").ToString()
                txtDiscPercent.Text = dt.Item("CustomerDisc").ToString()
                txtDiscOn.Text = dt.Item("DiscOnAmt").ToString()
                txtDiscAmount.Text = dt.Item("DiscAmt").ToString()
                txtSplDiscOn.Text = dt.Item("SplDiscOnAmt").ToString()
                txtSplDiscAmount.Text = dt.Item("SplDiscAmt").ToString()
                txtLess.Text = dt.Item("LessAny").ToString()
                txtLessAmount.Text = dt.Item("LessAmt").ToString()
                txtAdd.Text = dt.Item("AddAny").ToString()
                txtAddAmount.Text = dt.Item("AddAmt").ToString()
                txtPayableAmount.Text = dt.Item("PayableAmount").ToString()
                InvCategory = dt.Item("InvCategory").ToString()
                InvType = dt.Item("InvType").ToString()
                InvStatus = dt.Item("InvStatus").ToString()
                DealerType = dt.Item("DealerType").ToString()
                BillingType = dt.Item("DealerType").ToString()
                State = dt.Item("State").ToString()
                StateCode = dt.Item("StateCode").ToString()
                CessOnAmt = dt.Item("CessOnAmt").ToString()
                CessAmt = dt.Item("CessAmt").ToString()
                Cess2OnAmt = dt.Item("Cess2OnAmt").ToString()
                Cess2Amt = dt.Item("Cess2Amt").ToString()
                myData.Dispose()
                myDataSet.Dispose()
            Else
                ' No row matched, so the fields and controls are cleared. txtInvNo, txtInvNo2,
                ' DtpDate, txtPermitNo, dtpDueDate, BillingOn, CreditAllow, CreditLimit and
                ' LockingDays are not touched here and keep their previous values. cboSalesMan and
                ' ProfitAmount are cleared here, although the found branch never sets them.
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
                txtLess.Text = ""
                txtLessAmount.Text = ""
                txtAdd.Text = ""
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
                ' The four cess fields reset to "0.00" rather than to an empty string like the
                ' other amounts.
                CessOnAmt = "0.00"
                CessAmt = "0.00"
                Cess2OnAmt = "0.00"
                Cess2Amt = "0.00"
                myData.Dispose()
                myDataSet.Dispose()
            End If
        Catch ex As Exception
            ' A failed query or a missing column is reported through Err.Description, and the
            ' method returns with the form partly updated.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the detail lines of the note in txtInvNo.Text into gridDetails, highest Sl first. Both
    ''' layouts caption the C1 column with lblC1.Text.
    ''' </summary>
    Private Sub fillgrid()
        Dim iWidth() As Integer
        Try
            ' SalesGridBatch is held as text. The value "True" selects the layout with a batch
            ' column captioned by lblBatchNo.Text, and anything else uses the ten-column layout.
            If SalesGridBatch = "True" Then
                ' Single quotes in the invoice number are doubled so the value stays inside the
                ' SQL literal. The other WHERE filters in this file are handled the same way.
                strQuery = "select Sl, ProductName,BatchNo1 as [" & lblBatchNo.Text & "],MRP ,Rate ,Qty,Free,SplDisc as [Disc] ,Amount,VATMark as [GST],C1 as [" & lblC1.Text & "] from tblCreditNoteDetails where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "' order by sl desc"
                mytable = getSQLResult(strQuery, False)
                Me.gridDetails.DataSource = mytable
                ' Widths pair by position with the eleven selected columns: 35 for Sl, 180 for
                ' ProductName, 85 for the batch column and so on, adding up to 980.
                iWidth = New Integer() {35, 180, 85, 100, 100, 80, 60, 70, 110, 60, 100}
                SetGridColWidth(mytable, Me.gridDetails, iWidth, "Kiran")
                Me.gridDetails.ReadOnly = True
            Else
                strQuery = "select Sl, ProductName,MRP ,Rate ,Qty,Free,SplDisc as [Disc] ,Amount,VATMark as [GST],C1 as [" & lblC1.Text & "] from tblCreditNoteDetails where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "' order by sl desc"
                mytable = getSQLResult(strQuery, False)
                Me.gridDetails.DataSource = mytable
                ' Without the batch column there are ten columns. Its 85 goes to ProductName (180
                ' + 85 = 265), so the total width stays 980.
                iWidth = New Integer() {35, 265, 100, 100, 80, 60, 70, 110, 60, 100}
                SetGridColWidth(mytable, Me.gridDetails, iWidth, "Kiran")
                Me.gridDetails.ReadOnly = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows this product's past credit-note lines for the account in txtAccountNo, then brings the
    ''' sale grid forward and hides the purchase grid. Setting CancelButton makes Esc click
    ''' cmdExitPrint.
    ''' </summary>
    Private Sub fillLastSalesF2()
        Dim iWidth() As Integer
        Try
            ' UNION ALL keeps rows that appear in both tblCreditNoteDetails and
            ' tblCreditNoteDetails2. The final ORDER BY sorts the combined result by Dated, newest
            ' first.
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblCreditNoteDetails where (AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId = '" & Replace(ProductId, "'", "''") & "') UNION All Select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblCreditNoteDetails2 where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId = '" & Replace(ProductId, "'", "''") & "' order by Dated desc"
            mytable = getSQLResult(strQuery, False)
            Me.gridLastSaleDetails.DataSource = mytable
            iWidth = New Integer() {90, 90, 100, 100, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastSaleDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = True
            Me.gridLastPurDetails.Visible = False
            Me.gridLastSaleDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same account and product filter as fillLastSalesF2, but reads a single table,
    ''' tblLS, through getSQLResult1 instead of getSQLResult. Its Disc column needs no alias.
    ''' </summary>
    Private Sub fillLastSalesF3()
        Dim iWidth() As Integer
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId = '" & Replace(ProductId, "'", "''") & "'  order by Dated desc"
            mytable = getSQLResult1(strQuery, False)
            Me.gridLastSaleDetails.DataSource = mytable
            iWidth = New Integer() {90, 90, 100, 100, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastSaleDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = True
            Me.gridLastPurDetails.Visible = False
            Me.gridLastSaleDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub fillLastSalesF4()
        Dim iWidth() As Integer
        Try
            ' Both halves of the union are filtered by product only, so the grid lists every
            ' account's rows from tblCreditNoteDetails and tblCreditNoteDetails2.
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblCreditNoteDetails where (ProductId = '" & Replace(ProductId, "'", "''") & "') UNION All Select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblCreditNoteDetails2 where  ProductId = '" & Replace(ProductId, "'", "''") & "' order by Dated desc"
            ' The result replaces the last-sale grid's source and uses the same eleven widths and
            ' visibility switch as fillLastSalesF2.
            mytable = getSQLResult(strQuery, False)
            Me.gridLastSaleDetails.DataSource = mytable
            iWidth = New Integer() {90, 90, 100, 100, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastSaleDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = True
            Me.gridLastPurDetails.Visible = False
            Me.gridLastSaleDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads tblLS by product alone, so rows from every account appear, newest Dated first.
    ''' </summary>
    Private Sub fillLastSalesF5()
        Dim iWidth() As Integer
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where   ProductId = '" & Replace(ProductId, "'", "''") & "'  order by Dated desc"
            mytable = getSQLResult1(strQuery, False)
            Me.gridLastSaleDetails.DataSource = mytable
            iWidth = New Integer() {90, 90, 100, 100, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastSaleDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = True
            Me.gridLastPurDetails.Visible = False
            Me.gridLastSaleDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists purchase lines for the product from tblPurchaseDetails, newest Dated first. Unlike the
    ''' sale fills, it shows gridLastPurDetails and hides gridLastSaleDetails. Its twelve widths
    ''' match the twelve selected columns, starting with Prefix and PurNo.
    ''' </summary>
    Private Sub fillLastPurchaseF7()
        Dim iWidth() As Integer
        Try
            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblPurchaseDetails where ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Dated  desc"
            mytable = getSQLResult(strQuery, False)
            Me.gridLastPurDetails.DataSource = mytable
            iWidth = New Integer() {100, 80, 80, 100, 100, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastPurDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = False
            Me.gridLastPurDetails.Visible = True
            Me.gridLastPurDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub fillLastPurchaseF9()
        Dim iWidth() As Integer
        Try
            ' The rows are ordered by Id descending, not by Dated, so their order follows Id
            ' rather than purchase date.
            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLP where ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Id  desc"
            mytable = getSQLResult1(strQuery, False)
            Me.gridLastPurDetails.DataSource = mytable
            iWidth = New Integer() {100, 80, 80, 100, 100, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastPurDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = False
            Me.gridLastPurDetails.Visible = True
            Me.gridLastPurDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills gridBatch with the stock batches of the current ProductId, ordered by BatchId. It also
    ''' sets BatchMark, which other code can read to tell whether the product has several batches.
    ''' </summary>
    Private Sub fillgridBatch()
        Dim iWidth() As Integer
        Dim Oderby As String
        Try
            ' When SalesBatchAscending is "True", Oderby stays empty, leaving "order by BatchId "
            ' with no direction, which SQL sorts ascending. Any other value appends "desc".
            If SalesBatchAscending = "True" Then
                Oderby = ""
            Else
                Oderby = "desc"
            End If
            strQuery = "select BatchNo1 as [" & lblBatchNo.Text & "],MRP ,SRateA as [SalesRate],PurchaseRate,NetRate  from tblStockMaster where  ProductId='" & Replace(ProductId, "'", "''") & "'  order by BatchId " & Oderby
            mytable = getSQLResult(strQuery, False)
            Me.gridBatch.DataSource = mytable
            iWidth = New Integer() {200, 100, 100, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable, Me.gridBatch, iWidth, "Kiran")
            Me.gridBatch.ReadOnly = True
            Me.gridBatch.Visible = True
            ' BatchMark is "*" only when two or more batch rows come back. For example, 3 rows
            ' give "*", while 1 or 0 rows give an empty string. If the query throws, BatchMark
            ' keeps its previous value.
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
    ''' When ExitAlert is "True", the form closes only if Answer equals DialogResult.Yes after
    ''' MsgExitWindow runs. Otherwise it closes at once. Both paths call Dispose right after Close.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the account list on every focus with non-deleted Sundry Debtors. When SecurityAlert
    ''' is "Yes", accounts of any Status are listed; otherwise only those with Status 'Show'. It
    ''' then sets FlagcomboAccount and opens the drop-down.
    ''' </summary>
    Private Sub cboAccountName_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboAccountName.GotFocus
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp='Sundry Debtors' and  DeleteMode='N' ) order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp='Sundry Debtors' and  DeleteMode='N' and Status='Show') order by AccountName", "AccountName", "")
        End If
        Me.FlagcomboAccount = True
        Me.cboAccountName.DroppedDown = True
    End Sub
    Private Sub cboProductName_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProductName.GotFocus
        ' AcceptLastRate and FlagcomboProduct are cleared before the list is refilled.
        ' FlagcomboProduct is set back to True only after FillCombo returns.
        Me.AcceptLastRate = False
        Me.FlagcomboProduct = False
        Var1 = ""
        ' Var1 gathers optional filters that are appended to every product query below. For
        ' example, company "A" with composition "B" gives " and Company='A'  and Composition='B'
        ' ", and both combos empty give "".
        If Me.cboCompany.Text = "" Then
            Var1 = ""
        Else
            Var1 = " and Company='" & Replace(Me.cboCompany.Text, "'", "''") & "' "
        End If
        If Me.cboComposition.Text <> "" Then
            Var1 = Var1 & " and Composition='" & Replace(Me.cboComposition.Text, "'", "''") & "' "
        End If
        ' With SecurityAlert "Yes", products whose Status is 'Hide' or 'Close' are left out.
        ' Otherwise only 'Close' is left out, so hidden products are listed.
        If SecurityAlert = "Yes" Then
            ' When details come from "Retail Invoice" or "Tax Invoice", the list is further
            ' limited to products with AllowInInv='Yes'.
            If Me.cboDetailsFrom.Text = "Retail Invoice" Or Me.cboDetailsFrom.Text = "Tax Invoice" Then
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where AllowInInv='Yes' and  DeleteMode='N' and Status<>'Hide' and Status<>'Close' " & Var1 & "  order by ProductName ", "ProductName", "")
            Else
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'  and Status<>'Hide' and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
            End If
        Else
            If Me.cboDetailsFrom.Text = "Retail Invoice" Or Me.cboDetailsFrom.Text = "Tax Invoice" Then
                strQuery = "select ProductName from tblProductMaster where AllowInInv='Yes' and  DeleteMode='N'  and Status<>'Close'  " & Var1 & "   order by ProductName "
                FillCombo(cboProductName, conSoft, strQuery, "ProductName", "")
            Else
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'    and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
            End If
        End If
        Me.FlagcomboProduct = True
        Me.cboProductName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Takes the first row of the caller's stock query and puts MRP into txtMrp and SRateA into
    ''' txtRate, or blanks both when no row comes back. The query must return those two columns, or
    ''' the lookup throws and is reported through Err.Description.
    ''' </summary>
    Private Sub loadindividualProduct(ByVal strsql As String)
        Try
            Dim myData As OleDbDataAdapter
            Dim myDataSet As DataSet
            Dim dt As DataRow
            myDataSet = New DataSet
            myDataSet.Clear()
            myData = New OleDbDataAdapter(strsql, conSoft)
            myData.Fill(myDataSet, "tblStockMaster")
            If myDataSet.Tables("tblStockMaster").Rows.Count > 0 Then
                dt = myDataSet.Tables("tblStockMaster").Rows(0)
                Me.txtMrp.Text = dt.Item("MRP").ToString()
                Me.txtRate.Text = dt.Item("SRateA").ToString()
                myData.Dispose()
                myDataSet.Dispose()
            Else
                Me.txtMrp.Text = ""
                Me.txtRate.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
