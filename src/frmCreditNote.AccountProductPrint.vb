' Fills the credit note form from the product, stock, account and dues tables, and handles its
' edit, delete and print commands. Each loader runs one query, copies the first returned row into
' form controls and shared form fields, and blanks those fields when nothing matches. Values
' loaded earlier steer later steps: BillingOn and GenricMarzine from the account decide which rate
' a batch shows, and the GST flag decides which tax columns a product supplies. Printing first
' stamps header text into tblCompany, then builds one DataSet for the chosen report layout, marks
' the note as printed and sends it to the printer.
Option Explicit On
Imports System.Windows.Forms
Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies the first matching stock row into the batch controls, picking the sale rate from the
    ''' account's BillingOn. For example, "Sales Rate B" shows SRateB, and any other value, blank
    ''' included, falls back to SRateA. When no row comes back, the batch, rate, tax and bonus
    ''' fields are all blanked so stale values from a previous product do not remain.
    ''' </summary>
    Private Sub loadindividualBatch(ByVal strsql As String)
        Try
            Dim Ds As DataSet
            Ds = New DataSet
            Ds.Clear()
            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(Ds, "tblStockMaster")
            If Ds.Tables("tblStockMaster").Rows.Count > 0 Then
                Dim row As DataRow
                row = Ds.Tables("tblStockMaster").Rows(0)
                BatchId = row.Item("BatchId").ToString
                cboBatchNo1.Text = row.Item("BatchNo1").ToString
                dtpEXP.Text = row.Item("Exp").ToString
                txtMrp.Text = row.Item("MRP").ToString
                If BillingOn = "Sales Rate A" Then
                    txtRate.Text = row.Item("SRateA").ToString
                ElseIf BillingOn = "Sales Rate B" Then
                    txtRate.Text = row.Item("SRateB").ToString
                ElseIf BillingOn = "Sales Rate C" Then
                    txtRate.Text = row.Item("SRateC").ToString
                Else
                    txtRate.Text = row.Item("SRateA").ToString
                End If
                Marzine = row.Item("Marzine").ToString


                ' NetRate is whatever loadNetRate last stored, so that must run first. For
                ' example, NetRate 100 and GenricMarzine 10 give a rate of 100 + 100*10/100 = 110.
                ' Only "STF" tax entries get this margin-based rate.
                If Val(GenricMarzine) <> "0" And cboVat.Text = "STF" Then
                    txtRate.Text = Val(NetRate) + Val(Val(NetRate) * Val(GenricMarzine) / 100)
                End If


                ' Net Sales entries carry no CST, surcharge or excise, so those are forced to zero
                ' instead of being taken from the batch.
                If cboDetailsFrom.Text = "Net Sales" Then
                    txtCst.Text = "0.00"
                    txtSurcharge.Text = "0.00"
                    txtExice.Text = "0.00"
                Else
                    txtCst.Text = row.Item("Cst").ToString
                    txtSurcharge.Text = row.Item("Surcharge").ToString
                    txtExice.Text = row.Item("Exice").ToString
                End If
                BatchInInv = row.Item("BatchInInv").ToString
                NetPurRate = row.Item("NetRate").ToString
                txtFormat()
                da.Dispose()
                Ds.Dispose()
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
        Catch eBatch As Exception
            ' Err.Description holds the message of the caught exception, and any fields set before
            ' the failure keep their new values.
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Stores the NetRate column of the first matching stock row in the shared NetRate field, or an
    ''' empty string when no row matches, for use by loadindividualBatch.
    ''' </summary>
    Private Sub loadNetRate(ByVal strsql As String)
        Try
            Dim Ds As DataSet
            Ds = New DataSet
            Ds.Clear()
            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(Ds, "tblStockMaster")
            If Ds.Tables("tblStockMaster").Rows.Count > 0 Then
                Dim row As DataRow
                row = Ds.Tables("tblStockMaster").Rows(0)
                NetRate = row.Item("NetRate").ToString
                da.Dispose()
                Ds.Dispose()
            Else
                NetRate = ""
            End If
        Catch eBatch As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Sets DuesInvNo to the InvNo of the first returned row, so the ordering in the caller's query
    ''' decides which bill is taken. It becomes empty when there are no rows.
    ''' </summary>
    Private Sub loadindividualLastDuesBillNo(ByVal strsql As String)
        Try
            Dim Ds As DataSet
            Ds = New DataSet
            Ds.Clear()
            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(Ds, "tblDuesMaster")
            If Ds.Tables("tblDuesMaster").Rows.Count > 0 Then
                Dim row As DataRow
                row = Ds.Tables("tblDuesMaster").Rows(0)
                DuesInvNo = row.Item("InvNo").ToString
            Else
                DuesInvNo = ""
            End If
        Catch eBatch As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Loads product attributes into shared fields and controls from the first matching product
    ''' row. With GST on, cboVat is overwritten with the GST rate and the cess, category, HSN and
    ''' commodity fields are filled as well. On no match those fields are reset, with Cess and Cess2
    ''' set to "0" so later arithmetic still has numbers.
    ''' </summary>
    Private Sub loadindividualProductId(ByVal strsql As String)
        Try
            Dim Ds As DataSet
            Ds = New DataSet
            Ds.Clear()
            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(Ds, "tblProductMaster")
            If Ds.Tables("tblProductMaster").Rows.Count > 0 Then
                Dim row As DataRow
                row = Ds.Tables("tblProductMaster").Rows(0)
                cboProductName.Text = row.Item("ProductName").ToString.ToString
                ProductId = row.Item("ProductId").ToString.ToString
                Groupp = row.Item("Groupp").ToString.ToString
                RackNo = row.Item("RackNo").ToString.ToString
                CbPack = row.Item("CBPack").ToString.ToString
                Unit = row.Item("Unit").ToString.ToString
                Highlight = row.Item("Highlight").ToString.ToString
                MinMarzine = row.Item("MinMarzine").ToString.ToString

                cboVat.Text = row.Item("SalesVat").ToString.ToString
                txtC5.Text = row.Item("Packing").ToString.ToString
                If GST = "True" Then
                    cboVat.Text = row.Item("GST").ToString.ToString
                    Cess = row.Item("Cess").ToString.ToString
                    Cess2 = row.Item("Cess2").ToString.ToString
                    Category = row.Item("Category").ToString.ToString
                    HSNCode = row.Item("HSNCode").ToString.ToString
                    Commodity = row.Item("Commodity").ToString.ToString
                End If
                da.Dispose()
                Ds.Dispose()
            Else
                ProductId = ""
                Groupp = ""
                cboCompany.Text = ""
                RackNo = ""
                CbPack = ""
                Unit = ""
                Highlight = ""
                MinMarzine = ""

                cboVat.Text = ""
                txtC5.Text = ""
                If GST = "True" Then
                    cboVat.Text = ""
                    Cess = "0"
                    Cess2 = "0"
                    Category = ""
                    HSNCode = ""
                    Commodity = ""
                End If

            End If
        Catch eproduct As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sets PurRate from the first matching product row. There is no else branch, so when nothing
    ''' matches PurRate keeps its previous value.
    ''' </summary>
    Private Sub loadindividualPurchaseRate(ByVal strsql As String)
        Try
            Dim Ds As DataSet
            Ds = New DataSet
            Ds.Clear()
            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(Ds, "tblProductMaster")
            If Ds.Tables("tblProductMaster").Rows.Count > 0 Then
                Dim row As DataRow
                row = Ds.Tables("tblProductMaster").Rows(0)
                PurRate = row.Item("PurchaseRate").ToString
                da.Dispose()
                Ds.Dispose()
            End If
        Catch eproduct As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles every apostrophe so the text can sit inside a single-quoted SQL literal. Appending
    ''' "" turns Nothing into an empty string. For example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value & "", "'", "''")
    End Function

    ''' <summary>
    ''' Finds the product by name, then its highest BatchId in stock, and loads that stock row. The
    ''' Max query is positional: OleDb binds ? parameters by order, not by name.
    ''' </summary>
    Private Sub SearchProductFromProductMaster2()
        Try
            strQuery = "select * from tblProductMaster where ProductName='" & SqlText(cboProductName.Text) & "' "
            loadindividualProductId(strQuery)

            Dim Ds As DataSet
            Dim DA As System.Data.OleDb.OleDbDataAdapter
            Dim cmd As System.Data.OleDb.OleDbCommand
            Dim max As String
            Ds = New DataSet
            strQuery = "Select Max(BatchId) from tblStockMaster where ProductId= ? "
            cmd = New System.Data.OleDb.OleDbCommand(strQuery, conSoft)
            cmd.Parameters.AddWithValue("ProductId", ProductId & "")
            DA = New System.Data.OleDb.OleDbDataAdapter(cmd)
            DA.Fill(Ds)
            ' Max over zero rows returns DBNull, which becomes "". The follow-up query then looks
            ' for BatchId '' instead of failing.
            max = IIf(IsDBNull(cmd.ExecuteScalar), "", cmd.ExecuteScalar)
            BatchId = max
            strQuery = "select * from tblStockMaster where BatchId='" & SqlText(BatchId) & "' "
            loadindividualProduct(strQuery)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same lookup as SearchProductFromProductMaster2, run through getSQLResult, and only MRP and
    ''' SRateA are fetched for the latest batch. For example, a product whose stock rows have batch
    ''' ids 5 and 9 loads batch 9. With no stock rows, DBNull.ToString gives an empty BatchId.
    ''' </summary>
    Private Sub SearchProductFromProductMaster()
        Try
            loadindividualProductId("select * from tblProductMaster where ProductName='" & SqlText(cboProductName.Text) & "' ")
            mytable = getSQLResult("Select Max(BatchId) from tblStockMaster where ProductId= '" & SqlText(ProductId) & "' ", False)
            BatchId = mytable.Rows(0).Item(0).ToString

            loadindividualProduct("select MRP,SRateA from tblStockMaster where BatchId='" & SqlText(BatchId) & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads one saved credit note line by invoice number and serial Sl, then fetches the
    ''' purchase rate. ProductId is read after loadindividualSave has run, so the rate lookup uses
    ''' whatever ProductId holds at that point.
    ''' </summary>
    Private Sub SearchProductFromSales()
        loadindividualSave("select * from tblCreditNoteDetails where (InvNo= '" & SqlText(txtInvNo.Text) & "'and Sl=" & Sl & ") ")

        strQuery1 = "select * from tblProductMaster where Productid='" & SqlText(ProductId) & "' "
        loadindividualPurchaseRate(strQuery1)

    End Sub

    ''' <summary>
    ''' Loads the full customer profile from the first matching account row. Billing, credit,
    ''' locking and margin values go into shared fields that rate selection, due dates and credit
    ''' checks read later. Blank numeric columns become 0 through Val before CInt.
    ''' </summary>
    Private Sub loadindividualAccountName(ByVal strsql As String)
        Try
            Dim Ds As DataSet
            Ds = New DataSet
            Ds.Clear()
            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(Ds, "tblAccountMaster")
            If Ds.Tables("tblAccountMaster").Rows.Count > 0 Then
                Dim row As DataRow
                row = Ds.Tables("tblAccountMaster").Rows(0)
                txtAccountNo.Text = row.Item("AccountNo").ToString
                DL = row.Item("DLNo").ToString
                Type = row.Item("Type").ToString
                cboAccountName.Text = row.Item("AccountName").ToString
                txtAddress1.Text = row.Item("Address1").ToString

                City = row.Item("City").ToString
                BillingOn = row.Item("BillingOn").ToString
                Station = row.Item("Station").ToString
                cboSalesMan.Text = row.Item("SalesMan").ToString
                CreditAllow = row.Item("CreditAllow").ToString
                CashDisc = row.Item("CashDisc").ToString
                CreditDisc = row.Item("CreditDisc").ToString
                CreditLimit = CInt(Val(row.Item("CreditLimit").ToString))
                CreditDays = row.Item("CreditDays").ToString
                LockingDays = CInt(Val(row.Item("Lockingdays").ToString))
                BillsForLocking = CInt(Val(row.Item("BillsForLocking").ToString))
                txtTransport.Text = row.Item("Transport").ToString
                GenricMarzine = row.Item("Marzine").ToString
                LastRate = row.Item("LastRate").ToString
                TinNo = row.Item("TinNo").ToString
                SMSMobileNo = row.Item("ContactNo1").ToString
                txtA4.Text = row.Item("Aadhaar").ToString
                ' With GST on, TinNo is replaced by the GSTIN, and state data and billing type are
                ' loaded as well.
                If GST = "True" Then
                    TinNo = row.Item("GSTIN").ToString
                    State = row.Item("State").ToString
                    StateCode = row.Item("StateCode").ToString
                    BillingType = row.Item("BillingType").ToString
                End If
                da.Dispose()
                Ds.Dispose()
            Else
                Type = ""
                DL = ""
                City = ""
                Station = ""
                CreditDays = ""
                CreditLimit = 0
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
                da.Dispose()
                Ds.Dispose()
            End If
        Catch eAccount As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' Lighter account load that leaves the transport, tax-number and margin fields untouched. On
    ''' no match it blanks cboSalesMan but leaves cboAccountName and CreditLimit as they were.
    ''' </summary>
    Private Sub loadindividualAccountName2(ByVal strsql As String)
        Try
            Dim Ds As DataSet
            Ds = New DataSet
            Ds.Clear()
            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(Ds, "tblAccountMaster")
            If Ds.Tables("tblAccountMaster").Rows.Count > 0 Then
                Dim row As DataRow
                row = Ds.Tables("tblAccountMaster").Rows(0)
                txtAccountNo.Text = row.Item("AccountNo").ToString
                cboAccountName.Text = row.Item("AccountName").ToString
                txtAddress1.Text = row.Item("Address1").ToString.ToString

                BillingOn = row.Item("BillingOn").ToString.ToString
                City = row.Item("City").ToString.ToString
                Station = row.Item("Station").ToString.ToString

                CreditAllow = row.Item("CreditAllow").ToString.ToString
                CashDisc = row.Item("CashDisc").ToString.ToString
                CreditDisc = row.Item("CreditDisc").ToString.ToString
                CreditLimit = CInt(Val(row.Item("CreditLimit").ToString.ToString))
                CreditDays = row.Item("CreditDays").ToString.ToString
                LockingDays = CInt(Val(row.Item("Lockingdays").ToString.ToString))
                BillsForLocking = CInt(Val(row.Item("BillsForLocking").ToString.ToString))
                SMSMobileNo = row.Item("ContactNo1").ToString

                da.Dispose()
                Ds.Dispose()
            Else
                txtAccountNo.Text = ""
                txtAddress1.Text = ""
                BillingOn = ""
                City = ""
                Station = ""
                cboSalesMan.Text = ""
                CreditAllow = ""
                CashDisc = ""
                CreditDisc = ""
                SMSMobileNo = ""
                da.Dispose()
                Ds.Dispose()
            End If
        Catch eAccount As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' While FlagcomboProduct is set, choosing a product loads its master data and shows the stock
    ''' quantity that CurrentQtyNew leaves in CurrQty.
    ''' </summary>
    Private Sub cboProductName_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboProductName.SelectedIndexChanged
        Dim CurrentQty As String

        If FlagcomboProduct = True Then

            loadindividualProductId("select * from tblProductMaster where ProductName='" & SqlText(cboProductName.Text) & "' ")
            Call CurrentQtyNew()
            CurrentQty = CurrQty
            txtCurrentQty.Text = CurrentQty
        End If
    End Sub

    ''' <summary>
    ''' Removes the whole credit note shown in txtInvNo, detail rows first and then the master row.
    ''' UpdateDeletedBatchFullSale is called first, while the detail rows still exist. The form then
    ''' moves to the last note and reloads its header, grid and inputs.
    ''' </summary>
    Private Sub Delete()
        Try
            Dim result As DialogResult
            ' The confirmation prompt appears only when the DeleteAlert setting is "True".
            ' Otherwise deletion goes ahead without asking.
            If DeleteAlert = "True" Then
                result = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.No Then
                    Exit Sub
                End If
            End If

            UpdateDeletedBatchFullSale()

            Dim cmdDelete As OleDbCommand
            cmdDelete = New OleDbCommand("delete from tblCreditNoteDetails where InvNo= ? ", conSoft)
            cmdDelete.Parameters.AddWithValue("InvNo", txtInvNo.Text)
            cmdDelete.ExecuteNonQuery()
            cmdDelete.Dispose()
            cmdDelete = New OleDbCommand("delete from tblCreditNoteMaster where InvNo= ?", conSoft)
            cmdDelete.Parameters.AddWithValue("InvNo", txtInvNo.Text)
            cmdDelete.ExecuteNonQuery()
            cmdDelete.Dispose()
            MoveLast()
            loadindividualSubmit("select * from tblCreditNoteMaster  where InvNo='" & SqlText(txtInvNo.Text) & "' ")
            fillgrid()
            ClearControlsSave()

        Catch eDelete As Exception
            MsgBox(eDelete.Message)
        End Try
    End Sub

    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Delete()

    End Sub

    ''' <summary>
    ''' Picks a print layout and writes the header text for the copies into tblCompany before
    ''' printing. For example, with PrintNo1 "101", PrintNo2 "102" and PrintNo3 empty, the prompt
    ''' lists "101, 102", and an empty answer falls back to 101.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        If CreditNotePrint = "True" Then
            Pages = "Credit Note"
            DF = cboDetailsFrom.Text
            LoadPrintingSetting()
            If PrintNo2 = "" Then
                PrintNo = PrintNo1
            Else
                Var1 = PrintNo1 & ", " & PrintNo2
                If PrintNo3 <> "" Then
                    Var1 = Var1 & ", " & PrintNo3
                End If
                var2 = CStr(InputBox("Please enter Print Format No " & Var1))
                If var2 = "" Then
                    PrintNo = PrintNo1
                Else
                    PrintNo = var2
                End If
            End If
            ' The report queries join tblCompany, so these FH values are written first to reach
            ' every printed row.
            getSQLResult("Update tblCompany set FH1='Credit Note',FH3='Credit Note No.' ", False)
            ' Each Print call queries tblCompany again, so FH2 must change between the two calls
            ' for the copies to carry different labels.
            If DuplicateCopies = "True" Then
                getSQLResult("Update tblCompany set FH2='Original Copy'", False)
                Call Print()
                getSQLResult("Update tblCompany set FH2='Duplicate Copy'", False)
                Call Print()
            Else
                getSQLResult("Update tblCompany set FH2=''", False)
                Call Print()
            End If
        Else
            Call MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Gathers the note's details, master, company and print-setting rows into one DataSet under
    ''' the table names the report layouts bind to. It marks the note as printed, then shows and
    ''' prints the selected layout. "Challan" picks the CryGCCN pair and any other source picks
    ''' CryGSCN. PrintNo "102" selects the 102 layout, and every other value selects 101.
    ''' </summary>
    Private Sub Print()
        Try
            Dim CryGSCN_101 As CryGSCN_101 = New CryGSCN_101()
            Dim CryGSCN_102 As CryGSCN_102 = New CryGSCN_102()
            Dim CryGCCN_101 As CryGCCN_101 = New CryGCCN_101()
            Dim CryGCCN_102 As CryGCCN_102 = New CryGCCN_102()

            Dim frmR As New frmReport

            ' Each query joins tblCompany without a condition, so every detail or master row also
            ' carries the company columns, including the FH headers.
            strQuery1 = "SELECT * FROM tblCompany, tblCreditNoteDetails   where InvNo= ? order by Sl "
            strQuery2 = "SELECT * fROM tblCompany, tblCreditNoteMaster   where InvNo= ?"
            strQuery3 = "SELECT * FROM tblCompany"
            strQuery4 = "SELECT * fROM tblCompany, tblPrintingMaster   where Pages= 'Credit Note' and Sections=?"

            Dim Ds As DataSet
            Ds = New DataSet

            report1 = New OleDbDataAdapter(strQuery1, conSoft)
            report1.SelectCommand.Parameters.AddWithValue("InvNo", txtInvNo.Text)
            report1.Fill(Ds, "QrySalesDetails")
            report1.Dispose()

            report2 = New OleDbDataAdapter(strQuery2, conSoft)
            report2.SelectCommand.Parameters.AddWithValue("InvNo", txtInvNo.Text)
            report2.Fill(Ds, "QrySalesMaster")
            report2.Dispose()

            report3 = New OleDbDataAdapter(strQuery3, conSoft)
            report3.Fill(Ds, "QryCompany")
            report3.Dispose()
            report4 = New OleDbDataAdapter(strQuery4, conSoft)
            report4.SelectCommand.Parameters.AddWithValue("Sections", cboDetailsFrom.Text)
            report4.Fill(Ds, "QryPrinting")
            report4.Dispose()

            Ds.Dispose()
            ' Print is set to 'Y' before the report is shown, so the flag is stored even if the
            ' print job later fails.
            Dim cmdPrinted As New OleDbCommand("update tblCreditNoteMaster set Print='Y' where InvNo= ? ", conSoft)
            cmdPrinted.Parameters.AddWithValue("InvNo", txtInvNo.Text)
            cmdPrinted.ExecuteNonQuery()
            cmdPrinted.Dispose()

            If cboDetailsFrom.Text = "Challan" Then
                If PrintNo = "102" Then
                    CryGCCN_102.Database.Tables(0).SetDataSource(Ds)
                    frmR.CRV1.ReportSource = CryGCCN_102
                Else
                    CryGCCN_101.Database.Tables(0).SetDataSource(Ds)
                    frmR.CRV1.ReportSource = CryGCCN_101
                End If
            Else
                If PrintNo = "102" Then
                    CryGSCN_102.Database.Tables(0).SetDataSource(Ds)
                    frmR.CRV1.ReportSource = CryGSCN_102
                Else
                    CryGSCN_101.Database.Tables(0).SetDataSource(Ds)
                    frmR.CRV1.ReportSource = CryGSCN_101
                End If
            End If

            ' Only the layout assigned to the viewer stays alive. The other three report objects
            ' are disposed here.
            For Each rpt As IDisposable In New IDisposable() {CryGSCN_101, CryGSCN_102, CryGCCN_101, CryGCCN_102}
                If rpt IsNot frmR.CRV1.ReportSource Then rpt.Dispose()
            Next
            AddHandler frmR.FormClosed, AddressOf ReportForm_FormClosed

            frmR.CRV1.RefreshReport()
            frmR.Show()
            frmR.CRV1.PrintReport()
        Catch ePrint As Exception
            MsgBox(ePrint.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches a loaded note into edit mode: navigation and delete are disabled, Add/Modify/Cancel
    ''' are shown, OK is enabled and grid clicks can load lines. flagSave and flagSubmit are reset
    ''' so the edit starts from a clean state.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click

        If txtInvNo.Text = "" Then
            MsgBox("No Invoice available")
            Exit Sub
        End If
        If Not CreditNoteUpdate = "True" Then
            Call MsgPermision()
        Else
            Dim status As Boolean
            status = True

            cmdNew.Enabled = False
            ' status is always True here, so every Not status below disables a button.
            cmdUpdate.Enabled = Not status
            cmdDelete.Enabled = Not status
            cmdFirst.Enabled = Not status
            cmdPrev.Enabled = Not status
            cmdNext.Enabled = Not status
            cmdLast.Enabled = Not status
            cmdAdd.Visible = status
            cmdModify.Visible = status
            cmdCancel.Visible = status
            flagSave = False
            flagSubmit = False
            cmdAdd.Focus()
            cmdOk.Enabled = status
            flagGridClick = True
            Call NumToWord()
            Call ReadOnlyPanel1(False)
            Call EnabledTruePanel1(True)
        End If
    End Sub

    ''' <summary>
    ''' Sets the same read-only state on all header and line-entry text boxes. Edit mode calls it
    ''' with False so they become editable.
    ''' </summary>
    Private Sub ReadOnlyPanel1(ByVal status As Boolean)
        txtA1.ReadOnly = status
        txtA2.ReadOnly = status
        txtA3.ReadOnly = status
        txtA4.ReadOnly = status
        txtA5.ReadOnly = status
        txtTransport.ReadOnly = status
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
        txtDisc1.ReadOnly = status
        txtDisc2.ReadOnly = status
        txtDisc3.ReadOnly = status
        txtSchemeDisc.ReadOnly = status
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
    End Sub

    ''' <summary>
    ''' Enables or disables the combo boxes and date pickers that ReadOnlyPanel1 leaves out. Edit
    ''' mode passes True.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboAccountName.Enabled = status
        cboMode.Enabled = status
        cboSalesMan.Enabled = status
        cboCompany.Enabled = status
        cboComposition.Enabled = status
        DtpDate.Enabled = status
        cboProductName.Enabled = status
        cboC1.Enabled = status
        cboBatchNo1.Enabled = status
        cboBatchNo2.Enabled = status
        dtpEXP.Enabled = status
        cboVat.Enabled = status
        cboGodown.Enabled = status
    End Sub

    ''' <summary>
    ''' While FlagcomboAccount is set, choosing an account loads its profile, shows the current
    ''' balance and sets the due date. Groupp and AccountNo are assigned just before CurrentBalance
    ''' runs, and the result is read back from CBalance and DrCr.
    ''' </summary>
    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboAccountName.SelectedIndexChanged
        If FlagcomboAccount = True Then
            Dim intDays As Integer
            If FlagcomboAccount = True Then
                loadindividualAccountName("select * from tblAccountMaster where AccountName= '" & SqlText(cboAccountName.Text) & "'  ")
                Groupp = "Sundry Debtors"
                AccountNo = txtAccountNo.Text
                CurrentBalance()
                txtCurrentBalance.Text = CBalance & DrCr
                ' The due date is the bill date plus the account's credit days, or plus 30 days
                ' when none are set. For example, CreditDays "15" puts the due date 15 days after
                ' DtpDate.
                If CreditDays <> "" Then
                    intDays = CreditDays

                    dtpDueDate.Value = DateAdd(DateInterval.Day, intDays, DtpDate.Value)
                Else
                    intDays = "30"

                    dtpDueDate.Value = DateAdd(DateInterval.Day, intDays, DtpDate.Value)
                End If
            End If
            Call CountCreditBillQty()
        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked grid line only while flagGridClick is on, which edit mode turns on.
    ''' flagSave and flagSubmit are cleared after the line is loaded.
    ''' </summary>
    Private Sub gridDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gridDetails.Click
        If flagGridClick = True Then
            Call GridClick()
            flagSave = False
            flagSubmit = False
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Uses the same rule as the click handler, so moving through the grid with the keyboard also
    ''' loads the line.
    ''' </summary>
    Private Sub gridDetails_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gridDetails.CurrentCellChanged
        If flagGridClick = True Then
            Call GridClick()
            flagSave = False
            flagSubmit = False
        Else
            Exit Sub
        End If
    End Sub

End Class
