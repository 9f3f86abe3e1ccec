' Reads purchase-form setting rows from a control table and copies the first row's values either
' into PurchaseStop* string fields or into on-screen labels. It also switches the entry panel's
' text boxes, combos and date pickers between editable and locked, and soft-deletes the current
' purchase. The rest shows a product's earlier purchases, either as a single last-rate summary or
' as a grid. The grid loaders write to the shared strQuery and mytable fields and expect
' ProductId, and for the per-supplier views txtAccountNo, to be set before they are called.
Imports System.Data.OleDb
Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form
    ' =============================================================================
    ' purpose:Load Control values according to setting control master
    ' =============================================================================
    Private Sub LoadStop(ByVal strsql As String)
        ' The caller's SQL decides which settings row is read; only the first returned row is
        ' used.
        Try
            Dim da As OleDbDataAdapter
            Dim dr As DataRow
            Dim ds As New DataSet
            ds.Clear()
            ' This reads through conSoft1, not the conSoft connection used by
            ' loadindividualLastRate. The result table is always named tblPurchaseControl,
            ' whatever the query selects.
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblPurchaseControl")
            ' When no row comes back, every PurchaseStop* field keeps its previous value.
            If ds.Tables("tblPurchaseControl").Rows.Count > 0 Then
                dr = ds.Tables("tblPurchaseControl").Rows(0)
                ' A DBNull column gives an empty string through ToString, so a null setting
                ' becomes "" rather than an error.
                PurchaseStopAccountName = dr("AccountName").ToString()
                PurchaseStopMode = dr("Mode").ToString()
                PurchaseStopSalesMan = dr("SalesMan").ToString()
                PurchaseStopCompany = dr("Company").ToString()
                PurchaseStopA1 = dr("A1").ToString()
                PurchaseStopA2 = dr("A2").ToString()
                PurchaseStopA3 = dr("A3").ToString()
                PurchaseStopA4 = dr("A4").ToString()
                PurchaseStopA5 = dr("A5").ToString()
                PurchaseStopCompany = dr("Company").ToString()
                PurchaseStopCurrentBalance = dr("CurrentBalance").ToString()
                PurchaseStopTransport = dr("Transport").ToString()
                PurchaseStopLRNo = dr("LRNo").ToString()
                PurchaseStopLRDate = dr("LRDate").ToString()
                PurchaseStopCases = dr("Cases").ToString()
                PurchaseStopCode = dr("Code").ToString()
                PurchaseStopProductName = dr("ProductName").ToString()
                PurchaseStopMRP = dr("MRP").ToString()
                PurchaseStopRate = dr("Rate").ToString()
                PurchaseStopQty = dr("Qty").ToString()
                PurchaseStopFree = dr("Free").ToString()
                PurchaseStopDisc = dr("Disc").ToString()
                PurchaseStopSchemeDisc = dr("SchemeDisc").ToString()
                ' Column names and field names do not always match: Size1 feeds PurchaseStopSize,
                ' and the SSRateA/B/C columns feed PurchaseStopSRateA/B/C.
                PurchaseStopSize = dr("Size1").ToString()
                PurchaseStopCB = dr("CB").ToString()
                PurchaseStopBonus = dr("Bonus").ToString()
                PurchaseStopCurrentQty = dr("CurrentQty").ToString()
                PurchaseStopC1 = dr("C1").ToString()
                PurchaseStopC2 = dr("C2").ToString()
                PurchaseStopC3 = dr("C3").ToString()
                PurchaseStopC4 = dr("C4").ToString()
                PurchaseStopC5 = dr("C5").ToString()
                PurchaseStopBatchNo1 = dr("BatchNo1").ToString()
                PurchaseStopBatchNo2 = dr("BatchNo2").ToString()
                PurchaseStopExpiry = dr("Expiry").ToString()
                PurchaseStopVAT = dr("VAT").ToString()
                PurchaseStopGodown = dr("Godown").ToString()
                PurchaseStopCST = dr("CST").ToString()
                PurchaseStopExice = dr("Exice").ToString()
                PurchaseStopSurcharge = dr("Surcharge").ToString()
                PurchaseStopRemarks = dr("Remarks").ToString()
                PurchaseStopStepDisc = dr("StepDisc").ToString()
                PurchaseStopSRateA = dr("SSRateA").ToString()
                PurchaseStopSRateB = dr("SSRateB").ToString()
                PurchaseStopSRateC = dr("SSRateC").ToString()
                PurchaseStopSDisc = dr("SDisc").ToString()
                PurchaseStopSCst = dr("SCST").ToString()
                PurchaseStopSExice = dr("SExice").ToString()
                PurchaseStopSSurcharge = dr("SSurcharge").ToString()
                PurchaseStopSBonus = dr("SBonus").ToString()
                PurchaseStopSBatchInInv = dr("SBatchInInv").ToString()
                ' The adapter and data set are disposed only on this path; with zero rows they are
                ' simply dropped.
                da.Dispose()
                ds.Dispose()
            End If
        Catch
            ' Any failure, such as a missing column name in the row, lands here. Assignments made
            ' before the failing column stay in place.
            MsgBox(Err.Description)
        End Try

    End Sub
    ' =============================================================================
    ' purpose:Load Control values 
    ' =============================================================================
    Private Sub LoadText(ByVal strsql As String)
        ' Uses the same source and column mapping as LoadStop, but writes the values to labels
        ' instead of fields.
        Try
            Dim da As OleDbDataAdapter
            Dim dr As DataRow
            Dim ds As New DataSet
            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblPurchaseControl")
            ' With no rows the labels keep whatever text they had.
            If ds.Tables("tblPurchaseControl").Rows.Count > 0 Then
                dr = ds.Tables("tblPurchaseControl").Rows(0)
                lblAcName.Text = dr("AccountName").ToString()
                lblMode.Text = dr("Mode").ToString()
                lblA1.Text = dr("A1").ToString()
                lblA2.Text = dr("A2").ToString()
                lblA3.Text = dr("A3").ToString()
                lblA4.Text = dr("A4").ToString()
                lblA5.Text = dr("A5").ToString()
                lblCompany.Text = dr("Company").ToString()
                lblTransport.Text = dr("Transport").ToString()
                lblLRNo.Text = dr("LRNo").ToString()
                lblLRDate.Text = dr("LRDate").ToString()
                lblCases.Text = dr("Cases").ToString()
                lblCode.Text = dr("Code").ToString()
                lblProductName.Text = dr("ProductName").ToString()
                lblMRP.Text = dr("MRP").ToString()
                lblRate.Text = dr("Rate").ToString()
                lblQty.Text = dr("Qty").ToString()
                lblFree.Text = dr("Free").ToString()
                lblDisc.Text = dr("Disc").ToString()
                lblSchemeDisc.Text = dr("SchemeDisc").ToString()
                lblSize.Text = dr("Size1").ToString()
                lblCB.Text = dr("CB").ToString()
                lblBonus.Text = dr("Bonus").ToString()
                lblCurrentQty.Text = dr("CurrentQty").ToString()
                lblC1.Text = dr("C1").ToString()
                lblC2.Text = dr("C2").ToString()
                lblC3.Text = dr("C3").ToString()
                lblC4.Text = dr("C4").ToString()
                lblC5.Text = dr("C5").ToString()
                ' Only BatchNo1 is shown. This method reads no BatchNo2, CST, Exice or Surcharge
                ' columns, unlike LoadStop.
                lblBatchNo.Text = dr("BatchNo1").ToString()
                lblExpiry.Text = dr("Expiry").ToString()
                lblVAT.Text = dr("VAT").ToString()
                lblGodown.Text = dr("Godown").ToString()
                lblRemarks.Text = dr("Remarks").ToString()
                lblStepDisc.Text = dr("StepDisc").ToString()
                lblSRateA.Text = dr("SSRateA").ToString()
                lblSRateB.Text = dr("SSRateB").ToString()
                lblSRateC.Text = dr("SSRateC").ToString()
                lblSDisc.Text = dr("SDisc").ToString()
                lblSCST.Text = dr("SCST").ToString()
                lblSExice.Text = dr("SExice").ToString()
                lblSSurcharge.Text = dr("SSurcharge").ToString()
                lblSBonus.Text = dr("SBonus").ToString()
                lblSBatchInInv.Text = dr("SBatchInInv").ToString()
                da.Dispose()
                ds.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ' =============================================================================
    ' purpose:ReadOnly panel1 text boxes
    ' =============================================================================
    Private Sub ReadOnlyPanel1(ByVal status As Boolean)
        ' True locks every listed box and False unlocks it, the reverse sense of
        ' EnabledTruePanel1's argument.
        txtInvNo.ReadOnly = status
        txtTransport.ReadOnly = status
        txtLRNo.ReadOnly = status
        txtLrDate.ReadOnly = status
        txtCases.ReadOnly = status
        txtA1.ReadOnly = status
        txtA2.ReadOnly = status
        txtA3.ReadOnly = status
        txtA4.ReadOnly = status
        txtA5.ReadOnly = status
        txtCode.ReadOnly = status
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
        txtSchemeDisc.ReadOnly = status
        txtDisc1.ReadOnly = status
        txtDisc2.ReadOnly = status
        txtDisc3.ReadOnly = status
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
        txtBatchNo1.ReadOnly = status
        txtBatchNo2.ReadOnly = status
        txtSC1.ReadOnly = status
        txtSC2.ReadOnly = status
        txtSC3.ReadOnly = status
        txtSC4.ReadOnly = status

    End Sub
    ' =============================================================================
    ' purpose:Enable panel1 combo boxes and date pickers
    ' =============================================================================
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        ' True enables these combos and pickers, so callers pair ReadOnlyPanel1(False) with
        ' EnabledTruePanel1(True) to unlock the whole panel.
        cboAccountName.Enabled = status
        cboMode.Enabled = status
        cboCompany.Enabled = status
        dtpBDate.Enabled = status
        dtpRDate.Enabled = status
        cboProductName.Enabled = status
        ' AutoBatch is compared as the text "False". When it holds anything else, cboBatchNo1
        ' keeps its current enabled state.
        If AutoBatch = "False" Then
            cboBatchNo1.Enabled = status
        End If
        cboBatchNo2.Enabled = status
        dtpEXP.Enabled = status
        cboVat.Enabled = status
        cboGodown.Enabled = status
        dtpSC5.Enabled = status

    End Sub
    ' =============================================================================
    ' purpose:Delete detail in purchase master and detail
    ' =============================================================================
    Private Sub DeleteMode()
        Try
            Dim ans As DialogResult
            ' The confirmation appears only when DeleteAlert is exactly the text "True"; any other
            ' value deletes without asking.
            If DeleteAlert = "True" Then
                ans = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If ans = Windows.Forms.DialogResult.No Then Exit Sub
            End If
            ' Assigning Now to a String formats the date with the current culture, and that text
            ' is what gets stored in DateTime1.
            Dim strDate As String = Now
            ' Rows are not removed; they are flagged DeleteMode='Y'. Single quotes in the purchase
            ' number are doubled so the SQL literal stays intact, e.g. A'1 becomes A''1.
            getSQLResult("update tblPurchaseMaster set DeleteMode='Y',DateTime1='" & strDate & "' where PurNo='" & Replace(txtPurNo.Text, "'", "''") & "'  ", False)
            ' The detail rows get the same flag but no timestamp; only the master records when the
            ' deletion happened.
            getSQLResult("update tblPurchaseDetails set DeleteMode='Y' where PurNo='" & Replace(txtPurNo.Text, "'", "''") & "'  ", False)
        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Fills the last-purchase summary boxes from the first row of the caller's query, so the
    ''' caller's ordering decides which purchase counts as last.
    ''' </summary>
    Private Sub loadindividualLastRate(ByVal strsql As String)

        Try
            Dim da As OleDbDataAdapter

            Dim dr As DataRow
            Dim ds As New DataSet
            ds.Clear()
            ' This reads through conSoft, unlike the settings loaders, which use conSoft1.
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblPurchaseDetails")
            If ds.Tables("tblPurchaseDetails").Rows.Count > 0 Then
                dr = ds.Tables("tblPurchaseDetails").Rows(0)
                txtLSInvNo.Text = dr("InvNo").ToString()
                ' Dated must be text that CDate can parse; otherwise the Catch runs and the fields
                ' below are left unset.
                DtpLSDate.Value = CDate(dr("Dated").ToString())
                ' CDec fails on an empty Mrp or Rate. A rate of 12.5 is displayed as 12.50.
                txtLSMrp.Text = Format(CDec(dr("Mrp").ToString()), "0.00")
                txtLSRate.Text = Format(CDec(dr("Rate").ToString()), "0.00")
                txtLSQty.Text = dr("Qty").ToString()
                txtLSFree.Text = dr("Free").ToString()
                txtLSScheme.Text = dr("SchemeDisc").ToString()
                ' Val turns an empty or non-numeric SplDisc into 0, so it shows 0.00 instead of
                ' raising an error.
                txtLSDisc.Text = Format(CDec(Val(dr("SplDisc").ToString())), "0.00")
                txtLSBonus1.Text = dr("Bonus1").ToString()
                txtLSbonus2.Text = dr("Bonus2").ToString()
                ' The group is shown only when a row exists. The Else branch clears the boxes but
                ' leaves the group's visibility and DtpLSDate unchanged.
                GroupLastPurchase.Visible = True
            Else
                txtLSInvNo.Text = ""
                txtLSMrp.Text = ""
                txtLSRate.Text = ""
                txtLSQty.Text = ""
                txtLSFree.Text = ""
                txtLSScheme.Text = ""
                txtLSDisc.Text = ""
                txtLSBonus1.Text = ""
                txtLSbonus2.Text = ""
            End If
        Catch
            ' Only the boxes filled before the failing conversion hold new values.
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Grid of this supplier's purchases of the current product from tblPurchaseDetails, newest
    ''' first.
    ''' </summary>
    Private Sub fillLastPurchaseF2()
        Dim colWidth() As Integer
        Try

            ' SplDisc is aliased as Disc so the columns line up with the tblLP versions in F3 and
            ' F5, which select Disc directly.
            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblPurchaseDetails where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "'  and ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Dated  desc"
            ' mytable is shared with the other loaders and replaced on each call; it is also the
            ' grid's data source.
            mytable = getSQLResult(strQuery, False)
            gridLastRate.DataSource = mytable
            ' The twelve widths follow the select list in order, from Prefix at 85 to Disc at 60.
            ' Adding or removing a column means editing this array too.
            colWidth = New Integer() {85, 80, 80, 110, 100, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, gridLastRate, colWidth, "User1")
            gridLastRate.Visible = True
            gridLastRate.BringToFront()
            ' Escape now triggers cmdExitPrint, which is made visible next to the grid for closing
            ' it.
            Me.CancelButton = cmdExitPrint
            cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The same view as F2, but the per-supplier history comes from tblLP through getSQLResult1.
    ''' </summary>
    Private Sub fillLastPurchaseF3()
        Dim colWidth() As Integer
        Try

            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLP where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "'  and ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Dated  desc"
            mytable = getSQLResult1(strQuery, False)
            gridLastRate.DataSource = mytable
            colWidth = New Integer() {85, 80, 80, 110, 100, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, gridLastRate, colWidth, "User1")
            gridLastRate.Visible = True
            gridLastRate.BringToFront()
            Me.CancelButton = cmdExitPrint
            cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Like F2 but without the supplier filter, so it lists every supplier's purchases of the
    ''' product.
    ''' </summary>
    Private Sub fillLastPurchaseF4()
        Dim colWidth() As Integer
        Try

            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblPurchaseDetails where ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Dated  desc"
            mytable = getSQLResult(strQuery, False)
            gridLastRate.DataSource = mytable
            colWidth = New Integer() {85, 80, 80, 110, 100, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, gridLastRate, colWidth, "User1")
            gridLastRate.Visible = True
            gridLastRate.BringToFront()
            Me.CancelButton = cmdExitPrint
            cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Like F3 but without the supplier filter, reading every tblLP row for the product.
    ''' </summary>
    Private Sub fillLastPurchaseF5()
        Dim colWidth() As Integer
        Try

            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLP where  ProductId = '" & Replace(ProductId, "'", "''") & "' Order by Dated  desc"
            mytable = getSQLResult1(strQuery, False)
            gridLastRate.DataSource = mytable
            colWidth = New Integer() {85, 80, 80, 110, 100, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, gridLastRate, colWidth, "User1")
            gridLastRate.Visible = True
            gridLastRate.BringToFront()
            Me.CancelButton = cmdExitPrint
            cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
