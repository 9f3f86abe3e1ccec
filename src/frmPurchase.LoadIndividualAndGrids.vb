' Loads a purchase invoice, product and stock batch data from the OleDb connection conSoft into
' this purchase form, and fills the detail and batch grids. Single-record loaders copy only the
' first returned row into controls and form-level fields, and clear them when nothing matches.
' Grid loaders bind the result of getSQLResult to a DataGridView and then size its columns. Focus
' handlers refill the account and product combos on each entry, so lists reflect current master
' data, and they flag that the combo was populated. OnlyRead switches the entry boxes between
' editable and locked together.
Imports System.Data.OleDb
Imports System.IO
Imports VB = Microsoft.VisualBasic
Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs strsql with values bound by AddParameters and copies the first matching purchase master
    ''' row into the header, footer and tax controls plus form fields. Any exception is reported by
    ''' a message box, and the fields filled up to that point stay as they are.
    ''' </summary>
    Private Sub loadindividualSubmit(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim dtrow As DataRow
            ds = New DataSet
            ' The DataSet is freshly created, so this Clear has nothing to remove.
            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft)
            AddParameters(da.SelectCommand, values)
            ' The result is named tblPurchaseMaster in the DataSet whatever strsql selects, so the
            ' lookups below depend on that name, not on the query text.
            da.Fill(ds, "tblPurchaseMaster")
            If ds.Tables("tblPurchaseMaster").Rows.Count > 0 Then
                ' Only the first row is used; if strsql matches several invoices, the rest are
                ' ignored.
                dtrow = ds.Tables("tblPurchaseMaster").Rows(0)
                cboSeries.Text = dtrow("Series").ToString
                Prefix = dtrow("Prefix").ToString
                txtInvNo.Text = dtrow("InvNo").ToString
                txtPurNo.Text = dtrow("PurNo").ToString
                cboMode.Text = dtrow("InvMode").ToString
                dtpBDate.Text = dtrow("Dated").ToString
                dtpRDate.Text = dtrow("RDate").ToString
                txtLRNo.Text = dtrow("LrNo").ToString
                txtLrDate.Text = dtrow("LrDate").ToString
                txtTransport.Text = dtrow("Transport").ToString
                txtCases.Text = dtrow("Cases").ToString
                txtAccountNo.Text = dtrow("AccountNo").ToString
                cboAccountName.Text = dtrow("AccountName").ToString
                txtAddress.Text = dtrow("Address").ToString
                City = dtrow("City").ToString
                DL = dtrow("DL").ToString
                TIN = dtrow("TIN").ToString
                txtA1.Text = dtrow("A1").ToString
                txtA2.Text = dtrow("A2").ToString
                txtA3.Text = dtrow("A3").ToString
                txtA4.Text = dtrow("A4").ToString
                txtA5.Text = dtrow("A5").ToString
                txtItems.Text = dtrow("Items").ToString
                txtRemarks.Text = dtrow("Remarks").ToString
                txtTotal.Text = dtrow("Total").ToString
                txtCstOn.Text = dtrow("CstOnAmt").ToString
                txtCstAmount.Text = dtrow("CstAmt").ToString
                txtSurOn.Text = dtrow("SurchargeOnAmt").ToString
                txtSurAmount.Text = dtrow("SurchargeAmt").ToString
                txtExiceOn.Text = dtrow("ExiceOnAmt").ToString
                txtExiceAmount.Text = dtrow("ExiceAmt").ToString
                txtVatOn.Text = dtrow("VatOnAmt").ToString
                txtVatAmount.Text = dtrow("VatAmt").ToString
                txtDiscPercent.Text = dtrow("CustomerDisc").ToString
                txtDiscOn.Text = dtrow("DiscOnAmt").ToString
                txtDiscAmount.Text = dtrow("DiscAmt").ToString
                txtSplDiscOn.Text = dtrow("SplDiscOnAmt").ToString
                txtSplDiscAmount.Text = dtrow("SplDiscAmt").ToString
                txtLess.Text = dtrow("LessAny").ToString
                txtLessAmount.Text = dtrow("LessAmt").ToString
                txtAdd.Text = dtrow("AddAny").ToString
                txtAddAmount.Text = dtrow("AddAmt").ToString
                txtPayableAmount.Text = dtrow("PayableAmount").ToString
                InvCategory = dtrow("InvCategory").ToString
                InvType = dtrow("InvType").ToString
                InvStatus = dtrow("InvStatus").ToString
                DealerType = dtrow("DealerType").ToString
                BillingType = dtrow("DealerType").ToString
                State = dtrow("State").ToString
                StateCode = dtrow("StateCode").ToString
                CessOnAmt = dtrow("CessOnAmt").ToString
                CessAmt = dtrow("CessAmt").ToString
                Cess2OnAmt = dtrow("Cess2OnAmt").ToString
                Cess2Amt = dtrow("Cess2Amt").ToString
                ' Both cess amounts are stored as text, so Val turns them to numbers (an empty
                ' value gives 0) before they are summed; e.g. "12.5" and "3.25" give 15.75, shown
                ' as "15.75".
                txtCessAmt.Text = Format(CDec(Val(CessAmt) + Val(Cess2Amt)), "0.00")
                ' Total quantity comes from a second query on the detail lines of the purchase
                ' number just displayed, with single quotes doubled so the literal stays intact.
                mytable = getSQLResult("Select Qty from tblPurchaseDetails where PurNo='" & Replace(txtPurNo.Text, "'", "''") & "'   ", False)
                ' The running total is kept in the textbox itself and starts at "0", so an invoice
                ' with no detail lines shows 0.
                txtTotQty.Text = "0"
                For i = 0 To mytable.Rows.Count - 1
                    ' Each pass adds the row's Qty to the textbox value and writes the number back
                    ' as text; quantities 5 and 2.5 leave "7.5".
                    txtTotQty.Text = Val(txtTotQty.Text) + Val(mytable.Rows(i).Item(0).ToString)
                Next
                da.Dispose()
                ds.Dispose()
            Else
                ' No invoice matched, so the header and footer are blanked; txtPurNo and txtTotQty
                ' are not touched here and keep their previous text.
                cboSeries.Text = ""
                Prefix = ""
                txtInvNo.Text = ""
                cboMode.Text = ""
                dtpBDate.Text = ""
                dtpRDate.Text = ""
                txtLRNo.Text = ""
                txtLrDate.Text = ""
                txtTransport.Text = ""
                txtCases.Text = ""
                txtAccountNo.Text = ""
                cboAccountName.Text = ""
                txtAddress.Text = ""
                City = ""
                DL = ""
                TIN = ""
                txtA1.Text = ""
                txtA2.Text = ""
                txtA3.Text = ""
                txtA4.Text = ""
                txtA5.Text = ""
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
                txtPayableAmount.Text = ""
                InvCategory = ""
                InvType = ""
                InvStatus = ""
                DealerType = ""
                BillingType = ""
                State = ""
                StateCode = ""
                ' Cess fields are reset to "0.00" rather than empty, so the cess box and later
                ' sums show a formatted zero.
                CessOnAmt = "0.00"
                CessAmt = "0.00"
                Cess2OnAmt = "0.00"
                Cess2Amt = "0.00"
                txtCessAmt.Text = "0.00"
                da.Dispose()
                ds.Dispose()

            End If

        Catch ex As Exception
            ' Err.Description inside the Catch carries the message of the exception just caught.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the detail lines of the current purchase number to gridDetails, newest line first
    ''' because of the descending sort on Sl.
    ''' </summary>
    Private Sub fillgrid()
        Try
            ' SalesGridBatch is compared as the text "True"; only then is the batch column shown,
            ' headed by whatever lblBatchNo currently says.
            If SalesGridBatch = "True" Then
                strQuery = "select Sl, ProductName,BatchNo1 as [" & lblBatchNo.Text & "],MRP,Rate,Qty,Free,SplDisc as [Disc],Amount,VAT as [GST],NetRate,NetAmount  from tblPurchaseDetails where PurNo = '" & Replace(txtPurNo.Text, "'", "''") & "' order by sl desc"
                mytable = getSQLResult(strQuery, False)
                gridDetails.DataSource = mytable

                ' One width per selected column, in query order: twelve columns here.
                Dim ColumnWidth() As Integer = {35, 180, 85, 90, 90, 80, 60, 70, 115, 60, 60, 80}
                SetGridColWidth(mytable, gridDetails, ColumnWidth, "Ralridex")
                gridDetails.ReadOnly = True
            Else
                strQuery = "select Sl, ProductName,MRP,Rate,Qty,Free,SplDisc as [Disc],Amount,VAT as [GST],NetRate,NetAmount  from tblPurchaseDetails where PurNo = '" & Replace(txtPurNo.Text, "'", "''") & "' order by sl desc"
                mytable = getSQLResult(strQuery, False)
                gridDetails.DataSource = mytable

                ' Eleven widths for eleven columns; the product name width 265 equals 180 plus the
                ' 85 of the dropped batch column, so the grid keeps its overall width.
                Dim ColumnWidth() As Integer = {35, 265, 90, 90, 80, 60, 70, 115, 60, 60, 80}
                SetGridColWidth(mytable, gridDetails, ColumnWidth, "Ralridex")
                gridDetails.ReadOnly = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists every stock batch of the product in ProductId, newest BatchId first, in gridBatch.
    ''' </summary>
    Private Sub fillgridBatch()
        Try
            ' Medicine companies see an expiry column and a fixed "Batch No" header; other
            ' companies get no expiry column and the header text from lblBatchNo.
            If CompanyNature = "Medicine Retail" Or CompanyNature = "Medicine Wholesale / Distributor" Then
                strQuery = "select BatchNo1 AS [Batch No],Exp ,Mrp ,SRateA,SRateB,SRateC,PurchaseRate,NetRate  from tblStockMaster where  ProductId='" & Replace(ProductId, "'", "''") & "'  order by BatchId Desc"
            Else
                strQuery = "select BatchNo1 AS [" & lblBatchNo.Text & "],Mrp ,SRateA,SRateB,SRateC,PurchaseRate,NetRate  from tblStockMaster where  ProductId='" & Replace(ProductId, "'", "''") & "'  order by BatchId Desc"
            End If
            mytable = getSQLResult(strQuery, False)
            gridBatch.DataSource = mytable

            ' Widths are applied in column order by SetGridColWidth.
            Dim ColumnWidth() As Integer = {150, 100, 90, 90, 90, 90, 90, 90}
            SetGridColWidth(mytable, gridBatch, ColumnWidth, "Ralridex")
            gridBatch.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Passing True locks all listed entry boxes and False unlocks them, so edit and view modes
    ''' toggle these fields together.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtA1.ReadOnly = status
        txtA2.ReadOnly = status
        txtA3.ReadOnly = status
        txtA4.ReadOnly = status
        txtA5.ReadOnly = status
        txtTransport.ReadOnly = status
        txtMrp.ReadOnly = status
        txtRate.ReadOnly = status
        txtQty.ReadOnly = status
        txtFree.ReadOnly = status
        txtDisc.ReadOnly = status
        txtSize1.ReadOnly = status
        txtSize2.ReadOnly = status
        txtCB.ReadOnly = status
        txtBonus1.ReadOnly = status
        txtBonus2.ReadOnly = status
        txtDisc1.ReadOnly = status
        txtDisc2.ReadOnly = status
        txtDisc3.ReadOnly = status
        txtSchemeDisc.ReadOnly = status
        txtC1.ReadOnly = status
        txtC2.ReadOnly = status
        txtC3.ReadOnly = status
        txtC4.ReadOnly = status
        txtC5.ReadOnly = status
        txtCst.ReadOnly = status
        txtExice.ReadOnly = status
        txtSurcharge.ReadOnly = status
        txtDiscPercent.ReadOnly = status
        txtLess.ReadOnly = status
        txtLessAmount.ReadOnly = status
        txtAdd.ReadOnly = status
        txtAddAmount.ReadOnly = status
        txtInvNo.ReadOnly = status
        ' A read-only TextBox draws a grey background unless its BackColor has been set
        ' explicitly, so the key entry boxes are set to white to keep their look in either mode.
        txtBackcolor()
    End Sub
    ''' <summary>
    ''' Sets white backgrounds on the price, quantity and remarks boxes; txtRemarks is included
    ''' although OnlyRead does not change its ReadOnly state.
    ''' </summary>
    Private Sub txtBackcolor()
        txtMrp.BackColor = Color.White
        txtRate.BackColor = Color.White
        txtQty.BackColor = Color.White
        txtRemarks.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Shows the detail lines of the purchase number typed in txtSearch in line order, which is
    ''' ascending here unlike fillgrid.
    ''' </summary>
    Private Sub fillgridPurNo()
        Try
            strQuery = "select SL,ProductName ,Mrp ,Rate ,Qty ,Amount from tblPurchaseDetails where PurNo = '" & Replace(txtSearch.Text, "'", "''") & "' order by Sl"
            mytable = getSQLResult(strQuery, False)
            gridDetails.DataSource = mytable
            ' Column widths and read-only mode are applied only when lines were found; an empty
            ' result is still bound, which clears the grid.
            If mytable.Rows.Count > 0 Then
                Dim ColumnWidth() As Integer = {50, 200, 100, 80, 90, 100, 50}
                SetGridColWidth(mytable, gridDetails, ColumnWidth, "Ralridex")
                gridDetails.ReadOnly = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the form directly, or first asks through MsgExitWindow when ExitAlert is "True".
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is read right after MsgExitWindow, so the form closes only when that shared
            ' value is Yes.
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
    ''' Each time the account combo gets focus it optionally plays a voice cue, reloads the supplier
    ''' list and opens the drop-down.
    ''' </summary>
    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\AccountNameS.mp3"
            ' The cue plays only when the audio file exists; it is started by setting the URL on
            ' frmVideo's player.
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        ' Only Sundry Creditors accounts that are not deleted or closed are offered; with
        ' SecurityAlert "Yes", accounts with Status 'Hide' are excluded as well.
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Creditors' and  DeleteMode='N' and Status<>'Hide' and Status<>'Close' order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp='Sundry Creditors' and  DeleteMode='N' and Status<>'Close') order by AccountName", "AccountName", "")
        End If
        ' Records that the combo has been filled, for code that checks FlagcomboAccount.
        FlagcomboAccount = True
        cboAccountName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' On focus the product combo optionally plays a cue, switches the panels to product entry, and
    ''' reloads product names filtered by company and document type.
    ''' </summary>
    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\ProductNameS.mp3"
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        PanelProduct.Visible = True
        GroupSale.Visible = False

        '****GettingCompany
        Var1 = ""
        lblPacking.Text = ""
        If cboCompany.Text <> "" Then
            ' The filter is a fragment appended to the WHERE clause, with quotes doubled; when no
            ' company is chosen it stays empty and all companies are listed.
            Var1 = " and Company='" & Replace(cboCompany.Text, "'", "''") & "' "
        Else
            Var1 = ""
        End If

        If SecurityAlert = "Yes" Then
            ' For the three invoice document types only products with AllowInInv='Yes' are
            ' offered; any other cboDF value lists all active products.
            If cboDF.Text = "Retail Invoice" Or cboDF.Text = "Tax Invoice" Or cboDF.Text = "Invoice" Then
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where AllowInInv='Yes' and " & _
                          " DeleteMode='N' and Status<>'Hide' and Status<>'Close' " & Var1 & "  order by ProductName ", "ProductName", "")
            Else
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where " & _
                          " DeleteMode='N'  and Status<>'Hide' and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
            End If
        Else
            If cboDF.Text = "Retail Invoice" Or cboDF.Text = "Tax Invoice" Or cboDF.Text = "Invoice" Then
                strQuery = "select ProductName from tblProductMaster where AllowInInv='Yes' and " & _
                          " DeleteMode='N'  and Status<>'Close'  " & Var1 & "   order by ProductName "
                FillCombo(cboProductName, conSoft, strQuery, "ProductName", "")
            Else
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where " & _
                          " DeleteMode='N'    and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
            End If
        End If
        FlagcomboProduct = True
        cboProductName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Loads the first stock row returned by the parameterized strsql into the price and sales-side
    ''' fields of the product entry area.
    ''' </summary>
    Private Sub loadindividualProduct(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try

            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim dtrow As DataRow
            ds = New DataSet
            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft)
            AddParameters(da.SelectCommand, values)
            da.Fill(ds, "tblStockMaster")
            If ds.Tables("tblStockMaster").Rows.Count > 0 Then
                dtrow = ds.Tables("tblStockMaster").Rows(0)
                ' Val before CDec turns an empty or non-numeric value into 0, so these lines do
                ' not fail on blank columns; e.g. an Mrp of "12.5" shows as "12.50".
                txtMrp.Text = Format(CDec(Val(dtrow("Mrp").ToString)), "0.00")
                ' The purchase rate keeps four decimals: a stored "8" shows as "8.0000".
                txtRate.Text = Format(CDec(Val(dtrow("PurchaseRate").ToString)), "0.0000")
                txtMarzine.Text = Format(CDec(Val(dtrow("Marzine").ToString)), "0.00")
                txtSRateA.Text = Format(CDec(Val(dtrow("SRateA").ToString)), "0.00")
                txtSRateB.Text = Format(CDec(Val(dtrow("SRateB").ToString)), "0.00")
                txtSRateC.Text = Format(CDec(Val(dtrow("SRateC").ToString)), "0.00")
                ' Tax rate boxes are reset to zero on each product load and are not read from the
                ' stock row.
                txtCst.Text = "0"
                txtExice.Text = "0"
                txtSurcharge.Text = "0"
                txtSCst.Text = "0"
                txtSExice.Text = "0"
                txtSSurcharge.Text = "0"
                txtSDisc.Text = Format(CDec(Val(dtrow("SalesDisc").ToString)), "0.00")
                txtSBonus1.Text = dtrow("SalesScheme1").ToString
                txtSBonus2.Text = dtrow("SalesScheme2").ToString
                txtSBatchInInv.Text = UCase(dtrow("BatchInInv").ToString)
            Else
                ' With no stock row the price fields are blanked; the form field Marzine is
                ' cleared while txtMarzine keeps its text.
                txtMrp.Text = ""
                txtRate.Text = ""
                Marzine = ""
                txtSRateA.Text = ""
                txtSRateB.Text = ""
                txtSRateC.Text = ""
                txtCst.Text = ""
                txtExice.Text = ""
                txtSurcharge.Text = ""
                txtSCst.Text = ""
                txtSExice.Text = ""
                txtSSurcharge.Text = ""
                txtSDisc.Text = ""
                txtSBonus1.Text = ""
                txtSBonus2.Text = ""
                ' BatchInInv defaults to "Y" when the product has no stock row.
                txtSBatchInInv.Text = "Y"
            End If
            ' Disposal here runs after either branch, but is skipped if an exception jumps to the
            ' Catch.
            da.Dispose()
            ds.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Loads one stock batch from strsql, which takes no parameters, so the caller must build the
    ''' full query text, into the batch, price and sales-side controls.
    ''' </summary>
    Private Sub loadindividualBatch(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim dtrow As DataRow
            ds = New DataSet
            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblStockMaster")
            If ds.Tables("tblStockMaster").Rows.Count > 0 Then
                dtrow = ds.Tables("tblStockMaster").Rows(0)
                ' BatchId is kept in a form field so later code can refer to the batch that was
                ' picked.
                BatchId = dtrow("BatchId").ToString
                cboBatchNo1.Text = dtrow("BatchNo1").ToString
                cboBatchNo2.Text = dtrow("BatchNo2").ToString
                dtpEXP.Text = dtrow("Exp").ToString

                ' Unlike the Marzine and SalesDisc lines, these CDec calls have no Val, so a blank
                ' value raises an exception; the Catch then shows a message and the controls
                ' filled so far keep their new values.
                txtMrp.Text = Format(CDec(dtrow("Mrp").ToString), "0.00")
                txtRate.Text = Format(CDec(dtrow("PurchaseRate").ToString), "0.0000")
                NetRate = Format(CDec(dtrow("NetRate").ToString), "0.00")
                Marzine = Format(CDec(Val(dtrow("Marzine").ToString)), "0.00")
                txtSRateA.Text = Format(CDec(dtrow("SRateA").ToString), "0.00")
                txtSRateB.Text = Format(CDec(dtrow("SRateB").ToString), "0.00")
                txtSRateC.Text = Format(CDec(dtrow("SRateC").ToString), "0.00")
                txtSDisc.Text = Format(CDec(Val(dtrow("SalesDisc").ToString)), "0.00")
                txtSBonus1.Text = dtrow("SalesScheme1").ToString
                txtSBonus2.Text = dtrow("SalesScheme2").ToString
                ' The batch numbers are copied into the textboxes too, so both the combos and the
                ' textboxes show the selected batch.
                txtBatchNo1.Text = dtrow("BatchNo1").ToString
                txtBatchNo2.Text = dtrow("BatchNo2").ToString
                txtSC1.Text = dtrow("C1").ToString
                txtSC2.Text = dtrow("C2").ToString
                txtSC3.Text = dtrow("C3").ToString
                txtSC4.Text = dtrow("C4").ToString
                da.Dispose()
                ds.Dispose()
            Else
                ' With no batch row the batch and price fields are cleared, and PurRate is cleared
                ' too although the found branch does not set it.
                BatchId = ""
                cboBatchNo1.Text = ""
                dtpEXP.Text = ""

                txtMrp.Text = ""
                txtRate.Text = ""
                PurRate = ""
                Marzine = ""
                txtSRateA.Text = ""
                txtSRateB.Text = ""
                txtSRateC.Text = ""
                txtCst.Text = ""
                txtExice.Text = ""
                txtSurcharge.Text = ""
                txtSCst.Text = ""
                txtSExice.Text = ""
                txtSSurcharge.Text = ""
                txtSDisc.Text = ""
                txtSBonus1.Text = ""
                txtSBonus2.Text = ""
                txtSC1.Text = ""
                txtSC2.Text = ""
                txtSC3.Text = ""
                txtSC4.Text = ""
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes only the sales-side rates, discount, schemes, batch numbers and C1 to C4 from the
    ''' first row of strsql, leaving the purchase MRP, rate and batch combos unchanged.
    ''' </summary>
    Private Sub loadindividualBatch2(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim dtrow As DataRow
            ds = New DataSet
            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblStockMaster")
            If ds.Tables("tblStockMaster").Rows.Count > 0 Then
                dtrow = ds.Tables("tblStockMaster").Rows(0)
                txtSRateA.Text = Format(CDec(dtrow("SRateA").ToString), "0.00")
                txtSRateB.Text = Format(CDec(dtrow("SRateB").ToString), "0.00")
                txtSRateC.Text = Format(CDec(dtrow("SRateC").ToString), "0.00")
                ' SalesDisc goes through CDec with no Val here, so a blank discount raises an
                ' exception that the Catch reports.
                txtSDisc.Text = Format(CDec(dtrow("SalesDisc").ToString), "0.00")
                txtSBonus1.Text = dtrow("SalesScheme1").ToString
                txtSBonus2.Text = dtrow("SalesScheme2").ToString
                txtBatchNo1.Text = dtrow("BatchNo1").ToString
                txtBatchNo2.Text = dtrow("BatchNo2").ToString
                txtSC1.Text = dtrow("C1").ToString
                txtSC2.Text = dtrow("C2").ToString
                txtSC3.Text = dtrow("C3").ToString
                txtSC4.Text = dtrow("C4").ToString
                da.Dispose()
                ds.Dispose()
            Else

                ' With no row only the sales-side fields are cleared; the batch number textboxes
                ' keep their previous text.
                txtSRateA.Text = ""
                txtSRateB.Text = ""
                txtSRateC.Text = ""
                txtSCst.Text = ""
                txtSExice.Text = ""
                txtSSurcharge.Text = ""
                txtSDisc.Text = ""
                txtSBonus1.Text = ""
                txtSBonus2.Text = ""
                txtSC1.Text = ""
                txtSC2.Text = ""
                txtSC3.Text = ""
                txtSC4.Text = ""
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
