Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.ComponentModel
Imports Excel = Microsoft.Office.Interop.Excel
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form
#Region "Load Individual Last Rate"
    ''' <summary>
    ''' Runs the caller's query on conSoft and uses only the first row to fill the last-sale panel.
    ''' MRP, rate and special discount are shown with two decimals, so a stored 12.5 appears as
    ''' "12.50". If no row comes back, the text boxes are blanked but DtpLSDate and
    ''' GroupLastSale.Visible keep their earlier state. An empty Mrp, Rate or SplDisc value makes
    ''' CDec throw. Control then goes to the Catch, which shows the message, and the fields filled
    ''' before the failing column keep their new values.
    ''' </summary>
    Private Sub loadindividualLastRate(ByVal strsql As String)
        Try

            Dim da As OleDbDataAdapter
            Dim rec As DataRow
            Dim ds As New DataSet()
            ds.Clear()

            ' The whole SQL comes from the caller. "tblSalesDetails" only names the table inside
            ' the local DataSet and need not match the table in the query.
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblSalesDetails")
            If ds.Tables("tblSalesDetails").Rows.Count > 0 Then
                rec = ds.Tables("tblSalesDetails").Rows(0)
                'Fill to fields
                txtLSInvNo.Text = rec("InvNo").ToString()
                ' Dated is assigned straight from the row object, so the query must return a date
                ' there for the assignment to succeed.
                DtpLSDate.Value = rec("Dated")
                txtLSMrp.Text = Format(CDec(rec("Mrp").ToString), "0.00")
                txtLSRate.Text = Format(CDec(rec("Rate").ToString), "0.00")
                txtLSQty.Text = rec("Qty").ToString()
                txtLSFree.Text = rec("Free").ToString()
                txtLSDisc.Text = Format(CDec(rec("SplDisc").ToString), "0.00")
                ' When the numeric special discount is zero and the row has a non-empty DiscMark
                ' text, that text replaces the formatted value. For example, SplDisc 0 gives
                ' "0.00", Val of that is 0, which matches "0", so a DiscMark of "X" is shown
                ' instead.
                Var1 = rec("DiscMark").ToString()
                If Val(txtLSDisc.Text) = "0" And Var1 <> "" Then txtLSDisc.Text = Var1
                txtLSRpl.Text = rec("Rpl").ToString()
                txtLSBonus1.Text = rec("Bonus1").ToString()
                txtLSBonus2.Text = rec("Bonus2").ToString()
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

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the same last-sale fields the same way as loadindividualLastRate and blanks them the
    ''' same way when nothing matches. It does no DiscMark substitution, so a zero special discount
    ''' always shows as "0.00".
    ''' </summary>
    Private Sub loadindividualLastRate2(ByVal strsql As String)
        Try

            Dim da As OleDbDataAdapter
            Dim rec As DataRow
            Dim ds As New DataSet()
            ds.Clear()

            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblSalesDetails3")
            If ds.Tables("tblSalesDetails3").Rows.Count > 0 Then
                rec = ds.Tables("tblSalesDetails3").Rows(0)
                'Fill to fields
                txtLSInvNo.Text = rec("InvNo").ToString()
                DtpLSDate.Value = rec("Dated")
                txtLSMrp.Text = Format(CDec(rec("Mrp").ToString), "0.00")
                txtLSRate.Text = Format(CDec(rec("Rate").ToString), "0.00")
                txtLSQty.Text = rec("Qty").ToString()
                txtLSFree.Text = rec("Free").ToString()
                txtLSDisc.Text = Format(CDec(rec("SplDisc").ToString), "0.00")
                txtLSRpl.Text = rec("Rpl").ToString()
                txtLSBonus1.Text = rec("Bonus1").ToString()
                txtLSBonus2.Text = rec("Bonus2").ToString()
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

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same fill pattern, but it reads through conSoft1 instead of conSoft. The discount comes from
    ''' a column named Disc rather than SplDisc, and a zero discount is again replaced by a
    ''' non-empty DiscMark.
    ''' </summary>
    Private Sub loadPrevLastRate(ByVal strsql As String)
        Try

            Dim da As OleDbDataAdapter
            Dim rec As DataRow
            Dim ds As New DataSet()
            ds.Clear()

            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblLS")
            If ds.Tables("tblLS").Rows.Count > 0 Then
                rec = ds.Tables("tblLS").Rows(0)
                'Fill to fields
                txtLSInvNo.Text = rec("InvNo").ToString()
                DtpLSDate.Value = rec("Dated")
                txtLSMrp.Text = Format(CDec(rec("Mrp").ToString), "0.00")
                txtLSRate.Text = Format(CDec(rec("Rate").ToString), "0.00")
                txtLSQty.Text = rec("Qty").ToString()
                txtLSFree.Text = rec("Free").ToString()
                txtLSDisc.Text = Format(CDec(rec("Disc").ToString), "0.00")
                Var1 = rec("DiscMark").ToString()
                If Val(txtLSDisc.Text) = "0" And Var1 <> "" Then txtLSDisc.Text = Var1
                txtLSRpl.Text = rec("Rpl").ToString()
                txtLSBonus1.Text = rec("Bonus1").ToString()
                txtLSBonus2.Text = rec("Bonus2").ToString()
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

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region
#Region "Load Individual Account Type"
    ''' <summary>
    ''' Loads the first product row into the product text boxes and into form-level variables such
    ''' as ProductId, Groupp and Cess that later steps read. SearchProductFromProductMaster, for
    ''' example, uses ProductId to find the latest batch. The query must return every column read
    ''' below. A missing column throws on rec(...), and the Catch reports it with some fields
    ''' already filled.
    ''' </summary>
    Private Sub loadindividualProductId(ByVal strsql As String)
        Try

            Dim da As OleDbDataAdapter
            Dim rec As DataRow
            Dim ds As New DataSet()
            ds.Clear()

            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblProductMaster")
            If ds.Tables("tblProductMaster").Rows.Count > 0 Then
                rec = ds.Tables("tblProductMaster").Rows(0)
                'Fill to fields
                txtCompany.Text = rec("Company").ToString().ToString()
                txtPacking.Text = rec("Packing").ToString().ToString()
                txtRackNo.Text = rec("RackNo").ToString().ToString()
                txtCBPack.Text = rec("CBPack").ToString().ToString()
                txtUnit.Text = rec("Unit").ToString().ToString()
                txtGST.Text = rec("GST").ToString().ToString()
                txtHSNCode.Text = rec("HSNCode").ToString().ToString()
                cboProductName.Text = rec("ProductName").ToString().ToString()
                ProductId = rec("ProductId").ToString().ToString()
                Groupp = rec("Groupp").ToString().ToString()
                Company = rec("Company").ToString().ToString()
                Composition = rec("Composition").ToString().ToString()
                RackNo = rec("RackNo").ToString().ToString()
                CbPack = rec("CBPack").ToString().ToString()
                Unit = rec("Unit").ToString().ToString()
                Highlight = rec("Highlight").ToString().ToString()
                MinMarzine = rec("MinMarzine").ToString().ToString()
                ' cboVat first takes the SalesVat rate. In GST mode it is overwritten just below
                ' with the GST column, so GST wins whenever that setting is on.
                cboVat.Text = rec("SalesVat").ToString().ToString()
                txtC5.Text = rec("Packing").ToString().ToString()
                If GST = "True" Then
                    cboVat.Text = rec("GST").ToString().ToString()
                    Cess = rec("Cess").ToString().ToString()
                    Cess2 = rec("Cess2").ToString().ToString()
                    Category = rec("Category").ToString().ToString()
                    HSNCode = rec("HSNCode").ToString().ToString()
                    Commodity = rec("Commodity").ToString().ToString()
                End If
                ' Under the "Automobiles Sales" company nature, C1 to C6 are copied into V1 to V6.
                ' RackNo and Highlight are also reassigned from CBPack and ProductCode, replacing
                ' the values set a few lines above. Under any other nature, V1 to V6 keep whatever
                ' they held before.
                If CompanyNature = "Automobiles Sales" Then
                    V1 = rec("C1").ToString().ToString()
                    V2 = rec("C2").ToString().ToString()
                    V3 = rec("C3").ToString().ToString()
                    V4 = rec("C4").ToString().ToString()
                    V5 = rec("C5").ToString().ToString()
                    V6 = rec("C6").ToString().ToString()
                    RackNo = rec("CBPack").ToString().ToString()
                    Highlight = rec("ProductCode").ToString().ToString()
                End If
                da.Dispose()
                ds.Dispose()
            Else
                txtCompany.Text = ""
                txtPacking.Text = ""
                txtRackNo.Text = ""
                txtCBPack.Text = ""
                txtUnit.Text = ""
                ProductId = ""
                Groupp = ""
                Company = ""
                Composition = ""
                RackNo = ""
                CbPack = ""
                Unit = ""
                Highlight = ""
                MinMarzine = ""
                cboVat.Text = ""
                txtC5.Text = ""
                If GST = "True" Then
                    cboVat.Text = ""
                    Cess = ""
                    Cess2 = ""
                    Category = ""
                    HSNCode = ""
                    Commodity = ""
                End If
                V1 = ""
                V2 = ""
                V3 = ""
                V4 = ""
                V5 = ""
                V6 = ""

            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Reads PurchaseRate from the first matching product row into PurRate. When no row matches,
    ''' PurRate keeps its previous value rather than being cleared.
    ''' </summary>
    Private Sub loadindividualPurchaseRate(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim rec As DataRow
            Dim ds As New DataSet()
            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblProductMaster")
            If ds.Tables("tblProductMaster").Rows.Count > 0 Then
                rec = ds.Tables("tblProductMaster").Rows(0)
                'Fill to fields
                PurRate = rec("PurchaseRate").ToString()
                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Runs three dependent lookups in order. First it loads the product by name, which sets
    ''' ProductId. Then it asks tblStockMaster for the highest BatchId of that product, and finally
    ''' it loads that stock row. Each query uses the value set by the step before it, so the order
    ''' cannot change. Single quotes in the product name are doubled before they go into the SQL
    ''' text.
    ''' </summary>
    Private Sub SearchProductFromProductMaster2()
        Try
            ModFunction.strQuery = "select * from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' "
            loadindividualProductId(strQuery)

            ModFunction.strQuery = "Select Max(BatchId) from tblStockMaster where ProductId= '" & ProductId & "' "
            Dim batchds As New DataSet
            Dim BatchCmd As OleDbCommand = New OleDbCommand(strQuery, conSoft)
            Dim BatchAdapter As New OleDbDataAdapter(BatchCmd)
            BatchAdapter.Fill(batchds)
            ' When the product has no stock rows, MAX returns DBNull. BatchId then becomes an
            ' empty string, and the stock lookup that follows matches no batch.
            BatchId = IIf(IsDBNull(BatchCmd.ExecuteScalar), "", BatchCmd.ExecuteScalar())

            ModFunction.strQuery = "select * from tblStockMaster where BatchId='" & BatchId & "' "
            loadindividualProduct(strQuery)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same three-step lookup with explicit column lists and uses getSQLResult for the
    ''' maximum. A DBNull maximum turns into an empty string through ToString, which again leads to
    ''' a stock query that finds nothing.
    ''' </summary>
    Private Sub SearchProductFromProductMaster()
        Try
            loadindividualProductId("select ProductName,Groupp,ProductId,Unit, Company,Composition,RackNo, CBPack, Highlight, MinMarzine,  SalesVat,Packing,GST,Cess,Cess2,Category,HSNCode,Commodity,C1,C2,C3,C4,C5,C6,C7,C8,C9,C10,ProductCode from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' ")

            mytable = getSQLResult("Select Max(BatchId) from tblStockMaster where ProductId= '" & ProductId & "' ", False)
            BatchId = mytable.Rows(0)(0).ToString()
            loadindividualProduct("select MRP,SRateA from tblStockMaster where BatchId='" & BatchId & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SearchProductFromSales()
        ' Loads the saved sales line for this invoice number and Sl. The purchase-rate lookup that
        ' follows uses ProductId as it stands after that call.
        loadindividualSave("select * from tblSalesDetails where (InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "'and Sl=" & Sl & ") ")
        strQuery1 = "select * from tblProductMaster where Productid='" & ProductId & "' "
        loadindividualPurchaseRate(strQuery1)
    End Sub

#End Region

#Region "Load Individual AccountName"
    ''' <summary>
    ''' Fills the account fields and form-level credit settings from the first matching account row.
    ''' CreditLimit, LockingDays and BillsForLocking pass through Val, so an empty column becomes 0.
    ''' In GST mode TinNo is replaced by GSTIN, and State, StateCode and BillingType are also read.
    ''' </summary>
    Private Sub loadindividualAccountName(ByVal strsql As String)
        Try

            Dim da As OleDbDataAdapter
            Dim rec As DataRow
            Dim ds As New DataSet()
            ds.Clear()

            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblAccountMaster")
            If ds.Tables("tblAccountMaster").Rows.Count > 0 Then
                rec = ds.Tables("tblAccountMaster").Rows(0)
                'Fill to fields
                txtAccountNo.Text = rec("AccountNo").ToString()
                DL = rec("DLNo").ToString()
                Type = rec("Type").ToString()
                cboAccountName.Text = rec("AccountName").ToString()
                txtAddress1.Text = rec("Address1").ToString()
                City = rec("City").ToString()
                BillingOn = rec("BillingOn").ToString()
                Station = rec("Station").ToString()
                cboSalesMan.Text = rec("SalesMan").ToString()
                SalesMan = rec("SalesMan").ToString()
                CreditAllow = rec("CreditAllow").ToString()
                CashDisc = rec("CashDisc").ToString()
                CreditDisc = rec("CreditDisc").ToString()
                CreditLimit = Val(rec("CreditLimit").ToString())
                CreditDays = rec("CreditDays").ToString()
                LockingDays = Val(rec("Lockingdays").ToString())
                BillsForLocking = Val(rec("BillsForLocking").ToString())
                txtTransport.Text = rec("Transport").ToString()
                GenricMarzine = rec("Marzine").ToString()
                LastRate = rec("LastRate").ToString()
                TinNo = rec("TinNo").ToString()
                txtA4.Text = rec("Aadhaar").ToString()
                If GST = "True" Then
                    TinNo = rec("GSTIN").ToString()
                    State = rec("State").ToString()
                    StateCode = rec("StateCode").ToString()
                    BillingType = rec("BillingType").ToString()
                End If

                SMSMobileNo = rec("ContactNo1").ToString()
                txtA3.Text = rec("ContactNo1").ToString()

                'Calculate dueDate

                If Val(CreditDays) <> "0" Then
                    i = CreditDays
                    dtpDueDate.Value = DateAdd(DateInterval.Day, i, DtpDate.Value)
                Else
                    i = "30"
                    dtpDueDate.Value = DateAdd(DateInterval.Day, i, DtpDate.Value)
                End If
                da.Dispose()

                ds.Dispose()
            Else
                ' When no account matches, the main account fields are cleared. City, Station,
                ' CreditLimit, CreditDays and the locking values keep their earlier contents, and
                ' dtpDueDate is not recalculated.
                Type = ""
                DL = ""
                txtAccountNo.Text = ""
                cboAccountName.Text = ""
                cboSalesMan.Text = ""
                SalesMan = ""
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
                da.Dispose()
                ds.Dispose()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' A lighter account load. It sets the name, address, billing and credit values and the SMS
    ''' number, but not the salesman, transport, GST or margin fields, and it does not recalculate
    ''' the due date. The credit values are assigned as text without Val.
    ''' </summary>
    Private Sub loadindividualAccountName2(ByVal strsql As String)
        Try

            Dim da As OleDbDataAdapter
            Dim rec As DataRow
            Dim ds As New DataSet()
            ds.Clear()

            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblAccountMaster")
            If ds.Tables("tblAccountMaster").Rows.Count > 0 Then
                rec = ds.Tables("tblAccountMaster").Rows(0)
                'Fill to fields
                txtAccountNo.Text = rec("AccountNo").ToString()
                cboAccountName.Text = rec("AccountName").ToString()
                txtAddress1.Text = rec("Address1").ToString().ToString()
                BillingOn = rec("BillingOn").ToString().ToString()
                City = rec("City").ToString().ToString()
                Station = rec("Station").ToString().ToString()
                CreditAllow = rec("CreditAllow").ToString().ToString()
                CashDisc = rec("CashDisc").ToString().ToString()
                CreditDisc = rec("CreditDisc").ToString().ToString()
                CreditLimit = rec("CreditLimit").ToString().ToString()
                CreditDays = rec("CreditDays").ToString().ToString()
                LockingDays = rec("Lockingdays").ToString().ToString()
                BillsForLocking = rec("BillsForLocking").ToString().ToString()
                SMSMobileNo = rec("ContactNo1").ToString()


                da.Dispose()
                ds.Dispose()
            Else

                ' When nothing matches, cboAccountName, CreditLimit, CreditDays, LockingDays and
                ' BillsForLocking are left as they were. Only the fields below are reset.
                txtAccountNo.Text = ""

                txtAddress1.Text = ""
                BillingOn = ""
                City = ""
                Station = ""
                CreditAllow = ""
                CashDisc = ""
                CreditDisc = ""
                SMSMobileNo = ""
                da.Dispose()
                ds.Dispose()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region
    Private Sub cboProductName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProductName.SelectedIndexChanged
        ' The lookup runs only while FlagcomboProduct is True, so list changes made while the flag
        ' is off do not reload the product. After CurrentQtyNew runs, CurrQty is copied into both
        ' quantity boxes.
        If FlagcomboProduct = True Then
            loadindividualProductId("select * from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' ")
            CurrentQtyNew()
            txtCurrentQty.Text = CurrQty
            txtCQty.Text = CurrQty

        End If
    End Sub

#Region "Delete Data"
    ''' <summary>
    ''' Asks for confirmation only when DeleteAlert is "True"; otherwise it deletes at once.
    ''' DeleteDues and the stock update run first, while the invoice's detail and master rows still
    ''' exist. The detail rows are deleted before the master row. The form then moves to the last
    ''' record and reloads the master row for whatever invoice number txtInvNo holds after MoveLast.
    ''' </summary>
    Private Sub Delete()
        Try
            Dim DialogResult As DialogResult
            If DeleteAlert = "True" Then
                DialogResult = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                'CONFIRM.
                If DialogResult = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ''Modifications
            DeleteDues()
            ''STock
            UpdateDeletedBatchFullSale()

            'Execute query.
            getSQLResult("delete from tblSalesDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            getSQLResult("delete from tblSalesMaster where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
            MoveLast()
            loadindividualSubmit("select * from tblSalesMaster  where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ")

            fillgrid()
            ClearControlsSave()

            ' The deletion sound plays only when background audio is on and the clip file exists.
            If BackgroundMusic = "True" Then
                Var1 = AppStartupPath & "\Files\Audio\DataDelete.mp3"
                If File.Exists(Var1) Then
                    frmVideo.VideoPlayer.URL = Var1
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Prints only when SalesPrint is "True"; otherwise it shows the permission message. After
    ''' LoadPrintingSetting, a single configured format is used directly. With two or three formats,
    ''' the user is asked for a format number, and an empty answer falls back to PrintNo1. The
    ''' chosen value is upper-cased before use.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        If SalesPrint = "True" Then
            Pages = "Sales"
            DF = cboDetailsFrom.Text
            LoadPrintingSetting()
            If PrintNo2 = "" Then
                PrintNo = PrintNo1
            Else
                Var1 = PrintNo1 & ", " & PrintNo2
                If PrintNo3 <> "" Then
                    Var1 = Var1 & ", " & PrintNo3
                End If
                Var2 = InputBox("Please enter Print Format No " & Var1)
                If Var2 = "" Then
                    PrintNo = PrintNo1
                Else
                    PrintNo = Var2
                End If

            End If

            PrintNo = UCase(PrintNo)
            ' When DOS-based printing is on and the user answers Yes, the dot-matrix path runs.
            ' The method then returns without any of the header updates below.
            If DosBasedPrinting = "True" Then
                Dim DialogResult As DialogResult
                DialogResult = MessageBox.Show("Print in Dot Matrix?", "VeldeTra", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                'CONFIRM.
                If DialogResult = Windows.Forms.DialogResult.Yes Then
                    PrintDotMatrix()
                    Exit Sub
                End If
            End If
            ' For three specific firm names, the sum of Qty × MRP over the invoice lines is stored
            ' in the master's Series column. For example, lines of 2 × 10 and 3 × 5.5 store 36.5.
            ' Val treats a non-numeric Qty or MRP as 0.
            If FirmName = "NORTHWIND PHARMA" Or FirmName = "CITY STYLE STORE" Or FirmName = "METRO MEGA OUTLET" Then
                mytable = getSQLResult("Select Qty,MRP from tblSalesDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
                V1 = "0"
                For i = 0 To mytable.Rows.Count - 1
                    V1 = Val(V1) + Val(Val(mytable.Rows(i)(0).ToString()) * Val(mytable.Rows(i)(1).ToString()))
                Next
                getSQLResult("Update tblSalesMaster  set Series='" & V1 & "' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
            End If

            ' FH1 and FH3 are written to every tblCompany row before printing.
            getSQLResult("Update tblCompany set FH1='" & Replace(cboDetailsFrom.Text, "'", "''") & "',FH3='Invoice No.'", False)
            ' With duplicate copies on, FH2 is rewritten before each Print call, so the three
            ' prints run in a fixed order: buyer, transporter, office. With the setting off, FH2
            ' is emptied and a single Print runs.
            If DuplicateCopies = "True" Then
                getSQLResult("Update tblCompany set FH2='Buyer`s Copy'", False)
                Print()
                getSQLResult("Update tblCompany set FH2='Transporter`s Copy'", False)
                Print()
                getSQLResult("Update tblCompany set FH2='Office Copy'", False)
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
