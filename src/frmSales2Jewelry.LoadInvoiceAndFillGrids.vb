' Loads a saved sales invoice into the entry form and fills the form's grids from the database.
' Two loaders take a query built by the caller, copy its first row into form controls and shared
' form fields, and reset that state when nothing matches. The grid fillers build their own queries
' from the invoice number, account number, ProductId or search text, bind the result to a grid and
' apply fixed column widths. The sales-history and purchase-history lookups share two grids, show
' one and hide the other, and make cmdExitPrint the form's cancel button so Escape activates it.
' The last two handlers close the form after an optional confirmation and refill the customer
' combo whenever it gains focus.
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Management
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports WMPLib
Imports System.Windows.Forms.Control
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies one invoice line from the first row of strsql's result into the item-entry controls
    ''' and item fields, so the query must return every column named below. A missing column throws
    ''' into the Catch, and fields set before that point keep their new values. Extra rows are
    ''' ignored.
    ''' </summary>
    Private Sub loadindividualSave(ByVal strsql As String)
        Try
            Dim dad As New OleDbDataAdapter(strsql, conSoft)
            Dim dset3 As New DataSet
            dset3.Clear()
            ' The result is stored under the name tblSalesDetails2 whatever table strsql reads,
            ' and the lookups below depend on that name.
            dad.Fill(dset3, "tblSalesDetails2")

            If dset3.Tables("tblSalesDetails2").Rows.Count > 0 Then
                With dset3.Tables("tblSalesDetails2").Rows(0)
                    ' Sl gets the raw field value rather than a string, so a null here arrives as
                    ' DBNull and is not an empty string.
                    Sl = .Item("Sl")
                    Groupp = .Item("Groupp").ToString
                    Company = .Item("Company").ToString
                    Composition = .Item("Composition").ToString
                    Unit = .Item("Unit").ToString
                    Packing = .Item("Packing").ToString
                    City = .Item("City").ToString
                    Station = .Item("Station").ToString
                    cboSalesMan.Text = .Item("SalesMan").ToString
                    txtCode.Text = .Item("ProductCode").ToString
                    ProductId = .Item("ProductId").ToString
                    cboProductName.Text = .Item("ProductName").ToString
                    BatchId = .Item("BatchId").ToString
                    cboBatchNo1.Text = .Item("BatchNo1").ToString
                    cboBatchNo2.Text = .Item("BatchNo2").ToString
                    dtpEXP.Text = .Item("Exp").ToString
                    ' Money columns go through CDec and then Format. A stored 12.5 shows as
                    ' "12.50". A null gives an empty string, CDec throws, and the load stops here
                    ' with a message.
                    txtMrp.Text = Format(CDec(.Item("Mrp").ToString), "0.00")
                    txtRate.Text = Format(CDec(.Item("Rate").ToString), "0.00")
                    txtQty.Text = .Item("Qty").ToString
                    txtFree.Text = .Item("Free").ToString
                    txtRpl.Text = .Item("Rpl").ToString
                    RackNo = .Item("RackNo").ToString.ToString
                    txtSize1.Text = .Item("Size1").ToString.ToString
                    txtSize2.Text = .Item("Size2").ToString.ToString
                    CbPack = .Item("CbPack").ToString.ToString
                    txtCB.Text = .Item("CB").ToString.ToString
                    Highlight = .Item("Highlight").ToString.ToString
                    txtBonus1.Text = .Item("Bonus1").ToString
                    txtBonus2.Text = .Item("Bonus2").ToString
                    txtSchemeDisc.Text = Format(CDec(.Item("SchemeDisc").ToString), "0.00")
                    txtAmount.Text = Format(CDec(.Item("Amount").ToString), "0.00")
                    cboGodown.Text = .Item("Godown").ToString
                    txtCst.Text = Format(CDec(.Item("Cst").ToString), "0.00")
                    txtSurcharge.Text = Format(CDec(.Item("Surcharge").ToString), "0.00")
                    txtExice.Text = Format(CDec(.Item("Exice").ToString), "0.00")
                    cboVat.Text = .Item("Vat").ToString
                    txtDisc.Text = Format(CDec(.Item("SplDisc").ToString), "0.00")
                    txtBatchToPrint.Text = .Item("BatchToPrint").ToString
                    txtC1.Text = .Item("C1").ToString
                    txtC2.Text = .Item("C2").ToString
                    txtC3.Text = .Item("C3").ToString
                    txtC4.Text = .Item("C4").ToString
                    txtC5.Text = .Item("C5").ToString
                    txtDisc1.Text = .Item("Disc1").ToString
                    txtDisc2.Text = .Item("Disc2").ToString
                    txtDisc3.Text = .Item("Disc3").ToString
                    Category = .Item("Category").ToString
                    HSNCode = .Item("HSNCode").ToString
                    Commodity = .Item("Commodity").ToString
                    Cess = .Item("Cess").ToString
                    CessOn = .Item("CessOn").ToString
                    CessValue = .Item("CessOnValue").ToString
                    Cess2 = .Item("Cess2").ToString
                    Cess2On = .Item("Cess2On").ToString
                    Cess2Value = .Item("Cess2Value").ToString
                    ' VatOn takes the amount text after formatting, so it holds the two-decimal
                    ' string and not the raw column value.
                    VatOn = txtAmount.Text
                End With
                dad.Dispose()
                dset3.Dispose()
            Else
                ' With no matching line, ClearControlsSave runs so the previous line's values are
                ' not left on screen.
                ClearControlsSave()
                dad.Dispose()
                dset3.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the invoice header from the first row of strsql's result into the form. That covers
    ''' series and numbers, dates, transport details, party and address, and every total, tax and
    ''' charge amount. When nothing matches, most of the same state is blanked instead.
    ''' </summary>
    Private Sub loadindividualSubmit(ByVal strsql As String)
        Try
            Dim dad As New OleDbDataAdapter(strsql, conSoft)
            Dim dset3 As New DataSet
            dset3.Clear()
            ' The table name used here must match the lookups below, whatever table the query
            ' actually reads.
            dad.Fill(dset3, "tblSalesMaster2")

            If dset3.Tables("tblSalesMaster2").Rows.Count > 0 Then
                With dset3.Tables("tblSalesMaster2").Rows(0)

                    cboSeries.Text = .Item("Series").ToString
                    txtInvNo.Text = .Item("InvNo").ToString
                    txtInvNo2.Text = .Item("InvNo2").ToString
                    Type = .Item("Type").ToString
                    DL = .Item("DL").ToString
                    cboMode.Text = .Item("InvMode").ToString
                    ' The date picker receives the stored value as text, so that text must parse
                    ' as a date in the current culture.
                    DtpDate.Text = .Item("Dated").ToString
                    txtPermitNo.Text = .Item("PermitNo").ToString
                    dtpDueDate.Text = .Item("DueDate").ToString
                    txtLrNo.Text = .Item("LrNo").ToString
                    txtLrDate.Text = .Item("LrDate").ToString
                    txtTransport.Text = .Item("Transport").ToString
                    txtCases.Text = .Item("Cases").ToString
                    BillingOn = .Item("BillingOn").ToString
                    CreditAllow = .Item("CreditAllow").ToString
                    ' CreditLimit and LockingDays take the raw field value without ToString, so a
                    ' null reaches them as DBNull.
                    CreditLimit = .Item("CreditLimit")
                    LockingDays = .Item("LockingDays")
                    Station = .Item("Station").ToString
                    City = .Item("City").ToString
                    txtA1.Text = .Item("A1").ToString
                    txtA2.Text = .Item("A2").ToString
                    txtA3.Text = .Item("A3").ToString
                    txtA4.Text = .Item("A4").ToString
                    txtA5.Text = .Item("A5").ToString
                    txtAccountNo.Text = .Item("AccountNo").ToString
                    cboAccountName.Text = .Item("AccountName").ToString
                    txtAddress1.Text = .Item("Address").ToString
                    txtItems.Text = .Item("Items").ToString
                    txtRemarks.Text = .Item("Remarks").ToString
                    txtTotal.Text = .Item("Total").ToString
                    txtCstOn.Text = .Item("CstOnAmt").ToString
                    txtCstAmount.Text = .Item("CstAmt").ToString
                    txtSurOn.Text = .Item("SurchargeOnAmt").ToString
                    txtSurAmount.Text = .Item("SurchargeAmt").ToString
                    txtExiceOn.Text = .Item("ExiceOnAmt").ToString
                    txtExiceAmount.Text = .Item("ExiceAmt").ToString
                    txtVatOn.Text = .Item("VatOnAmt").ToString
                    txtVatAmount.Text = .Item("VatAmt").ToString
                    txtDiscPercent.Text = .Item("CustomerDisc").ToString
                    txtDiscOn.Text = .Item("DiscOnAmt").ToString
                    txtDiscAmount.Text = .Item("DiscAmt").ToString
                    txtSplDiscOn.Text = .Item("SplDiscOnAmt").ToString
                    txtSplDiscAmount.Text = .Item("SplDiscAmt").ToString
                    cboLess.Text = .Item("LessAny").ToString
                    txtLessAmount.Text = .Item("LessAmt").ToString
                    cboAdd.Text = .Item("AddAny").ToString
                    txtAddAmount.Text = .Item("AddAmt").ToString
                    txtPayableAmount.Text = .Item("PayableAmount").ToString
                    InvCategory = .Item("InvCategory").ToString
                    InvType = .Item("InvType").ToString
                    InvStatus = .Item("InvStatus").ToString
                    DealerType = .Item("DealerType").ToString
                    BillingType = .Item("DealerType").ToString
                    State = .Item("State").ToString
                    StateCode = .Item("StateCode").ToString

                    CessOnAmt = .Item("CessOnAmt").ToString
                    CessAmt = .Item("CessAmt").ToString

                    Cess2OnAmt = .Item("Cess2OnAmt").ToString
                    Cess2Amt = .Item("Cess2Amt").ToString

                    ' The label is set only after txtSurOn has been loaded, so it shows the
                    ' surcharge-on amount just read. The empty branch sets it the same way and
                    ' leaves it blank.
                    lblFine.Text = txtSurOn.Text
                End With
                dad.Dispose()
                dset3.Dispose()
            Else
                ' No header found. Text state is cleared to empty strings. The invoice numbers,
                ' the date, due date, permit number and the tax-state fields not listed here keep
                ' their current values.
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
                ' The salesman and ProfitAmount are cleared here even though the found branch does
                ' not load them.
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
                ' The cess amounts reset to "0.00" instead of an empty string, so they still hold
                ' a number.
                CessOnAmt = "0.00"
                CessAmt = "0.00"

                Cess2OnAmt = "0.00"
                Cess2Amt = "0.00"
                lblFine.Text = txtSurOn.Text
                dad.Dispose()
                dset3.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the lines of the invoice in txtInvNo, newest Sl first, in a read-only grid. Columns
    ''' are renamed for display: CB as Weight, Size1 as Les, Qty as NetWeight, NetAmount as Fine and
    ''' Bonus1 as Tunch.
    ''' </summary>
    Private Sub fillgrid()
        Try
            ' Single quotes in the invoice number are doubled so the value stays inside its SQL
            ' string literal. The other queries in this file do the same.
            strQuery = "select Sl, ProductName,CB as [Weight],Size1 as [Les],Size2 as [s] ,Qty as[NetWeight],NetAmount as [Fine],Amount,Bonus1 as [Tunch],Bonus2 as [x] from tblSalesDetails2 where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "' order by sl desc"
            ' The result goes into the shared mytable. Every filler in this file overwrites that
            ' field.
            mytable = getSQLResult(strQuery, False)
            gridDetails.DataSource = mytable
            ' There is one width per selected column, in select order: 35 for Sl, 265 for
            ' ProductName, and so on through the ten columns.
            Dim colWidth() As Integer = {35, 265, 100, 60, 60, 100, 100, 110, 50, 50}
            SetGridColWidth(mytable, gridDetails, colWidth, "Rohan")
            gridDetails.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Shows earlier sales of the current ProductId to the account in txtAccountNo, newest date
    ''' first, from tblSalesDetails2. The eleven widths match the eleven selected columns.
    ''' </summary>
    Private Sub fillLastSalesF2()
        Try
            ' ProductId is the form field, such as the one loadindividualSave fills, not a control
            ' value.
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblSalesDetails2 where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId = '" & Replace(ProductId, "'", "''") & "' order by Dated desc"
            mytable = getSQLResult(strQuery, False)
            gridLastSaleDetails.DataSource = mytable
            Dim colWidth() As Integer = {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, gridLastSaleDetails, colWidth, "Rohan")

            ' Only one history grid is visible at a time. The purchase grid is hidden so it cannot
            ' cover this one.
            gridLastSaleDetails.Visible = True
            gridLastPurDetails.Visible = False

            gridLastSaleDetails.BringToFront()
            ' Making cmdExitPrint the CancelButton ties Escape to that button while the history
            ' grid is shown.
            Me.CancelButton = cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Same account-and-product sales history, but read from tblLS through getSQLResult1. In that
    ''' table the discount column is already named Disc.
    ''' </summary>
    Private Sub fillLastSalesF3()
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId = '" & Replace(ProductId, "'", "''") & "'  order by Dated desc"
            mytable = getSQLResult1(strQuery, False)
            gridLastSaleDetails.DataSource = mytable
            Dim colWidth() As Integer = {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, gridLastSaleDetails, colWidth, "Rohan")

            gridLastSaleDetails.Visible = True
            gridLastPurDetails.Visible = False

            gridLastSaleDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same query, grid setup and button handling as fillLastSalesF2.
    ''' </summary>
    Private Sub fillLastSalesF4()
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblSalesDetails2 where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId = '" & Replace(ProductId, "'", "''") & "' order by Dated desc"
            mytable = getSQLResult(strQuery, False)
            gridLastSaleDetails.DataSource = mytable
            Dim colWidth() As Integer = {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, gridLastSaleDetails, colWidth, "Rohan")

            gridLastSaleDetails.Visible = True
            gridLastPurDetails.Visible = False

            gridLastSaleDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Reads tblLS through getSQLResult1, filtered only by ProductId, so it shows this product's
    ''' sales to every account.
    ''' </summary>
    Private Sub fillLastSalesF5()
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where   ProductId = '" & Replace(ProductId, "'", "''") & "'  order by Dated desc"
            mytable = getSQLResult1(strQuery, False)
            gridLastSaleDetails.DataSource = mytable
            Dim colWidth() As Integer = {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, gridLastSaleDetails, colWidth, "Rohan")

            gridLastSaleDetails.Visible = True
            gridLastPurDetails.Visible = False

            gridLastSaleDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Shows purchase history of the current ProductId from tblPurchaseDetails, newest date first,
    ''' in the purchase grid. The twelve widths cover Prefix and PurNo ahead of the ten shared
    ''' columns.
    ''' </summary>
    Private Sub fillLastPurchaseF7()
        Try
            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblPurchaseDetails where ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Dated  desc"
            mytable = getSQLResult(strQuery, False)
            gridLastPurDetails.DataSource = mytable
            Dim colWidth() As Integer = {100, 80, 80, 100, 70, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, gridLastPurDetails, colWidth, "Rohan")

            ' This reverses the sales lookups: the sales grid is hidden and the purchase grid is
            ' brought forward.
            gridLastSaleDetails.Visible = False
            gridLastPurDetails.Visible = True

            gridLastPurDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Purchase history read from tblLP through getSQLResult1, ordered by Id descending instead of
    ''' by date.
    ''' </summary>
    Private Sub fillLastPurchaseF9()
        Try
            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLP where ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Id  desc"
            mytable = getSQLResult1(strQuery, False)
            gridLastPurDetails.DataSource = mytable
            Dim colWidth() As Integer = {100, 80, 80, 100, 70, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, gridLastPurDetails, colWidth, "Rohan")

            gridLastSaleDetails.Visible = False
            gridLastPurDetails.Visible = True

            gridLastPurDetails.BringToFront()
            Me.CancelButton = cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Lists the current product's batches whose FullSale flag is 'N' in a read-only grid. It also
    ''' sets BatchMark to show whether more than one such batch exists.
    ''' </summary>
    Private Sub fillgridBatch()
        Try
            Dim Sorting As String
            ' SalesBatchAscending is compared as text. "True" leaves no direction, which SQL
            ' treats as ascending. Any other value sorts BatchId descending.
            If SalesBatchAscending = "True" Then
                Sorting = ""
            Else
                Sorting = "desc"
            End If
            ' The batch column takes its header from lblBatchNo.Text, so the grid heading follows
            ' whatever that label shows.
            strQuery = "select BatchNo1 as [" & lblBatchNo.Text & "],MRP ,SRateA as [SalesRate],PurchaseRate,NetRate  from tblStockMaster where (FullSale='N' and ProductId='" & Replace(ProductId, "'", "''") & "')  order by BatchId " & Sorting

            mytable = getSQLResult(strQuery, False)
            gridBatch.DataSource = mytable
            Dim colWidth() As Integer = {200, 100, 100, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable, gridBatch, colWidth, "Rohan")
            gridBatch.ReadOnly = True
            gridBatch.Visible = True
            ' BatchMark is "*" for two or more open batches and empty for one or none. For
            ' example, three rows give "*".
            If mytable.Rows.Count > 1 Then 'Show more than one batch
                BatchMark = "*"
            Else
                BatchMark = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Lists the lines of the invoice typed in txtSearch, in Sl order. Widths and read-only are
    ''' applied only when rows come back. With no rows, the grid is still bound to the empty result.
    ''' </summary>
    Private Sub fillgridInvNo()
        Try
            strQuery = "select SL,ProductName ,Mrp ,Rate ,Qty ,Amount,Profit from tblSalesDetails2 where InvNo = '" & Replace(txtSearch.Text, "'", "''") & "' order by Sl"
            mytable = getSQLResult(strQuery, False)
            gridDetails.DataSource = mytable
            If mytable.Rows.Count > 0 Then
                Dim colWidth() As Integer = {50, 200, 100, 80, 90, 100, 50}
                SetGridColWidth(mytable, gridDetails, colWidth, "Rohan")
                gridDetails.ReadOnly = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' When ExitAlert is "True", the shared Answer is checked after MsgExitWindow returns, and the
    ''' form closes only on Yes. Otherwise it closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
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
    ''' Reloads the combo on every focus with undeleted accounts in the 'Sundry Debtors' group,
    ''' sorted by name. SecurityAlert "Yes" lists every status, and any other value lists only
    ''' accounts with Status 'Show'.
    ''' </summary>
    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp='Sundry Debtors' and  DeleteMode='N' ) order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp='Sundry Debtors' and  DeleteMode='N' and Status='Show') order by AccountName", "AccountName", "")
        End If
        ' The flag is raised and the list opened only after the reload, so the dropdown shows the
        ' fresh names.
        FlagcomboAccount = True
        cboAccountName.DroppedDown = True
    End Sub


End Class
