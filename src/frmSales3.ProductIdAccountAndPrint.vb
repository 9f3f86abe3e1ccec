' Code in this part of the sales form looks up product, stock and account records through OleDb
' queries, deletes a whole invoice, and prints it. Each lookup method fills a new DataSet from the
' SQL passed in, copies the first row into controls and shared form fields such as ProductId,
' BatchId and CreditDays, and blanks those fields when no row comes back. Product searches run in
' a fixed chain: the product row sets ProductId, that selects the highest BatchId in stock, and
' that batch selects the stock row. Printing either exports a report to a Word document and prints
' it through Word, or writes captions into tblCompany before each call to Print.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the first row of the given product query into controls and fields. Later queries,
    ''' such as the batch lookup, read the ProductId set here. Errors are shown in a message box and
    ''' not rethrown, so callers carry on with whatever values the fields already held.
    ''' </summary>
    Private Sub loadindividualProductId(ByVal strsql As String)
        Try
            Dim cmd10 As OleDbDataAdapter
            Dim dr10 As DataRow
            Dim ds10 As New DataSet
            ds10.Clear()
            cmd10 = New OleDbDataAdapter(strsql, conSoft)
            cmd10.Fill(ds10, "tblProductMaster")
            If ds10.Tables("tblProductMaster").Rows.Count > 0 Then
                dr10 = ds10.Tables("tblProductMaster").Rows(0)
                ' ToString on a DBNull column gives an empty string, so a null column becomes ""
                ' instead of raising an error.
                Me.cboProductName.Text = dr10("ProductName").ToString.ToString()
                ProductId = dr10("ProductId").ToString.ToString
                Groupp = dr10("Groupp").ToString.ToString()

                Company = dr10("Company").ToString.ToString()
                Composition = dr10("Composition").ToString.ToString()
                RackNo = dr10("RackNo").ToString.ToString
                CbPack = dr10("CBPack").ToString.ToString()
                Unit = dr10("Unit").ToString.ToString
                Highlight = dr10("Highlight").ToString.ToString
                MinMarzine = dr10("MinMarzine").ToString.ToString
                ' cboVat first takes SalesVat. When GST is on, the line below overwrites it with
                ' the GST column, so the GST rate is the one shown.
                Me.cboVat.Text = dr10("SalesVat").ToString.ToString
                Me.txtC5.Text = dr10("Packing").ToString.ToString

                ' GST is compared as text, so only the exact string "True" turns on the GST
                ' columns.
                If GST = "True" Then
                    Me.cboVat.Text = dr10("GST").ToString.ToString
                    Cess = dr10("Cess").ToString.ToString
                    Cess2 = dr10("Cess2").ToString.ToString
                    Category = dr10("Category").ToString.ToString
                    HSNCode = dr10("HSNCode").ToString.ToString
                    Commodity = dr10("Commodity").ToString.ToString
                End If
                ' For automobile sales, RackNo and Highlight set above are replaced by CBPack and
                ' ProductCode. Moving this block above those lines would let the general values
                ' win.
                If CompanyNature = "Automobiles Sales" Then
                    V1 = dr10("C1").ToString.ToString
                    V2 = dr10("C2").ToString.ToString
                    V3 = dr10("C3").ToString.ToString
                    V4 = dr10("C4").ToString.ToString
                    Me.V5 = dr10("C5").ToString.ToString
                    V6 = dr10("C6").ToString.ToString
                    Me.RackNo = dr10("CBPack").ToString.ToString()
                    Me.Highlight = dr10("ProductCode").ToString.ToString
                End If


                cmd10.Dispose()
                ds10.Dispose()

            Else
                ' When no product matches, the fields are blanked so values from the previous
                ' product are not reused. The typed product name is left in the combo, and V1 to
                ' V6 are cleared whatever CompanyNature is.
                ProductId = ""
                Groupp = ""

                Company = ""
                Composition = ""
                RackNo = ""
                CbPack = ""
                Unit = ""
                Highlight = ""
                MinMarzine = ""
                Me.cboVat.Text = ""
                Me.txtC5.Text = ""
                If GST = "True" Then
                    Me.cboVat.Text = ""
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
    ''' Sets PurRate from the first row's PurchaseRate. When no row matches, PurRate keeps its
    ''' previous value.
    ''' </summary>
    Private Sub loadindividualPurchaseRate(ByVal strsql As String)
        Try
            Dim cmd10 As OleDbDataAdapter
            Dim dr10 As DataRow
            Dim ds10 As New DataSet
            ds10.Clear()
            cmd10 = New OleDbDataAdapter(strsql, conSoft)
            cmd10.Fill(ds10, "tblProductMaster")
            If ds10.Tables("tblProductMaster").Rows.Count > 0 Then
                dr10 = ds10.Tables("tblProductMaster").Rows(0)
                PurRate = dr10("PurchaseRate").ToString()

                cmd10.Dispose()
                ds10.Dispose()

            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Each step builds its query from the field the step before it set: the product by name gives
    ''' ProductId, the highest BatchId for that product gives BatchId, and loadindividualProduct
    ''' then reads that batch's stock row.
    ''' </summary>
    Private Sub SearchProductFromProductMaster2()
        Try

            ' Single quotes are doubled so a name with an apostrophe stays inside the SQL literal:
            ' Baby's Oil becomes 'Baby''s Oil'.
            strQuery = "select * from tblProductMaster where ProductName='" & Replace(Me.cboProductName.Text, "'", "''") & "' "
            loadindividualProductId(strQuery)
            strQuery = "Select Max(BatchId) from tblStockMaster where ProductId= '" & ProductId & "' "
            Dim dataset2 As New DataSet
            Dim command1 As OleDbCommand
            Dim adpter1 As OleDbDataAdapter
            command1 = New OleDbCommand(strQuery, conSoft)
            adpter1 = New OleDbDataAdapter(command1)
            adpter1.Fill(dataset2)
            Dim account1 As String
            ' Max over no matching rows returns DBNull. That is mapped to "", so the next query
            ' looks up an empty BatchId.
            account1 = IIf(IsDBNull(command1.ExecuteScalar()), "", command1.ExecuteScalar())
            BatchId = account1

            strQuery = "select * from tblStockMaster where BatchId='" & BatchId & "' "

            loadindividualProduct(strQuery)

        Catch exp As Exception
            MsgBox(exp.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Runs the same three steps as SearchProductFromProductMaster2 but selects named columns. The
    ''' list must include every column loadindividualProductId reads, because indexing a missing
    ''' column throws inside that method.
    ''' </summary>
    Private Sub SearchProductFromProductMaster()
        Try
            loadindividualProductId("select ProductName,Groupp,ProductId,Unit, Company,Composition,RackNo, CBPack, Highlight, MinMarzine,  SalesVat,Packing,GST,Cess,Cess2,Category,HSNCode,Commodity,C1,C2,C3,C4,C5,C6,C7,C8,C9,C10,ProductCode from tblProductMaster where ProductName='" & Replace(Me.cboProductName.Text, "'", "''") & "' ")
            mytable = getSQLResult("Select Max(BatchId) from tblStockMaster where ProductId= '" & ProductId & "' ", False)
            ' An aggregate with no GROUP BY always returns one row, so Rows(0) exists. A null
            ' maximum turns into "" through ToString.
            BatchId = mytable.Rows(0)(0).ToString
            loadindividualProduct("select MRP,SRateA from tblStockMaster where BatchId='" & BatchId & "' ")
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads one saved line by invoice number and line number Sl. The purchase rate is then read
    ''' with ProductId as it stands after loadindividualSave has run.
    ''' </summary>
    Private Sub SearchProductFromSales()
        Me.loadindividualSave("select * from tblSalesDetails3 where (InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "'and Sl=" & Sl & ") ")
        strQuery1 = "select * from tblProductMaster where Productid='" & ProductId & "' "
        loadindividualPurchaseRate(strQuery1)
    End Sub
    ''' <summary>
    ''' Fills the account controls and fields from the first row of the given query, then sets the
    ''' due date from the account's credit days.
    ''' </summary>
    Private Sub loadindividualAccountName(ByVal strsql As String)
        Try
            Dim cmd10 As OleDbDataAdapter
            Dim dr10 As DataRow
            Dim ds10 As New DataSet
            ds10.Clear()
            cmd10 = New OleDbDataAdapter(strsql, conSoft)
            cmd10.Fill(ds10, "tblAccountMaster")
            If ds10.Tables("tblAccountMaster").Rows.Count > 0 Then
                dr10 = ds10.Tables("tblAccountMaster").Rows(0)
                Me.txtAccountNo.Text = dr10("AccountNo").ToString()
                DL = dr10("DLNo").ToString()
                Type = dr10("Type").ToString()
                Me.cboAccountName.Text = dr10("AccountName").ToString()
                Me.txtAddress1.Text = dr10("Address1").ToString()
                City = dr10("City").ToString()
                BillingOn = dr10("BillingOn").ToString()
                Station = dr10("Station").ToString()
                Me.cboSalesMan.Text = dr10("SalesMan").ToString()
                SalesMan = dr10("SalesMan").ToString()
                CreditAllow = dr10("CreditAllow").ToString()
                CashDisc = dr10("CashDisc").ToString()
                CreditDisc = dr10("CreditDisc").ToString()
                ' CreditLimit, LockingDays and BillsForLocking are Integers read from the row.
                ' An empty or null value in the database is taken as 0.
                CreditLimit = Val(dr10("CreditLimit").ToString())
                CreditDays = dr10("CreditDays").ToString
                LockingDays = Val(dr10("Lockingdays").ToString())
                BillsForLocking = Val(dr10("BillsForLocking").ToString())
                Me.txtTransport.Text = dr10("Transport").ToString()
                GenricMarzine = dr10("Marzine").ToString()
                LastRate = dr10("LastRate").ToString()
                TinNo = dr10("TinNo").ToString()
                Me.txtA4.Text = dr10("Aadhaar").ToString()
                If GST = "True" Then

                    ' When GST is on, TinNo is overwritten with the GSTIN column.
                    TinNo = dr10("GSTIN").ToString()
                    State = dr10("State").ToString()
                    StateCode = dr10("StateCode").ToString()
                    BillingType = dr10("BillingType").ToString
                End If

                SMSMobileNo = dr10("ContactNo1").ToString
                Me.txtA3.Text = dr10("ContactNo1").ToString
                ' The due date is the invoice date plus CreditDays. For example, "15" gives the
                ' invoice date plus 15 days. An empty, zero or non-numeric value makes Val return
                ' 0, and the date plus 30 days is used instead.
                If Val(CreditDays) <> "0" Then
                    i = CreditDays
                    dtpDueDate.Value = DateAdd(DateInterval.Day, i, Me.DtpDate.Value)
                Else
                    i = "30"
                    dtpDueDate.Value = DateAdd(DateInterval.Day, i, Me.DtpDate.Value)
                End If
                cmd10.Dispose()
                ds10.Dispose()

            Else
                ' This no-match branch leaves City, Station, CreditLimit, CreditDays, LockingDays,
                ' BillsForLocking and the due date unchanged.
                Type = ""
                DL = ""
                Me.txtAccountNo.Text = ""
                Me.cboAccountName.Text = ""
                Me.cboSalesMan.Text = ""
                SalesMan = ""
                Me.txtAddress1.Text = ""
                BillingOn = ""
                CreditAllow = ""
                CashDisc = ""
                CreditDisc = ""
                Me.txtTransport.Text = ""
                GenricMarzine = ""
                LastRate = ""
                TinNo = ""
                SMSMobileNo = ""
                Me.txtA4.Text = ""
                Me.txtA3.Text = ""
                If GST = "True" Then
                    State = ""
                    StateCode = ""
                    BillingType = ""
                End If
                cmd10.Dispose()
                ds10.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Loads a smaller set of account fields: identity, address and credit terms. It does not read
    ''' GST columns, salesman, transport or the due date, and leaves the account name text untouched
    ''' when nothing matches.
    ''' </summary>
    Private Sub loadindividualAccountName2(ByVal strsql As String)
        Try
            Dim cmd10 As OleDbDataAdapter
            Dim dr10 As DataRow
            Dim ds10 As New DataSet
            ds10.Clear()
            cmd10 = New OleDbDataAdapter(strsql, conSoft)
            cmd10.Fill(ds10, "tblAccountMaster")
            If ds10.Tables("tblAccountMaster").Rows.Count > 0 Then
                dr10 = ds10.Tables("tblAccountMaster").Rows(0)
                Me.txtAccountNo.Text = dr10("AccountNo").ToString()
                Me.cboAccountName.Text = dr10("AccountName").ToString()
                Me.txtAddress1.Text = dr10("Address1").ToString.ToString()
                BillingOn = dr10("BillingOn").ToString.ToString()
                City = dr10("City").ToString().ToString
                Station = dr10("Station").ToString.ToString
                CreditAllow = dr10("CreditAllow").ToString.ToString
                CashDisc = dr10("CashDisc").ToString.ToString
                CreditDisc = dr10("CreditDisc").ToString.ToString
                ' These credit fields are assigned the column text directly, not passed through
                ' Val as loadindividualAccountName does.
                CreditLimit = dr10("CreditLimit").ToString.ToString
                CreditDays = dr10("CreditDays").ToString.ToString
                LockingDays = dr10("Lockingdays").ToString.ToString
                BillsForLocking = dr10("BillsForLocking").ToString.ToString
                SMSMobileNo = dr10("ContactNo1").ToString
                cmd10.Dispose()
                ds10.Dispose()
            Else
                ' The no-match branch does not clear CreditLimit, CreditDays, LockingDays or
                ' BillsForLocking, so those keep their last values.
                Me.txtAccountNo.Text = ""
                Me.txtAddress1.Text = ""
                BillingOn = ""
                City = ""
                Station = ""
                CreditAllow = ""
                CashDisc = ""
                CreditDisc = ""
                SMSMobileNo = ""
                cmd10.Dispose()
                ds10.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    Private Sub cboProductName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProductName.SelectedIndexChanged
        ' The lookup runs only while FlagcomboProduct is True; otherwise a change of selection
        ' does nothing here.
        If FlagcomboProduct = True Then
            loadindividualProductId("select * from tblProductMaster where ProductName='" & Replace(Me.cboProductName.Text, "'", "''") & "' ")
            ' The quantity box shows CurrQty as it stands after CurrentQtyNew runs for the
            ' ProductId just loaded.
            CurrentQtyNew()
            Me.txtCurrentQty.Text = CurrQty
        End If
    End Sub
    ''' <summary>
    ''' The confirmation prompt appears only when DeleteAlert is "True". DeleteDues and
    ''' UpdateDeletedBatchFullSale run while the invoice rows still exist, and the detail rows are
    ''' deleted before the master row.
    ''' </summary>
    Private Sub Delete()
        Try
            If DeleteAlert = "True" Then
                Dim result As DialogResult
                result = MessageBox.Show("Do you want to delete ?", "Valrador",
                              MessageBoxButtons.YesNo,
                              MessageBoxIcon.Question)
                ' vbNo and DialogResult.No share the value 7, so this comparison detects the No
                ' button.
                If result = vbNo Then
                    Exit Sub
                End If
            End If
            DeleteDues()
            UpdateDeletedBatchFullSale()
            getSQLResult("delete from tblSalesDetails3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            getSQLResult("delete from tblSalesMaster3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
            MoveLast()
            ' Reloads the form using the invoice number that txtInvNo holds after MoveLast.
            loadindividualSubmit("select * from tblSalesMaster3  where InvNo='" & Replace(Me.txtInvNo.Text, "'", "''") & "' ")
            fillgrid()
            ClearControlsSave()
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles CmdPrint.Click
        ' Without the SalesPrint right, nothing is printed and MsgPermision is called instead.
        If SalesPrint = "True" Then
            Pages = "Sales"
            DF = Me.cboDetailsFrom.Text
            LoadPrintingSetting()

            ' With one format, PrintNo1 is used. Otherwise the user is prompted with the list. For
            ' example, PrintNo1 "A", PrintNo2 "B" and an empty PrintNo3 give the prompt "A, B";
            ' typing b gives "B" after UCase, and a blank answer falls back to "A".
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
            PrintNo = UCase(PrintNo)
            If DosBasedPrinting = "True" Then
                Me.PrintDotMatrix()
            Else
                ' FH1 gets the Details From text and FH3 gets the invoice caption in tblCompany
                ' before any copy prints.
                getSQLResult("Update tblCompany set FH1='" & Replace(Me.cboDetailsFrom.Text, "'", "''") & "',FH3='Invoice No.'", False)
                ' Each FH2 update comes just before its Print call, so tblCompany holds that
                ' copy's caption when it prints. Rice Meal prints three copies (Transport,
                ' Original, Duplicate); other natures print two.
                If DuplicateCopies = "True" Then
                    If CompanyNature = "Rice Meal" Then
                        getSQLResult("Update tblCompany set FH2='Transport Copy'", False)
                        Me.Print()
                    End If

                    getSQLResult("Update tblCompany set FH2='Original Copy'", False)
                    Me.Print()
                    getSQLResult("Update tblCompany set FH2='Duplicate Copy'", False)
                    Me.Print()
                Else
                    ' With a single copy, FH2 is blanked so no caption from an earlier run
                    ' remains.
                    getSQLResult("Update tblCompany set FH2=''", False)
                    Me.Print()
                End If
            End If
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Loads four tables into one DataSet under the names the report reads, exports the report to a
    ''' Word file, and has PrintDOC print that file.
    ''' </summary>
    Private Sub PrintDotMatrix()
        Try
            Dim frm As New frmReport
            ' A comma join with no condition pairs every tblCompany row with each detail row. With
            ' one company row, this gives one row per invoice line, ordered by Sl.
            strQuery1 = "SELECT * FROM tblCompany, tblSalesDetails3   where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "' order by Sl "
            strQuery2 = "SELECT * fROM tblCompany, tblSalesMaster3   where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "'"
            strQuery3 = "SELECT * FROM tblCompany"
            strQuery4 = "SELECT * fROM tblCompany, tblPrintingMaster   where Pages= 'Sales' and Sections='" & Replace(Me.cboDetailsFrom.Text, "'", "''") & "'"
            Dim ds As New DataSet
            report1 = New OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(ds, "QrySalesDetails")
            report1.Dispose()
            report2 = New OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(ds, "QrySalesMaster")
            report2.Dispose()
            report3 = New OleDbDataAdapter(strQuery3, conSoft)
            report3.Fill(ds, "QryCompany")
            report3.Dispose()
            report4 = New OleDbDataAdapter(strQuery4, conSoft)
            report4.Fill(ds, "QryPrinting")
            report4.Dispose()
            ds.Dispose()
            RandomizeSerialNo()
            ' The file name comes from Var1 as it stands after RandomizeSerialNo. WordFile is the
            ' shared path that PrintDOC opens, so it must be set before PrintDOC is called.
            WordFile = AppPath & "\Export\" & Var1 & ".doc"
            Dim cryRpt As New CryGSDM_100
            cryRpt.ExportOptions.ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
            cryRpt.ExportOptions.ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.WordForWindows
            Dim DiskOpts As New CrystalDecisions.[Shared].DiskFileDestinationOptions()
            DiskOpts.DiskFileName = WordFile
            cryRpt.ExportOptions.DestinationOptions = DiskOpts
            cryRpt.SetDataSource(ds)
            cryRpt.Export()
            DiskOpts = Nothing
            cryRpt = Nothing
            PrintDOC()
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Prints the document at WordFile, which PrintDotMatrix sets just before calling this method.
    ''' </summary>
    Private Sub PrintDOC()
        ' Word is started through COM and the document is sent to Word's printer; then the
        ' document is closed and Word quits.
        Dim wordApp As Word.Application
        Dim wordDoc As Word.Document = Nothing
        ' Word is started outside the Try block, so a failure to start it goes to the caller's
        ' Catch, where PrintDotMatrix shows the message.
        wordApp = CreateObject("Word.Application")
        Try
            wordDoc = wordApp.Documents.Open(WordFile)
            With wordDoc
                ' Passing False makes the print run in the foreground, so it finishes before the
                ' document is closed.
                .PrintOut(False)
            End With
        Finally
            ' The Finally block closes the document without saving and quits Word even when
            ' opening or printing fails, so no Word process is left running.
            If wordDoc IsNot Nothing Then wordDoc.Close(False)
            wordApp.Quit(False)
        End Try
    End Sub
End Class
