' Loads product, batch and rate data for the sales entry form and shows it in its grids and text
' boxes. The fill methods each run one filtered query and bind the result to a grid, toggling
' which history grid is on top. The load methods read only the first row of a query into form
' controls, or clear those controls when nothing is returned. The form-level fields NetRate,
' BatchId, Marzine, BatchInInv and Var1 carry values between methods. loadindividualBatch reads
' NetRate, so the batch's markup rate depends on what loadNetRate last stored.
Imports System.Data.OleDb
Imports System.Management
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form
    Private Sub fillLastSalesF5()
        Try
            ' Lists this product's sale history from tblLS, newest date first. The batch column is
            ' aliased to the label's current text so the grid heading matches the form's wording.
            ' Replace doubles single quotes so the product id stays inside the SQL string literal
            ' (O'Neil becomes O''Neil).
            strQuery = "select InvNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where " & _
                  "  ProductId = '" & Replace(ProductId, "'", "''") & "'  order by Dated desc"
            mytable = getSQLResult1(strQuery, False)
            gridLastSaleDetails.DataSource = mytable
            ' One width per selected column, in select order: 11 columns and 11 widths.
            Dim setcolno() As Integer = {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, gridLastSaleDetails, setcolno, "Ralridex")

            ' Only one history grid is shown at a time, and it is raised above the other controls.
            gridLastSaleDetails.Visible = True
            gridLastPurDetails.Visible = False
            gridLastSaleDetails.BringToFront()
            ' Pressing Esc now clicks cmdExitPrint, which is made visible so the history view can
            ' be dismissed.
            Me.CancelButton = cmdExitPrint

            cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub fillLastPurchaseF7()
        Try
            ' Purchase history comes from tblPurchaseDetails, newest date first. SplDisc is
            ' renamed Disc so this grid has the same heading as the sale history grid.
            strQuery = "select Prefix,PurNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblPurchaseDetails where ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Dated  desc"


            mytable = getSQLResult(strQuery, False)
            gridLastPurDetails.DataSource = mytable
            ' Twelve widths for twelve columns, with Prefix and PurNo before Dated.
            Dim setcolno() As Integer = {100, 80, 80, 100, 70, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, gridLastPurDetails, setcolno, "Ralridex")

            ' Hides the sale grid and shows the purchase grid, the reverse of fillLastSalesF5.
            gridLastSaleDetails.Visible = False
            gridLastPurDetails.Visible = True
            gridLastPurDetails.BringToFront()
            Me.CancelButton = cmdExitPrint

            cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub fillLastPurchaseF9()
        Try
            ' Same purchase layout as fillLastPurchaseF7, but it reads tblLP through getSQLResult1
            ' and orders by Id, not Dated.
            strQuery = "select Prefix,PurNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLP where ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Id  desc"
            mytable = getSQLResult1(strQuery, False)
            gridLastPurDetails.DataSource = mytable
            Dim setcolno() As Integer = {100, 80, 80, 100, 70, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, gridLastPurDetails, setcolno, "Ralridex")

            gridLastSaleDetails.Visible = False
            gridLastPurDetails.Visible = True
            gridLastPurDetails.BringToFront()
            Me.CancelButton = cmdExitPrint

            cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub fillgridBatch()
        Try
            Dim SOrder As String
            ' With SalesBatchAscending "True" the ORDER BY gets no direction and defaults to
            ' ascending BatchId. Any other value gives descending.
            If SalesBatchAscending = "True" Then
                SOrder = ""
            Else
                SOrder = "desc"
            End If
            ' Medicine businesses also see the Exp column. Both queries list only batches with
            ' FullSale='N'.
            If CompanyNature = "Medicine Retail" Or CompanyNature = "Medicine Wholesale / Distributor" Then
                strQuery = "select BatchNo1 as [" & lblBatchNo.Text & "],Exp,MRP ,SRateA as [SalesRate],PurchaseRate,NetRate  from tblStockMaster where (FullSale='N' and ProductId='" & Replace(ProductId, "'", "''") & "')  order by BatchId " & SOrder
            Else
                strQuery = "select BatchNo1 as [" & lblBatchNo.Text & "],MRP ,SRateA as [SalesRate],PurchaseRate,NetRate  from tblStockMaster where (FullSale='N' and ProductId='" & Replace(ProductId, "'", "''") & "')  order by BatchId " & SOrder
            End If
            mytable = getSQLResult(strQuery, False)
            gridBatch.DataSource = mytable

            Dim setcolno() As Integer = {200, 100, 100, 100, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable, gridBatch, setcolno, "Ralridex")
            gridBatch.ReadOnly = True
            gridBatch.Visible = True

            ' BatchMark flags a product with more than one open batch: 2 rows give "*", while 1 or
            ' 0 rows give "".
            If mytable.Rows.Count > 1 Then
                BatchMark = "*"
            Else
                BatchMark = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub fillgridInvNo()
        Try

            ' Shows the lines of the invoice typed into txtSearch, in line order.
            strQuery = "select SL,ProductName ,Mrp ,Rate ,Qty ,Amount,Profit from tblSalesDetails3 where InvNo = '" & Replace(txtSearch.Text, "'", "''") & "' order by Sl"
            mytable = getSQLResult(strQuery, False)
            gridDetails.DataSource = mytable
            ' Widths and read-only mode are set only when the invoice has lines. An empty result
            ' leaves the grid bound but unformatted.
            If mytable.Rows.Count > 0 Then
                Dim setcolno() As Integer = {50, 200, 100, 80, 90, 100, 50}
                SetGridColWidth(mytable, gridDetails, setcolno, "Ralridex")
                gridDetails.ReadOnly = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' With ExitAlert "True" the form closes only if Answer is Yes after MsgExitWindow runs.
        ' Otherwise it closes at once.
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
    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        If SecurityAlert = "Yes" Then
            ' The customer list is limited to non-deleted Sundry Debtors accounts. With
            ' SecurityAlert "Yes", accounts whose Status is Hide or Close are excluded. Otherwise
            ' only Status='Show' accounts appear.
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and Status<>'Hide' and Status<>'Close'  order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and Status='Show' order by AccountName", "AccountName", "")
        End If
        ' The flag is set after the fill, and the list then drops open for picking.
        FlagcomboAccount = True
        cboAccountName.DroppedDown = True
    End Sub
    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        ' FlagcomboProduct stays False while the product list is rebuilt and becomes True only
        ' after the fill.
        AcceptLastRate = False
        FlagcomboProduct = False
        Var1 = ""
        ' Var1 collects optional filters. For example, company "Abc" with no composition gives "
        ' and Company='Abc' ". Adding composition "Xyz" appends " and Composition='Xyz' ".
        If cboCompany.Text = "" Then
            Var1 = ""
        Else
            Var1 = " and Company='" & Replace(cboCompany.Text, "'", "''") & "' "
        End If
        If Not cboComposition.Text = "" Then
            Var1 = Var1 & " and Composition='" & Replace(cboComposition.Text, "'", "''") & "' "
        End If
        If SecurityAlert = "Yes" Then
            ' Invoice document types also need AllowInInv='Yes'. With SecurityAlert "Yes", Hide
            ' products are excluded as well as Close. Otherwise only Close products are excluded.
            If cboDetailsFrom.Text = "Retail Invoice" Or cboDetailsFrom.Text = "Tax Invoice" Or cboDetailsFrom.Text = "Invoice" Then
                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where AllowInInv='Yes' and  DeleteMode='N' and Status<>'Hide' and Status<>'Close' " & Var1 & "  order by ProductName ", "ProductName", "")
            Else

                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'  and Status<>'Hide' and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
            End If
        Else
            If cboDetailsFrom.Text = "Retail Invoice" Or cboDetailsFrom.Text = "Tax Invoice" Or cboDetailsFrom.Text = "Invoice" Then
                strQuery = "select ProductName from tblProductMaster where AllowInInv='Yes' and  DeleteMode='N'  and Status<>'Close'  " & Var1 & "   order by ProductName "

                FillCombo(cboProductName, conSoft, strQuery, "ProductName", "")
            Else

                FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'    and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
            End If
        End If
        FlagcomboProduct = True
        cboProductName.DroppedDown = True
        ' Allows loadindividualBatch to overwrite txtRate even in fast-track mode. The typed text
        ' is then cleared so selection starts blank.
        FlagBatchRateAccept = True
        cboProductName.Text = ""
    End Sub
    ''' <summary>
    ''' Fills MRP and rate A from the first row of the given query. No row clears both boxes. Errors
    ''' are shown in a message box and not rethrown.
    ''' </summary>
    Private Sub loadindividualProduct(ByVal strsql As String)
        Try

            Dim oleAdapter As OleDbDataAdapter
            Dim oleDs As New DataSet
            oleDs.Clear()
            oleAdapter = New OleDbDataAdapter(strsql, conSoft)
            oleAdapter.Fill(oleDs, "tblStockMaster")
            If oleDs.Tables("tblStockMaster").Rows.Count > 0 Then
                Dim row As DataRow = oleDs.Tables("tblStockMaster").Rows(0)
                txtMrp.Text = row("MRP").ToString()
                txtRate.Text = row("SRateA").ToString()
                oleAdapter.Dispose()
                oleDs.Dispose()
            Else
                txtMrp.Text = ""
                txtRate.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first returned batch row into the entry fields. The query must return BatchId,
    ''' BatchNo1, Exp, MRP, SRateA/B/C, Marzine, BatchInInv and NetRate, plus C1 to C5 and BatchNo2
    ''' for automobile firms.
    ''' </summary>
    Private Sub loadindividualBatch(ByVal strsql As String)
        Try

            Dim oleAdapter As OleDbDataAdapter
            Dim oleDs As New DataSet
            oleDs.Clear()
            oleAdapter = New OleDbDataAdapter(strsql, conSoft)
            oleAdapter.Fill(oleDs, "tblStockMaster")
            If oleDs.Tables("tblStockMaster").Rows.Count > 0 Then
                Dim row As DataRow = oleDs.Tables("tblStockMaster").Rows(0)
                BatchId = row("BatchId").ToString()
                cboBatchNo1.Text = row("BatchNo1").ToString()

                ' dtpEXP is set from the row's text first, because the expiry check below reads
                ' its Value.
                dtpEXP.Text = row("Exp").ToString()


                txtMrp.Text = row("MRP").ToString()
                If CompanyNature = "Medicine Retail" Or CompanyNature = "Medicine Wholesale / Distributor" Then
                    If lblExpiry.Visible = True Then
                        ' Formatting today as a short date drops the time part. DateDiff by month
                        ' counts calendar month boundaries. For example, from 15 Jan to 1 Mar
                        ' gives 2, which turns the expiry label red.
                        Dim mDate As Date = CDate(Format(Today, "dd-MMM-yy"))
                        Var1 = DateDiff(DateInterval.Month, mDate, dtpEXP.Value)
                        If Val(Var1) <= 2 Then
                            lblExpiry.ForeColor = Color.Red
                        Else
                            lblExpiry.ForeColor = Color.Black
                        End If
                    End If
                End If
                ' The rate is filled when fast track is off, or when FlagBatchRateAccept is True
                ' (set on product focus). BillingOn picks rate A, B or C, and any other value
                ' falls back to A.
                If MDIForm2.chkFastTrack.Checked = False Or FlagBatchRateAccept = True Then
                    If BillingOn = "Sales Rate A" Then
                        txtRate.Text = row("SRateA").ToString()
                    ElseIf BillingOn = "Sales Rate B" Then
                        txtRate.Text = row("SRateB").ToString()
                    ElseIf BillingOn = "Sales Rate C" Then
                        txtRate.Text = row("SRateC").ToString()
                    Else
                        txtRate.Text = row("SRateA").ToString()
                    End If
                End If
                Marzine = row("Marzine").ToString()
                ' With a nonzero GenricMarzine and VAT type "STF", the rate becomes NetRate plus
                ' that percent. For example, NetRate 100 with 20 gives 120. NetRate is the field
                ' last set by loadNetRate, not this row's NetRate column.
                If Not Val(GenricMarzine) = "0" And cboVat.Text = "STF" Then
                    txtRate.Text = Val(NetRate) + Val(Val(NetRate) * Val(GenricMarzine) / 100)
                End If
                ' Net Sales entries zero the CST, surcharge and excise boxes. Other types keep
                ' their current values.
                If cboDetailsFrom.Text = "Net Sales" Then
                    txtCst.Text = "0.00"
                    txtSurcharge.Text = "0.00"
                    txtExice.Text = "0.00"
                Else
                End If

                BatchInInv = row("BatchInInv").ToString()
                ' The batch's net rate goes into NetPurRate, which is separate from the NetRate
                ' field used in the markup above.
                NetPurRate = row("NetRate").ToString()
                ' The default discount comes from CashDisc in CASH mode and from CreditDisc in any
                ' other mode.
                If cboMode.Text = "CASH" Then
                    txtDisc.Text = CashDisc
                Else
                    txtDisc.Text = CreditDisc


                End If
                If CompanyNature = "Automobiles Sales" Then
                    ' Automobile firms also load the extra columns C1 to C4. C5 goes into V7, and
                    ' BatchNo2 goes into the second batch box.
                    txtC1.Text = row("C1").ToString().ToString()
                    txtC2.Text = row("C2").ToString().ToString()
                    txtC3.Text = row("C3").ToString().ToString()
                    txtC4.Text = row("C4").ToString().ToString()
                    V7 = row("C5").ToString().ToString()
                    cboBatchNo2.Text = row("BatchNo2").ToString().ToString()
                End If
                ' txtFormat runs only after every field has been filled.
                txtFormat()
                oleAdapter.Dispose()
                oleDs.Dispose()
            Else
                ' With no batch row, the batch, rate, tax, bonus and discount fields and PurRate
                ' are cleared, so no values remain from the previous product.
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
    ''' Stores the first row's NetRate in the shared NetRate field, or "" when there is no row.
    ''' loadindividualBatch reads this field for the STF markup.
    ''' </summary>
    Private Sub loadNetRate(ByVal strsql As String)
        Try

            Dim oleAdapter As OleDbDataAdapter
            Dim oleDs As New DataSet
            oleDs.Clear()
            oleAdapter = New OleDbDataAdapter(strsql, conSoft)
            oleAdapter.Fill(oleDs, "tblStockMaster")
            If oleDs.Tables("tblStockMaster").Rows.Count > 0 Then
                Dim row As DataRow = oleDs.Tables("tblStockMaster").Rows(0)
                NetRate = row("NetRate").ToString()
                oleAdapter.Dispose()
                oleDs.Dispose()
            Else
                NetRate = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the first returned row from tblSalesDetails3 in the last-sale panel. The query decides
    ''' which sale comes first. Money fields are parsed with CDec and shown with two decimals.
    ''' </summary>
    Private Sub loadindividualLastRate(ByVal strsql As String)
        Try

            Dim oleAdapter As OleDbDataAdapter
            Dim oleDs As New DataSet
            oleDs.Clear()
            oleAdapter = New OleDbDataAdapter(strsql, conSoft)
            oleAdapter.Fill(oleDs, "tblSalesDetails3")
            If oleDs.Tables("tblSalesDetails3").Rows.Count > 0 Then
                Dim row As DataRow = oleDs.Tables("tblSalesDetails3").Rows(0)
                txtLSInvNo.Text = row("InvNo").ToString()
                DtpLSDate.Value = CDate(row("Dated"))
                txtLSMrp.Text = Format(CDec(row("Mrp").ToString()), "0.00")
                txtLSRate.Text = Format(CDec(row("Rate").ToString()), "0.00")
                txtLSQty.Text = row("Qty").ToString()
                txtLSFree.Text = row("Free").ToString()
                txtLSDisc.Text = Format(CDec(row("SplDisc").ToString()), "0.00")
                Var1 = row("DiscMark").ToString()
                ' A zero SplDisc is replaced by DiscMark text when DiscMark is not empty. For
                ' example, SplDisc 0 with DiscMark "10%" shows 10%.
                If Val(txtLSDisc.Text) = "0" And Not Var1 = "" Then
                    txtLSDisc.Text = Var1
                End If
                txtLSRpl.Text = row("Rpl").ToString()
                txtLSBonus1.Text = row("Bonus1").ToString()
                txtLSBonus2.Text = row("Bonus2").ToString()
                ' The panel is made visible only when a row is found. The empty branch clears the
                ' text boxes but leaves the date and the panel's visibility as they were.
                GroupLastSale.Visible = True
            Else
                txtLSInvNo.Text = ""
                txtLSMrp.Text = ""
                txtLSRate.Text = ""
                txtLSQty.Text = ""
                txtLSFree.Text = ""
                txtLSDisc.Text = ""
                txtLSRpl.Text = ""
                txtLSBonus1.Text = ""
                txtLSBonus2.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same as loadindividualLastRate, except SplDisc is always shown as a number with no DiscMark
    ''' substitution.
    ''' </summary>
    Private Sub loadindividualLastRate2(ByVal strsql As String)
        Try

            Dim oleAdapter As OleDbDataAdapter
            Dim oleDs As New DataSet
            oleDs.Clear()
            oleAdapter = New OleDbDataAdapter(strsql, conSoft)
            oleAdapter.Fill(oleDs, "tblSalesDetails3")
            If oleDs.Tables("tblSalesDetails3").Rows.Count > 0 Then
                Dim row As DataRow = oleDs.Tables("tblSalesDetails3").Rows(0)
                txtLSInvNo.Text = row("InvNo").ToString()
                DtpLSDate.Value = CDate(row("Dated"))
                txtLSMrp.Text = Format(CDec(row("Mrp").ToString()), "0.00")
                txtLSRate.Text = Format(CDec(row("Rate").ToString()), "0.00")
                txtLSQty.Text = row("Qty").ToString()
                txtLSFree.Text = row("Free").ToString()
                txtLSDisc.Text = Format(CDec(row("SplDisc").ToString()), "0.00")
                txtLSRpl.Text = row("Rpl").ToString()
                txtLSBonus1.Text = row("Bonus1").ToString()
                txtLSBonus2.Text = row("Bonus2").ToString()
                GroupLastSale.Visible = True
            Else
                txtLSInvNo.Text = ""
                txtLSMrp.Text = ""
                txtLSRate.Text = ""
                txtLSQty.Text = ""
                txtLSFree.Text = ""
                txtLSDisc.Text = ""
                txtLSRpl.Text = ""
                txtLSBonus1.Text = ""
                txtLSBonus2.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub loadPrevLastRate(ByVal strsql As String)
        Try

            Dim oleAdapter As OleDbDataAdapter
            Dim oleDs As New DataSet
            oleDs.Clear()
            ' Reads the last sale from tblLS through conSoft1, not conSoft.
            oleAdapter = New OleDbDataAdapter(strsql, conSoft1)
            oleAdapter.Fill(oleDs, "tblLS")
            If oleDs.Tables("tblLS").Rows.Count > 0 Then
                Dim row As DataRow = oleDs.Tables("tblLS").Rows(0)
                txtLSInvNo.Text = row("InvNo").ToString()
                DtpLSDate.Value = CDate(row("Dated"))
                txtLSMrp.Text = Format(CDec(row("Mrp").ToString()), "0.00")
                txtLSRate.Text = Format(CDec(row("Rate").ToString()), "0.00")
                txtLSQty.Text = row("Qty").ToString()
                txtLSFree.Text = row("Free").ToString()
                ' Here the discount column is Disc, not SplDisc. A zero value is still replaced by
                ' DiscMark when DiscMark is present.
                txtLSDisc.Text = Format(CDec(row("Disc").ToString()), "0.00")
                Var1 = row("DiscMark").ToString()
                If Val(txtLSDisc.Text) = "0" And Not Var1 = "" Then
                    txtLSDisc.Text = Var1
                End If
                txtLSRpl.Text = row("Rpl").ToString()
                txtLSBonus1.Text = row("Bonus1").ToString()
                txtLSBonus2.Text = row("Bonus2").ToString()
                ' The result fills the same last-sale controls as the two methods above, so
                ' whichever of them runs last decides what is displayed.
                GroupLastSale.Visible = True
            Else
                txtLSInvNo.Text = ""
                txtLSMrp.Text = ""
                txtLSRate.Text = ""
                txtLSQty.Text = ""
                txtLSFree.Text = ""
                txtLSDisc.Text = ""
                txtLSRpl.Text = ""
                txtLSBonus1.Text = ""
                txtLSBonus2.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
