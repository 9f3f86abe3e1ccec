' Backs the debit-note form. It loads product, stock, dues and account rows through the conSoft
' connection, copies the first matching row into form-level fields and controls, and resets them
' to defaults when no row matches. The lookups pass results through shared fields rather than
' return values. For example, the product lookup sets ProductId, the stock query reads it to get
' BatchId, and the batch query reads BatchId, so these calls must run in that order. The rest of
' the code handles account selection and due dates, deletion, printing through Crystal report
' classes, unlocking the form for editing, and sending an SMS.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Management

Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the NetRate column of the first returned row in NetRate, or "" when the query returns
    ''' nothing. If the query throws, the message is shown and NetRate keeps its previous value.
    ''' </summary>
    Private Sub loadNetRate(ByVal strsql As String)
        Try
            Dim Mynetratetable As New DataSet
            Dim MydataAdapter1 As OleDbDataAdapter
            Dim MydataRow As DataRow
            Mynetratetable.Clear()
            MydataAdapter1 = New OleDbDataAdapter(strsql, conSoft)
            ' The table is always named tblStockMaster whatever the query selects, so the row
            ' lookup below must use that name and the query must return a NetRate column.
            MydataAdapter1.Fill(Mynetratetable, "tblStockMaster")
            If Mynetratetable.Tables("tblStockMaster").Rows.Count > 0 Then
                MydataRow = Mynetratetable.Tables("tblStockMaster").Rows(0)
                NetRate = MydataRow("NetRate").ToString()
                MydataAdapter1.Dispose()
                Mynetratetable.Dispose()
            Else
                NetRate = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sets DuesInvNo from the InvNo column of the first row the caller's query returns, or to ""
    ''' when there are no rows. The caller's query therefore decides which dues bill counts as the
    ''' last one, for example through its ordering.
    ''' </summary>
    Private Sub loadindividualLastDuesBillNo(ByVal strsql As String)
        Try
            Dim MyTable As New DataSet
            Dim MydataAdapter1 As OleDbDataAdapter
            Dim MydataRow As DataRow
            MyTable.Clear()
            MydataAdapter1 = New OleDbDataAdapter(strsql, conSoft)
            MydataAdapter1.Fill(MyTable, "tblDuesMaster")
            If MyTable.Tables("tblDuesMaster").Rows.Count > 0 Then
                MydataRow = MyTable.Tables("tblDuesMaster").Rows(0)
                DuesInvNo = MydataRow("InvNo").ToString()
            Else
                DuesInvNo = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first matching product row into the product fields and controls. Any values are
    ''' handed to AddParameters for the select command. The callers in this document pass none, so
    ''' their query text must be complete.
    ''' </summary>
    Private Sub loadindividualProductId(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim MyTableProductid As New DataSet
            Dim MydataAdapter6 As OleDbDataAdapter
            Dim MydataRow As DataRow
            MyTableProductid.Clear()
            MydataAdapter6 = New OleDbDataAdapter(strsql, conSoft)
            AddParameters(MydataAdapter6.SelectCommand, values)
            MydataAdapter6.Fill(MyTableProductid, "tblProductMaster")
            If MyTableProductid.Tables("tblProductMaster").Rows.Count > 0 Then
                MydataRow = MyTableProductid.Tables("tblProductMaster").Rows(0)
                cboProductName.Text = MydataRow("ProductName").ToString().ToString()
                ProductId = MydataRow("ProductId").ToString().ToString()
                Groupp = MydataRow("Groupp").ToString().ToString()
                Company = MydataRow("Company").ToString().ToString()
                RackNo = MydataRow("RackNo").ToString().ToString()
                CbPack = MydataRow("CBPack").ToString().ToString()
                Unit = MydataRow("Unit").ToString().ToString()
                Highlight = MydataRow("Highlight").ToString().ToString()
                MinMarzine = MydataRow("MinMarzine").ToString().ToString()
                ' cboVat first takes PurchaseVat. When GST holds exactly "True" it is then
                ' overwritten by the GST column, and the tax fields below are loaded as well.
                cboVat.Text = MydataRow("PurchaseVat").ToString().ToString()
                txtC5.Text = MydataRow("Packing").ToString().ToString()
                If GST = "True" Then
                    cboVat.Text = MydataRow("GST").ToString().ToString()
                    Cess = MydataRow("Cess").ToString().ToString()
                    Cess2 = MydataRow("Cess2").ToString().ToString()
                    Category = MydataRow("Category").ToString().ToString()
                    HSNCode = MydataRow("HSNCode").ToString().ToString()
                    Commodity = MydataRow("Commodity").ToString().ToString()
                End If
                MydataAdapter6.Dispose()
                MyTableProductid.Dispose()
            Else
                ProductId = ""
                Groupp = ""
                Company = ""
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
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sets PurRate from the first row's PurchaseRate. With no rows there is no else branch, so
    ''' PurRate keeps whatever it held before.
    ''' </summary>
    Private Sub loadindividualPurchaseRate(ByVal strsql As String)
        Try
            Dim MyTable4 As New DataSet
            Dim MydataAdapter8 As OleDbDataAdapter
            Dim MydataRow As DataRow
            MyTable4.Clear()
            MydataAdapter8 = New OleDbDataAdapter(strsql, conSoft)
            MydataAdapter8.Fill(MyTable4, "tblProductMaster")
            If MyTable4.Tables("tblProductMaster").Rows.Count > 0 Then
                MydataRow = MyTable4.Tables("tblProductMaster").Rows(0)
                PurRate = MydataRow("PurchaseRate").ToString()
                MydataAdapter8.Dispose()
                MyTable4.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Runs a three-step chain. It resolves the typed product name to ProductId, finds the highest
    ''' BatchId in stock for that product, then loads that batch's stock row.
    ''' </summary>
    Private Sub SearchProductFromProductMaster2()
        Try
            strQuery = "select * from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' "
            loadindividualProductId(strQuery)
            ' ProductId comes from the lookup just above. If the name matched nothing, ProductId
            ' is "" and the query looks for an empty ProductId.
            strQuery = "Select Max(BatchId) from tblStockMaster where ProductId= '" & ProductId & "' "
            Dim MydataAdapter9 As OleDbDataAdapter
            Dim MyTable9 As New DataSet
            Dim mycommand9 As OleDbCommand
            Dim strBatchId As String
            mycommand9 = New OleDbCommand(strQuery, conSoft)
            MydataAdapter9 = New OleDbDataAdapter(mycommand9)
            MydataAdapter9.Fill(MyTable9)
            ' Max over no rows gives DBNull, which is mapped to "" here, so BatchId becomes "" for
            ' a product with no stock.
            strBatchId = IIf(IsDBNull(mycommand9.ExecuteScalar), "", mycommand9.ExecuteScalar)
            BatchId = strBatchId
            strQuery = "select * from tblStockMaster where BatchId='" & BatchId & "' "
            loadindividualProduct(strQuery)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same chain as SearchProductFromProductMaster2, but it uses getSQLResult and loads only the
    ''' MRP and PurchaseRate columns of the latest batch.
    ''' </summary>
    Private Sub SearchProductFromProductMaster()
        Try
            loadindividualProductId("select * from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' ")
            mytable = getSQLResult("Select Max(BatchId) from tblStockMaster where ProductId= '" & ProductId & "' ", False)
            ' The Max query returns one row even when nothing matches, and a null Max turns into
            ' "" through ToString.
            BatchId = mytable.Rows(0)(0).ToString()
            loadindividualProduct("select MRP,PurchaseRate from tblStockMaster where BatchId='" & BatchId & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Has no Try block, so any error goes to the caller. It loads the saved detail line for the
    ''' current invoice and line number Sl, then looks up the purchase rate by whatever ProductId
    ''' holds after loadindividualSave runs.
    ''' </summary>
    Private Sub SearchProductFromSales()
        loadindividualSave("select * from tblDebitNoteDetails where (InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "'and Sl=" & Sl & ") ")
        strQuery1 = "select * from tblProductMaster where Productid='" & ProductId & "' "
        loadindividualPurchaseRate(strQuery1)
    End Sub
    ''' <summary>
    ''' Loads the full account record into the form. When GST is "True" it also loads GSTIN, state
    ''' and billing type.
    ''' </summary>
    Private Sub loadindividualAccountName(ByVal strsql As String)
        Try
            Dim MyTable3 As New DataSet
            Dim MydataAdapter7 As OleDbDataAdapter
            Dim MydataRow As DataRow
            MyTable3.Clear()
            MydataAdapter7 = New OleDbDataAdapter(strsql, conSoft)
            MydataAdapter7.Fill(MyTable3, "tblAccountMaster")
            If MyTable3.Tables("tblAccountMaster").Rows.Count > 0 Then
                MydataRow = MyTable3.Tables("tblAccountMaster").Rows(0)
                txtAccountNo.Text = MydataRow("AccountNo").ToString()
                DL = MydataRow("DLNo").ToString()
                Type = MydataRow("Type").ToString()
                cboAccountName.Text = MydataRow("AccountName").ToString()
                txtAddress1.Text = MydataRow("Address1").ToString()
                City = MydataRow("City").ToString()
                ' Rate and discount settings are kept as strings here and converted by whatever
                ' code reads them later.
                BillingOn = MydataRow("BillingOn").ToString()
                Station = MydataRow("Station").ToString()
                cboSalesMan.Text = MydataRow("SalesMan").ToString()
                CreditAllow = MydataRow("CreditAllow").ToString()
                CashDisc = MydataRow("CashDisc").ToString()
                CreditDisc = MydataRow("CreditDisc").ToString()
                ' A null or non-numeric CreditLimit, Lockingdays or BillsForLocking is read as 0,
                ' so the fields after it, such as Transport, are still loaded.
                CreditLimit = CInt(Val(MydataRow("CreditLimit").ToString()))
                CreditDays = MydataRow("CreditDays").ToString()
                LockingDays = CInt(Val(MydataRow("Lockingdays").ToString()))
                BillsForLocking = CInt(Val(MydataRow("BillsForLocking").ToString()))
                txtTransport.Text = MydataRow("Transport").ToString()
                GenricMarzine = MydataRow("Marzine").ToString()
                LastRate = MydataRow("LastRate").ToString()
                TinNo = MydataRow("TinNo").ToString()
                SMSMobileNo = MydataRow("ContactNo1").ToString()
                If GST = "True" Then
                    ' In GST mode, TinNo is replaced by the GSTIN column, so the TinNo read just
                    ' above holds only when GST is not "True".
                    TinNo = MydataRow("GSTIN").ToString()
                    State = MydataRow("State").ToString()
                    StateCode = MydataRow("StateCode").ToString()
                    BillingType = MydataRow("BillingType").ToString()
                End If
                SMSMobileNo = MydataRow("ContactNo1").ToString()
                txtA3.Text = MydataRow("ContactNo1").ToString()
                MydataAdapter7.Dispose()
                MyTable3.Dispose()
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
                If GST = "True" Then
                    State = ""
                    StateCode = ""
                    BillingType = ""
                End If
                MydataAdapter7.Dispose()
                MyTable3.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' A lighter account load. It fills the number, name, address, location, credit settings and
    ''' contact number, but leaves DL, Type, Transport, salesman and the GST fields untouched.
    ''' </summary>
    Private Sub loadindividualAccountName2(ByVal strsql As String)
        Try
            Dim MyTable3 As New DataSet
            Dim MydataAdapter7 As OleDbDataAdapter
            Dim MydataRow As DataRow
            MyTable3.Clear()
            MydataAdapter7 = New OleDbDataAdapter(strsql, conSoft)
            MydataAdapter7.Fill(MyTable3, "tblAccountMaster")
            If MyTable3.Tables("tblAccountMaster").Rows.Count > 0 Then
                MydataRow = MyTable3.Tables("tblAccountMaster").Rows(0)
                txtAccountNo.Text = MydataRow("AccountNo").ToString()
                cboAccountName.Text = MydataRow("AccountName").ToString()
                txtAddress1.Text = MydataRow("Address1").ToString().ToString()
                BillingOn = MydataRow("BillingOn").ToString().ToString()
                City = MydataRow("City").ToString().ToString()
                Station = MydataRow("Station").ToString().ToString()
                CreditAllow = MydataRow("CreditAllow").ToString().ToString()
                CashDisc = MydataRow("CashDisc").ToString().ToString()
                CreditDisc = MydataRow("CreditDisc").ToString().ToString()
                ' The value goes through ToString first, so a null column becomes "", which Val
                ' reads as 0.
                CreditLimit = CInt(Val(MydataRow("CreditLimit").ToString().ToString()))
                CreditDays = MydataRow("CreditDays").ToString().ToString()
                LockingDays = CInt(Val(MydataRow("Lockingdays").ToString().ToString()))
                BillsForLocking = CInt(Val(MydataRow("BillsForLocking").ToString().ToString()))
                SMSMobileNo = MydataRow("ContactNo1").ToString()
                MydataAdapter7.Dispose()
                MyTable3.Dispose()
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
                MydataAdapter7.Dispose()
                MyTable3.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' While FlagcomboProduct is False, selection changes do nothing. Otherwise the product row is
    ''' reloaded by name and txtCurrentQty shows CurrQty as it stands after CurrentQtyNew.
    ''' </summary>
    Private Sub cboProductName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProductName.SelectedIndexChanged
        If FlagcomboProduct = True Then
            loadindividualProductId("select * from tblProductMaster where ProductName='" + Replace(cboProductName.Text, "'", "''") + "' ")
            CurrentQtyNew()
            txtCurrentQty.Text = CurrQty
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation only when DeleteAlert is "True"; otherwise it deletes at once.
    ''' UpdateDeletedBatchFullSale runs first, while the detail rows still exist. Details are then
    ''' removed before the master row.
    ''' </summary>
    Private Sub Delete()
        Try
            If DeleteAlert = "True" Then
                Dim msg As DialogResult
                msg = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If msg = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            UpdateDeletedBatchFullSale()
            getSQLResult("delete from tblDebitNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            getSQLResult("delete from tblDebitNoteMaster where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
            ' After the deletion, MoveLast moves to another invoice, and the master reload, grid
            ' fill and clearing act on whatever invoice txtInvNo then holds.
            MoveLast()
            loadindividualSubmit("select * from tblDebitNoteMaster  where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ")
            fillgrid()
            ClearControlsSave()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Delete()
    End Sub
    ''' <summary>
    ''' Prints only when DebitNotePrint is "True". It picks the print format, writes the report
    ''' captions into tblCompany, then prints once or twice.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        If DebitNotePrint = "True" Then
            Pages = "Debit Note"
            DF = cboDetailsFrom.Text
            LoadPrintingSetting()
            ' With one format configured, PrintNo1 is used without asking. Otherwise the
            ' configured numbers are listed in a prompt. For example, PrintNo1 "101" and PrintNo2
            ' "102" with PrintNo3 "" show "101, 102". A blank answer falls back to PrintNo1, and
            ' any other text is used as typed.
            If PrintNo2 = "" Then
                PrintNo = PrintNo1
            Else
                Var1 = PrintNo1 & ", " & PrintNo2
                If PrintNo3 <> "" Then
                    Var1 = Var1 & ", " & PrintNo3
                End If
                var2 = InputBox("Please enter Print Format No " & Var1)
                If var2 = "" Then
                    PrintNo = PrintNo1
                Else
                    PrintNo = var2
                End If
            End If
            ' Print's queries join tblCompany, so the captions must be written to that table
            ' before printing for the report to show them.
            getSQLResult("Update tblCompany set FH1='Debit Note',FH3='Debit Note No.' ", False)
            ' Two copies are printed when DuplicateCopies is "True". FH2 is rewritten between
            ' them, so each copy reads its own caption.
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
    ''' <summary>
    ''' Fills one DataSet with four tables for the current invoice: details ordered by Sl, master,
    ''' company, and the printing settings for the chosen section. It binds the set to one of five
    ''' report classes, shows and prints it, and marks the invoice printed.
    ''' </summary>
    Private Sub Print()
        Try
            Dim rptGSCN101 As New CryGSCN_101
            Dim rptGSCN102 As New CryGSCN_102
            Dim rptGSCN103 As New CryGSCN_103
            Dim rptGCCN101 As New CryGCCN_101
            Dim rptGCCN102 As New CryGCCN_102
            Dim objForm As New frmReport
            strQuery1 = "SELECT * FROM tblCompany, tblDebitNoteDetails   where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "' order by Sl "
            strQuery2 = "SELECT * fROM tblCompany, tblDebitNoteMaster   where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "'"
            strQuery3 = "SELECT * FROM tblCompany"
            strQuery4 = "SELECT * fROM tblCompany, tblPrintingMaster   where Pages= 'Debit Note' and Sections='" + Replace(cboDetailsFrom.Text, "'", "''") + "'"
            Dim MySalesDataSet As New DataSet
            report1 = New OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(MySalesDataSet, "QrySalesDetails")
            report1.Dispose()
            report2 = New OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(MySalesDataSet, "QrySalesMaster")
            report2.Dispose()
            report3 = New OleDbDataAdapter(strQuery3, conSoft)
            report3.Fill(MySalesDataSet, "QryCompany")
            report3.Dispose()
            report4 = New OleDbDataAdapter(strQuery4, conSoft)
            report4.Fill(MySalesDataSet, "QryPrinting")
            report4.Dispose()
            MySalesDataSet.Dispose()
            ' The invoice is flagged Print='Y' before the report is bound and sent to the printer.
            getSQLResult("update tblDebitNoteMaster set Print='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            ' For "Challan" only formats 102 and 101 exist, so "103" falls through to 101. For
            ' other sections 103, 102, or 101 as the default are used. For example, PrintNo "105"
            ' with a non-Challan section prints rptGSCN101.
            If cboDetailsFrom.Text = "Challan" Then
                If PrintNo = "102" Then
                    rptGCCN102.Database.Tables(0).SetDataSource(MySalesDataSet)
                    objForm.CRV1.ReportSource = rptGCCN102
                Else
                    rptGCCN101.Database.Tables(0).SetDataSource(MySalesDataSet)
                    objForm.CRV1.ReportSource = rptGCCN101
                End If
            Else
                If PrintNo = "103" Then
                    rptGSCN103.Database.Tables(0).SetDataSource(MySalesDataSet)
                    objForm.CRV1.ReportSource = rptGSCN103
                ElseIf PrintNo = "102" Then
                    rptGSCN102.Database.Tables(0).SetDataSource(MySalesDataSet)
                    objForm.CRV1.ReportSource = rptGSCN102
                Else
                    rptGSCN101.Database.Tables(0).SetDataSource(MySalesDataSet)
                    objForm.CRV1.ReportSource = rptGSCN101
                End If
            End If
            objForm.CRV1.RefreshReport()
            objForm.Show()
            objForm.CRV1.PrintReport()
            ' Closes and disposes the four report objects not bound to the viewer. The bound one
            ' is left open because the report form still displays it.
            For Each rpt As ReportDocument In New ReportDocument() {rptGSCN101, rptGSCN102, rptGSCN103, rptGCCN101, rptGCCN102}
                If rpt IsNot objForm.CRV1.ReportSource Then
                    rpt.Close()
                    rpt.Dispose()
                End If
            Next
            ' ReportForm_FormClosed is attached to the report form so it runs when that form is
            ' closed.
            AddHandler objForm.FormClosed, AddressOf ReportForm_FormClosed
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Needs an invoice number and DebitNoteUpdate set to "True". It disables navigation, new,
    ''' update and delete, shows the add, modify and cancel buttons, clears the save and submit
    ''' flags, and turns on grid clicks so GridClick can load lines for editing.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If txtInvNo.Text = "" Then
            MsgBox("No Invoice available")
        Else
            If DebitNoteUpdate = "True" Then
                cmdNew.Enabled = False
                cmdUpdate.Enabled = False
                cmdDelete.Enabled = False
                cmdFirst.Enabled = False
                cmdPrev.Enabled = False
                cmdNext.Enabled = False
                cmdLast.Enabled = False
                cmdAdd.Visible = True
                cmdModify.Visible = True
                cmdCancel.Visible = True
                flagSave = False
                flagSubmit = False
                cmdAdd.Focus()
                cmdOk.Enabled = True
                flagGridClick = True
                NumToWord()
                ' ReadOnlyPanel1 takes True to lock, while EnabledTruePanel1 takes True to unlock.
                ' Unlocking the panel therefore passes False to one and True to the other.
                ReadOnlyPanel1(False)
                EnabledTruePanel1(True)
            Else
                MsgPermision()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets ReadOnly on each editable text box of the entry panel. True locks them and False allows
    ''' typing.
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
    ''' Sets Enabled on the panel's combo boxes and date pickers. True makes them usable, the
    ''' opposite sense to ReadOnlyPanel1.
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
    ''' While FlagcomboAccount is False the change is ignored. Otherwise it loads the account, shows
    ''' its balance, sets the due date and runs CountCreditBillQty.
    ''' </summary>
    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        If FlagcomboAccount = False Then
            Exit Sub
        End If
        ' The lookup resets CreditDays when no account matches, so the default then drives the
        ' due date.
        loadindividualAccountName("select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "'  ")
        ' Groupp and AccountNo are set just before CurrentBalance. txtCurrentBalance then shows
        ' CBalance followed by DrCr.
        Groupp = "Sundry Creditors"
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        txtCurrentBalance.Text = CBalance & DrCr
        ' The due date is DtpDate plus CreditDays, so CreditDays "15" gives a date 15 days later.
        ' An empty value uses 30 days. CreditDays must be numeric here, as CInt has no fallback
        ' and nothing catches the error.
        If CreditDays <> "" Then
            Dim v As Integer = CInt(CreditDays)
            dtpDueDate.Value = DateAdd(DateInterval.Day, v, DtpDate.Value)
        Else
            Dim V As Integer = CInt("30")
            dtpDueDate.Value = DateAdd(DateInterval.Day, V, DtpDate.Value)
        End If
        CountCreditBillQty()
    End Sub
    ''' <summary>
    ''' A click loads the selected line only after cmdUpdate has set flagGridClick. It then clears
    ''' flagSave and flagSubmit.
    ''' </summary>
    Private Sub gridDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.Click
        If flagGridClick = True Then
            GridClick()
            flagSave = False
            flagSubmit = False
        Else
        End If
    End Sub
    ''' <summary>
    ''' Moving the current cell by keyboard has the same effect as a click, so both routes load the
    ''' line under the same flag.
    ''' </summary>
    Private Sub gridDetails_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.CurrentCellChanged
        If flagGridClick = True Then
            GridClick()
            flagSave = False
            flagSubmit = False
        Else
        End If
    End Sub
    ''' <summary>
    ''' Needs a network connection and a non-empty SMSURL after SMSAuthetication with SMSPages set
    ''' to "Sales". Each value is escaped with Uri.EscapeDataString so spaces or "&amp;" in the
    ''' account name cannot split the F1–F4 parameters. Once SendSMS returns, the cash-book entry
    ''' whose EntryNo equals the invoice number is marked SMS='Y'.
    ''' </summary>
    Private Sub SMS()
        If My.Computer.Network.IsAvailable = True Then
            SMSPages = "Sales"
            SMSAuthetication()
            If SMSURL <> "" Then
                SMSMessage = "&F1=" & Uri.EscapeDataString(cboAccountName.Text) & "&F2=" & Uri.EscapeDataString(txtPayableAmount.Text) & "&F3=" & Uri.EscapeDataString(txtInvNo.Text) & "&F4=" & Uri.EscapeDataString(dtpDated.Text) + ""
                SendSMS()
                getSQLResult("Update tblCashBook set SMS='Y' where EntryNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
            End If
        Else
            MsgBox("SMS could not be sent due to Internet is not connected.")
        End If
    End Sub
End Class
