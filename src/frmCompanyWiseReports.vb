''' <summary>
''' Builds company-wise or group-wise sales and purchase reports for a chosen date range and either
''' shows them in a grid or sends them to a report viewer and printer. The Go button first empties
''' the scratch table tblReports, then runs a fill routine for the selected type. Each routine reads
''' the main tables through getSQLResult and writes one row per result into tblReports through
''' getSQLResultReports, then stores a period caption in tblCompany.FH5. Print joins tblReports with
''' tblCompany and picks a report by type, while Types 4 and 5 skip tblReports and report straight
''' from tblSalesDetails. The radio buttons and combos only change which master lists fill the
''' filters; nothing is computed until Go or Print is pressed.
''' </summary>
Public Class frmCompanyWiseReports

    ''' <summary>
    ''' Doubles each single quote so a user or database value can sit inside a quoted SQL literal,
    ''' e.g. Lee's Store becomes Lee''s Store.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Clears the total labels, sets both dates to today and loads the filter lists; the account
    ''' list depends on SecurityAlert and is rebuilt later by the Sales/Purchase radio handlers.
    ''' </summary>
    Private Sub frmCompanyWiseReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblItems.Text = ""
        lblQty.Text = ""
        lblFree.Text = ""
        lblAmount.Text = ""
        dtpDate1.Value = Today
        dtpDate2.Value = Today
        FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name", "Name", "")
        FillCombo(cboStation, conSoft, "select Name from tblGeneralMaster where Groupp = 'Station' order by Name", "Name", "")
        ' With SecurityAlert set to Yes, every non-deleted debtor is listed; otherwise only those
        ' whose Status is Show are listed.
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N'  order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and Status='Show' order by AccountName", "AccountName", "")
        End If
        ' For these two firm names the form offers the extra Type-6 report, and cboStation is
        ' refilled with sales men in place of stations, replacing the list loaded above. FillType6
        ' then matches this value against the Godown column.
        If FirmName = "RIVERSIDE BOUTIQUE" Or FirmName = "ORCHID TRADERS" Then
            cboType.Items.Add("Type-6")
            FillCombo(cboStation, conSoft, "select Name from tblGeneralMaster where Groupp = 'Sales Man' order by Name", "Name", "")
            lblStation.Text = "Sales Man"
        End If
        ' Filling a combo may leave a first item selected; blanking the texts makes every filter
        ' start empty, which the fill routines treat as no filter.
        cboAccountName.Text = ""
        cboCompany.Text = ""
        cboStation.Text = ""
        cboCompany.Focus()
    End Sub

    ''' <summary>
    ''' tblReports is emptied before any type runs, so rows from a previous run never mix into the
    ''' new output. Type-1 only fills the on-screen grid, and Print is not called for it here. Types
    ''' 4 and 5 read tblSalesDetails directly and ignore tblReports. A type text that matches no
    ''' branch leaves tblReports empty.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        getSQLResultReports("Delete from tblReports", False)
        If cboType.Text = "Type-1" Then
            FillType1()
        ElseIf cboType.Text = "Type-2" Then
            FillType2()
            Call Print()
        ElseIf cboType.Text = "Type-3" Then
            If rdoSales.Checked = True Then
                FillType3Sales()
            Else
                FillType3Purchase()
            End If
            Call Print()
        ElseIf cboType.Text = "Type-4" Or cboType.Text = "Type-5" Then
            Call PrintType4()
        ElseIf cboType.Text = "Type-6" Then
            FillType6()
            Call Print()
        End If
    End Sub

    ''' <summary>
    ''' Runs TotalType1 to fill tblReports, then shows four of its columns with readable headers,
    ''' sorted by product name. T5 to T7 and C1 to C3 stay in the table for the printed report only.
    ''' </summary>
    Private Sub FillType1()
        Dim myColumnWidth() As Integer
        Try
            Call TotalType1()
            strQuery = "select T1 as [Product Name],T2 as [Sales Qty],T3 as [Purchase Qty],T4 as [Current Qty] from tblReports order by T1"
            mytable = getSQLResultReports(strQuery, False)
            gridDetails.DataSource = mytable
            myColumnWidth = New Integer() {300, 150, 150, 150}
            SetGridColWidth(mytable, gridDetails, myColumnWidth, "Kiran")
            gridDetails.ReadOnly = True
            gridDetails.Visible = True
            ' Stores the period and the company text in tblCompany.FH5. Print cross-joins
            ' tblCompany with tblReports, so this caption reaches every printed row.
            Call getSQLResultReports("Update tblCompany set FH5='Period from " & dtpDate1.Text & " to " & dtpDate2.Text & " of Company " & SqlText(cboCompany.Text) & "'", False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the drop-down as soon as the combo gets focus, so the list can be picked from without
    ''' a click; the other GotFocus handlers below do the same for their combos.
    ''' </summary>
    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        cboCompany.DroppedDown = True
    End Sub

    Private Sub cboCompanyName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
        ' Key code 13 is Enter, which moves focus to the Go button so the report can be run from
        ' the keyboard.
        If e.KeyCode = 13 Then
            cmdGo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Computes one stock-movement row per product of the selected company or group. All values are
    ''' kept as strings and turned into numbers with Val, so an empty Sum over no rows counts as 0.
    ''' </summary>
    Private Sub TotalType1()
        Dim Sales, Purchase, Current, Change, CompanyName, Var1Qty, Var3Value, CNFree As String

        Try

            ' The same combo holds either a group or a company name, depending on which radio list
            ' filled it, so the product filter column must follow the radio button.
            If rdoGroupWise.Checked = True Then
                mytable1 = getSQLResult("Select ProductId,ProductName from tblProductMaster where Groupp='" & SqlText(cboCompany.Text) & "'", False)
            Else
                mytable1 = getSQLResult("Select ProductId,ProductName from tblProductMaster where Company='" & SqlText(cboCompany.Text) & "'", False)
            End If
            ' StockOnDate and StockOnDateOp are shared date filters ending at the To date. They
            ' are set before the loop, where CurrentQtyNew runs for each product, and reset to
            ' empty after the loop.
            StockOnDate = " and Dated<=#" & dtpDate2.Text & "#"
            StockOnDateOp = " and OpeningDate<=#" & dtpDate2.Text & "#"
            For k = 0 To mytable1.Rows.Count - 1
                ' ProductId is a shared variable, not a local one, and CurrentQtyNew is called
                ' later in this loop iteration after it is set. In the same way, the Name column
                ' of the product is stored in CompanyName.
                ProductId = mytable1.Rows(k).Item(0).ToString
                CompanyName = mytable1.Rows(k).Item(1).ToString
                mytable = getSQLResult("select Sum(Qty),Sum(Free),Sum(Amount) from tblSalesDetails  where ProductId='" & SqlText(ProductId) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # ", False)
                ' Sold quantity counts free goods too: Sum(Qty) plus Sum(Free). Change holds the
                ' sales amount, so 20 sold plus 2 free gives Sales 22.
                Sales = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
                Change = Val(mytable.Rows(0).Item(2).ToString)
                ' Sales from tblSalesDetails2 and tblSalesDetails3 are added only when the
                ' matching settings hold the text True.
                If CalculateSales2Stock = "True" Then
                    mytable = getSQLResult("select Sum(Qty),Sum(Free),Sum(Amount) from tblSalesDetails2  where ProductId='" & SqlText(ProductId) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # ", False)
                    Sales = Val(Sales) + Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
                    Change = Val(Change) + Val(mytable.Rows(0).Item(2).ToString)
                End If
                If CalculateSales3Stock = "True" Then
                    mytable = getSQLResult("select Sum(Qty),Sum(Free),Sum(Amount) from tblSalesDetails3  where ProductId='" & SqlText(ProductId) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # ", False)
                    Sales = Val(Sales) + Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
                    Change = Val(Change) + Val(mytable.Rows(0).Item(2).ToString)
                End If
                ' Credit-note quantity plus free goods. It is grouped with purchases in the
                ' Current formula below.
                mytable = getSQLResult("select Sum(Qty),Sum(Free) from tblCreditNoteDetails  where ProductId='" & SqlText(ProductId) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # ", False)
                CNFree = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)

                ' Purchases are likewise quantity plus free goods, and Var3Value keeps the
                ' purchase amount for column C2.
                mytable = getSQLResult("select Sum(Qty),Sum(Free),Sum(Amount) from tblPurchaseDetails  where ProductId='" & SqlText(ProductId) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # ", False)
                Purchase = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
                Var3Value = Val(mytable.Rows(0).Item(2).ToString)
                ' Var1Qty holds debit-note quantity plus free goods. It is added back with sales
                ' in the Current formula.
                mytable = getSQLResult("select Sum(Qty),Sum(Free) from tblDebitNoteDetails  where ProductId='" & SqlText(ProductId) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # ", False)
                Var1Qty = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
                CurrentQtyNew()
                ' Current = CurrQty + debit notes + sales − (purchases + credit notes). Example:
                ' CurrQty 50, debit 5, sales 22, purchase 30, credit 3 gives 50 + 5 + 22 − 33 =
                ' 44.
                Current = Val(Val(CurrQty) + Val(Var1Qty) + Val(Sales)) - Val(Val(Purchase) + Val(CNFree))
                ' Stock value uses the purchase rate of the batch with the highest BatchId. For
                ' example, CurrQty 44 at rate 12.5 gives 550.00. A product with no stock rows is
                ' valued at 0.00.
                mytable = getSQLResult("select PurchaseRate from tblStockMaster where ProductId='" & SqlText(ProductId) & "' order by BatchId desc", False)
                If mytable.Rows.Count > 0 Then
                    Var1 = Format(CDec(Val(CurrQty) * Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Else
                    Var1 = "0.00"
                End If
                ' A product with no sales, no purchases and zero current quantity is left out.
                ' Rows with only credit or debit note movement are therefore skipped too.
                If Val(Sales) = "0" And Purchase = "0" And Val(CurrQty) = "0" Then
                Else
                    ' T2 to T7 and C1 to C3 are text columns filled with numbers formatted as
                    ' strings. Only the product name needs quote escaping, because the other
                    ' values come from Val or Format.
                    strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3) values('" & SqlText(CompanyName) & "','" & Sales & "','" & Purchase & "','" & CurrQty & "','" & Current & "','" & CNFree & "','" & Var1Qty & "','" & Var1 & "','" & Var3Value & "','" & Change & "')"
                    getSQLResultReports(strQuery, False)
                End If
            Next
            StockOnDate = ""
            StockOnDateOp = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' When ExitAlert is True, MsgExitWindow asks for confirmation and leaves the choice in the
        ' shared Answer variable. The form closes only on Yes.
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

    Private Sub PrintOld()
        Try
            Dim rptCompanyWiseReports001 As New CryCompanyWiseReports001
            Dim rptCompanyWiseReports002 As New CryCompanyWiseReports002
            Dim rptCompanyWiseReports003 As New CryCompanyWiseReports003
            Dim rptCompanyWiseReports007 As New CryCompanyWiseReports007
            Dim MyDataSet As DataSet
            Dim ReportViewer As New frmReport
            If cboType.Text = "Type-3" Then
                strQuery1 = "SELECT * from tblCompany,tblReports order by T1,T2"
            ElseIf cboType.Text = "Type-2" Then
                strQuery1 = "SELECT * from tblCompany,tblReports order by D1,T1"
            Else
                strQuery1 = "SELECT * from tblCompany,tblReports order by T1"
            End If
            strQuery2 = "SELECT * FROM tblCompany"
            MyDataSet = New DataSet
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(MyDataSet, "QryReports")
            report1.Dispose()
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(MyDataSet, "QryCompany")
            report2.Dispose()
            MyDataSet.Dispose()

            If cboType.Text = "Type-6" Then
                rptCompanyWiseReports007.Database.Tables(0).SetDataSource(MyDataSet)
                ReportViewer.CRV1.ReportSource = rptCompanyWiseReports007
            ElseIf cboType.Text = "Type-3" Then
                rptCompanyWiseReports003.Database.Tables(0).SetDataSource(MyDataSet)
                ReportViewer.CRV1.ReportSource = rptCompanyWiseReports003
            ElseIf cboType.Text = "Type-2" Then
                rptCompanyWiseReports002.Database.Tables(0).SetDataSource(MyDataSet)
                ReportViewer.CRV1.ReportSource = rptCompanyWiseReports002
            Else
                rptCompanyWiseReports001.Database.Tables(0).SetDataSource(MyDataSet)
                ReportViewer.CRV1.ReportSource = rptCompanyWiseReports001
            End If
            ReportViewer.CRV1.RefreshReport()
            ReportViewer.Show()
            ReportViewer.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows and prints the tblReports-based report for the selected type. Type-1 and any unmatched
    ''' type fall through to report 001. It is also run directly by the Print button, so it prints
    ''' whatever the last Go left in tblReports.
    ''' </summary>
    Private Sub Print()
        Try
            Dim rptCompanyWiseReports001 As New CryCompanyWiseReports001
            Dim rptCompanyWiseReports002 As New CryCompanyWiseReports002
            Dim rptCompanyWiseReports003 As New CryCompanyWiseReports003
            Dim rptCompanyWiseReports007 As New CryCompanyWiseReports007
            Dim MyDataSet As DataSet
            Dim ReportViewer As New frmReport
            ' Sort order depends on the type. Type-3 sorts by account then product, Type-2 by date
            ' then invoice, and the rest by T1. Including tblCompany in the FROM clause with no
            ' join condition copies its single set of header fields, including FH5, onto every
            ' report row.
            If cboType.Text = "Type-3" Then
                strQuery1 = "SELECT * from tblCompany,tblReports order by T1,T2"
            ElseIf cboType.Text = "Type-2" Then
                strQuery1 = "SELECT * from tblCompany,tblReports order by D1,T1"
            Else
                strQuery1 = "SELECT * from tblCompany,tblReports order by T1"
            End If
            strQuery2 = "SELECT * FROM tblCompany"
            MyDataSet = New DataSet
            ' The data comes through the reports connection, conSoftReports. The two tables enter
            ' the DataSet as QryReports and QryCompany, the names the reports read.
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(MyDataSet, "QryReports")
            report1.Dispose()
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(MyDataSet, "QryCompany")
            report2.Dispose()
            MyDataSet.Dispose()

            ' The report chosen here must match the type whose fill routine wrote tblReports,
            ' since each fill routine uses the T, C, D and N columns differently.
            If cboType.Text = "Type-6" Then
                rptCompanyWiseReports007.Database.Tables(0).SetDataSource(MyDataSet)
                ReportViewer.CRV1.ReportSource = rptCompanyWiseReports007
            ElseIf cboType.Text = "Type-3" Then
                rptCompanyWiseReports003.Database.Tables(0).SetDataSource(MyDataSet)
                ReportViewer.CRV1.ReportSource = rptCompanyWiseReports003
            ElseIf cboType.Text = "Type-2" Then
                rptCompanyWiseReports002.Database.Tables(0).SetDataSource(MyDataSet)
                ReportViewer.CRV1.ReportSource = rptCompanyWiseReports002
            Else
                rptCompanyWiseReports001.Database.Tables(0).SetDataSource(MyDataSet)
                ReportViewer.CRV1.ReportSource = rptCompanyWiseReports001
            End If
            ' The viewer refreshes, becomes visible and then sends the report to the printer, so
            ' each Go both shows and prints.
            ReportViewer.CRV1.RefreshReport()
            ReportViewer.Show()
            ReportViewer.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists raw sales lines for Types 4 and 5 straight from tblSalesDetails through conSoft, with
    ''' no tblReports step. Each non-empty combo adds one more AND condition.
    ''' </summary>
    Private Sub PrintType4()
        Try
            Dim rptCompanyWiseReports004 As New CryCompanyWiseReports004
            Dim rptCompanyWiseReports005 As New CryCompanyWiseReports005
            Dim MyDataSet As DataSet
            Dim ReportViewer As New frmReport

            ' Where starts empty and each filter is appended with a leading " and ". With company
            ' and station set, for example, the query ends "... and Company='X' and Station='Y'
            ' order by Dated,InvNo,SL".
            Where = ""
            If cboCompany.Text <> "" Then
                Where = " and Company='" & SqlText(cboCompany.Text) & "'"
            End If
            If cboAccountName.Text <> "" Then
                Where = Where & " and AccountName='" & SqlText(cboAccountName.Text) & "'"
            End If
            If cboStation.Text <> "" Then
                Where = Where & " and Station='" & SqlText(cboStation.Text) & "'"
            End If
            ' Writes the period caption through getSQLResult here, where the fill routines use
            ' getSQLResultReports.
            getSQLResult("Update tblCompany set FH5='Period from " & dtpDate1.Text & " to " & dtpDate2.Text & " of Company " & SqlText(cboCompany.Text) & "'", False)
            ' Dates are embedded as #...# literals taken from the picker text, the date syntax of
            ' the Access SQL used through OleDb.
            strQuery1 = "SELECT * from tblSalesDetails where   Dated >= # " & dtpDate1.Text & "#   and Dated <= # " & dtpDate2.Text & "#  " & Where & "  order by Dated,InvNo,SL"
            strQuery2 = "SELECT * FROM tblCompany"
            MyDataSet = New DataSet
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(MyDataSet, "QrySalesDetails")
            report1.Dispose()
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(MyDataSet, "QryCompany")
            report2.Dispose()
            MyDataSet.Dispose()

            ' Type-5 and Type-4 read the same data and differ only in the report layout chosen.
            If cboType.Text = "Type-5" Then
                rptCompanyWiseReports005.Database.Tables(0).SetDataSource(MyDataSet)
                ReportViewer.CRV1.ReportSource = rptCompanyWiseReports005
            Else
                rptCompanyWiseReports004.Database.Tables(0).SetDataSource(MyDataSet)
                ReportViewer.CRV1.ReportSource = rptCompanyWiseReports004
            End If
            ReportViewer.CRV1.RefreshReport()
            ReportViewer.Show()
            ReportViewer.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Print()
    End Sub

    ''' <summary>
    ''' Produces one report row per sales line in the date range, optionally limited to one company,
    ''' with invoice header details from tblSalesMaster.
    ''' </summary>
    Private Sub FillType2()
        Dim Vat, Bill, Accountname, ProductName, Batch1, Batch2, Qty, Amount, Address1, Address2, AC, inv, D1 As String
        Dim k As Integer
        Try
            getSQLResultReports("Delete from tblReports", False)
            If cboCompany.Text <> "" Then
                Where = "  and Company='" & SqlText(cboCompany.Text) & "'"
            Else
                Where = ""
            End If
            ' An empty company combo leaves Where empty, so all companies in the range are
            ' included.
            mytable1 = getSQLResult("select InvNo,Dated,AccountName,ProductName,BatchNo1,BatchNo2,Qty,NetAmount from tblSalesDetails where   Dated >= # " & dtpDate1.Text & "#   and Dated <= # " & dtpDate2.Text & "# " & Where, False)
            For k = 0 To mytable1.Rows.Count - 1
                inv = mytable1.Rows(k).Item(0).ToString
                D1 = mytable1.Rows(k).Item(1).ToString
                Accountname = mytable1.Rows(k).Item(2).ToString
                ProductName = mytable1.Rows(k).Item(3).ToString
                Batch1 = mytable1.Rows(k).Item(4).ToString
                Batch2 = mytable1.Rows(k).Item(5).ToString
                Qty = mytable1.Rows(k).Item(6).ToString
                Amount = mytable1.Rows(k).Item(7).ToString
                ' When an invoice has no master row, the header fields default to empty strings
                ' and the sales-line account name is kept.
                mytable2 = getSQLResult("select A1,A2,A3 from tblSalesMaster where InvNo='" & SqlText(inv) & "' ", False)
                If mytable2.Rows.Count > 0 Then
                    Vat = mytable2.Rows(0).Item(0).ToString
                    Address1 = mytable2.Rows(0).Item(1).ToString
                    Address2 = mytable2.Rows(0).Item(2).ToString
                Else
                    Vat = ""
                    Address1 = ""
                    Address2 = ""
                End If

                ' A non-empty A1 on the invoice master replaces the account name with "A1, A2".
                ' For example, A1 "Cash Sale" and A2 "Main Road" give "Cash Sale, Main Road". A3
                ' always goes to T3.
                If Vat <> "" Then
                    Accountname = Vat & ", " & Address1
                End If
                ' The two batch numbers are shown together, e.g. B12 and 7 give "B12 - 7".
                Var1 = Batch1 & " - " & Batch2
                ' D1 carries the invoice date, and Print sorts Type-2 by it before the invoice
                ' number.
                getSQLResultReports("Insert into tblReports(T1,D1,T2,T3,T4,T5,C1,C2) values('" & SqlText(inv) & "','" & D1 & "','" & SqlText(Accountname) & "','" & SqlText(Address2) & "','" & SqlText(ProductName) & "','" & SqlText(Var1) & "','" & Qty & "','" & Amount & "')", False)
            Next
            getSQLResultReports("update tblCompany set FH5= 'Period from " & dtpDate1.Text & " to " & dtpDate2.Text & "'", False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the Type-6 list of sales lines from tblSalesDetails and tblSalesDetails3 together,
    ''' optionally limited to one godown, with invoice header data added.
    ''' </summary>
    Private Sub FillType6()
        Dim Vat, Bill, Accountname, ProductName, MRP, Rate, Qty, Amount As String
        Dim LessAmt, inv, D1, Inv1, Godown, A3, C2, C3 As String
        Dim k As Integer
        Try
            getSQLResultReports("Delete from tblReports", False)
            ' The station combo, relabelled Sales Man for some firms, filters on the Godown
            ' column. The same condition is applied to both halves of the UNION ALL.
            If cboStation.Text = "" Then
                Where = ""
            Else
                Where = " and Godown='" & SqlText(cboStation.Text) & "'"
            End If
            mytable1 = getSQLResult("select InvNo,Dated,ProductName,MRP,Rate,Godown,C2,C3,Qty,NetAmount from tblSalesDetails where   Dated >= # " & dtpDate1.Text & "#   and Dated <= # " & dtpDate2.Text & "# " & Where & " Union All " & "select InvNo,Dated,ProductName,MRP,Rate,Godown,C2,C3,Qty,NetAmount from tblSalesDetails3 where   Dated >= # " & dtpDate1.Text & "#   and Dated <= # " & dtpDate2.Text & "# " & Where, False)
            For k = 0 To mytable1.Rows.Count - 1
                inv = mytable1.Rows(k).Item(0).ToString
                D1 = mytable1.Rows(k).Item(1).ToString
                ProductName = mytable1.Rows(k).Item(2).ToString
                ' Numeric columns pass through Val, so a null or empty value becomes 0 before it
                ' is stored.
                MRP = Val(mytable1.Rows(k).Item(3).ToString)
                Rate = Val(mytable1.Rows(k).Item(4).ToString)
                Godown = mytable1.Rows(k).Item(5).ToString
                C2 = Val(mytable1.Rows(k).Item(6).ToString)
                C3 = Val(mytable1.Rows(k).Item(7).ToString)
                Qty = Val(mytable1.Rows(k).Item(8).ToString)
                Amount = Val(mytable1.Rows(k).Item(9).ToString)
                ' Bill, Vat and LessAmt are reset for each line so values from the previous
                ' invoice are not carried over when no master row is found.
                Bill = ""
                Vat = ""
                LessAmt = ""
                mytable2 = getSQLResult("select A1,A3,LessAmt from tblSalesMaster where InvNo='" & SqlText(inv) & "' ", False)
                If mytable2.Rows.Count > 0 Then
                    Bill = mytable2.Rows(0).Item(0).ToString
                    Vat = mytable2.Rows(0).Item(1).ToString
                    LessAmt = Val(mytable2.Rows(0).Item(2).ToString)
                End If
                ' The master tables are checked in order, tblSalesMaster then tblSalesMaster3.
                ' When both hold the invoice number, the values from tblSalesMaster3 are the ones
                ' kept.
                mytable2 = getSQLResult("select A1,A3,LessAmt from tblSalesMaster3 where InvNo='" & SqlText(inv) & "' ", False)
                If mytable2.Rows.Count > 0 Then
                    Bill = mytable2.Rows(0).Item(0).ToString
                    Vat = mytable2.Rows(0).Item(1).ToString
                    LessAmt = Val(mytable2.Rows(0).Item(2).ToString)
                End If
                ' Qty is written twice: as text in T7 and unquoted as a number in N1.
                getSQLResultReports("Insert into tblReports(T1,T2,T3,T4,T5,T6,C1,C2,C3,C4,D1,T7,N1,C5) values('" & SqlText(inv) & "','" & SqlText(Bill) & "','" & SqlText(Vat) & "','" & SqlText(ProductName) & "','" & SqlText(Godown) & "','" & LessAmt & "','" & MRP & "','" & Rate & "','" & C2 & "','" & C3 & "','" & D1 & "','" & Qty & "'," & Qty & ",'" & Amount & "')", False)

            Next
            getSQLResultReports("update tblCompany set FH5= 'Period from " & dtpDate1.Text & " to " & dtpDate2.Text & "'", False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the Type-3 sales report: for each debtor account, or the one chosen account, and each
    ''' product of the chosen company or group, it writes one row with total quantity, amount and
    ''' packs sold in the period.
    ''' </summary>
    Private Sub FillType3Sales()
        Dim Vat, Bill, Accountname, ProductName, Batch1, Batch2, Qty, Amount, Address2, AC, Var20 As String
        Dim ProductSubGroup1, ProductSubGroup2, ProductSubGroup3, ProductSubGroup4, ProductSubGroup5 As String
        Dim ProductSubGroup6, DesiredQty, VAT1 As String
        Dim k, m As Integer
        Try
            getSQLResultReports("Delete from tblReports", False)
            ' With no account chosen, all Sundry Debtors are included. A chosen name is matched
            ' regardless of group.
            If cboAccountName.Text = "" Then
                Where = " where Groupp='Sundry Debtors'"
            Else
                Where = " where AccountName='" & SqlText(cboAccountName.Text) & "' "
            End If
            mytable1 = getSQLResult("select AccountNo,AccountName,Address1,NameToPrint from tblAccountMaster " & Where, False)


            For k = 0 To mytable1.Rows.Count - 1
                AC = mytable1.Rows(k).Item(0).ToString
                Address2 = mytable1.Rows(k).Item(1).ToString & ", " & mytable1.Rows(k).Item(2).ToString
                Var1 = mytable1.Rows(k).Item(3).ToString
                ' Address2 first holds "AccountName, Address1" and is then replaced by NameToPrint
                ' whenever the two differ. If they match, the value is the same either way, so T1
                ' always ends up as NameToPrint.
                If Address2 <> Var1 Then
                    Address2 = Var1
                End If
                ' Here the Company column is used only when rdoCompanyWise is checked, and Groupp
                ' otherwise.
                If rdoCompanyWise.Checked = True Then
                    mytable2 = getSQLResult("select ProductId,ProductName,CBPack from tblProductMaster where Company='" & SqlText(cboCompany.Text) & "' ", False)
                Else
                    mytable2 = getSQLResult("select ProductId,ProductName,CBPack from tblProductMaster where Groupp='" & SqlText(cboCompany.Text) & "' ", False)
                End If
                For m = 0 To mytable2.Rows.Count - 1
                    ProductId = mytable2.Rows(m).Item(0).ToString
                    ProductName = mytable2.Rows(m).Item(1).ToString
                    ' CBPack is read as the pack size used to turn quantity into packs.
                    DesiredQty = Val(mytable2.Rows(m).Item(2).ToString)
                    ' The sums are run only if either sales table has at least one matching line,
                    ' which avoids empty sums for the many account and product pairs with no
                    ' sales.
                    If isidexist("select count(ProductId) from tblSalesDetails where  ProductId='" & SqlText(ProductId) & "' and AccountNo='" & SqlText(AC) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   ") Or isidexist("select count(ProductId) from tblSalesDetails3 where  ProductId='" & SqlText(ProductId) & "' and AccountNo='" & SqlText(AC) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   ") Then
                        mytable = getSQLResult("Select Sum(Qty),Sum(Amount),Sum(VatValue) from tblSalesDetails where ProductId='" & SqlText(ProductId) & "' and AccountNo='" & SqlText(AC) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  ", False)
                        Qty = mytable.Rows(0).Item(0).ToString
                        If chkGST.Checked = True Then
                            ' With chkGST checked, the VAT value is added to the amount, e.g.
                            ' 100.00 + 18 = 118. The string from Format is converted to a number
                            ' for the addition.
                            Amount = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00") + Val(mytable.Rows(0).Item(2).ToString)
                        Else
                            Amount = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                        End If
                        mytable = getSQLResult("Select Sum(Qty),Sum(Amount),Sum(VatValue) from tblSalesDetails3 where ProductId='" & SqlText(ProductId) & "' and AccountNo='" & SqlText(AC) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  ", False)
                        ' The tblSalesDetails3 totals are added onto the tblSalesDetails totals.
                        ' An empty Sum counts as 0 through Val.
                        Qty = Val(Qty) + Val(mytable.Rows(0).Item(0).ToString)
                        If chkGST.Checked = True Then
                            Amount = Val(Amount) + CDbl(Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")) + Val(mytable.Rows(0).Item(2).ToString)
                        Else
                            Amount = Val(Amount) + CDbl(Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00"))
                        End If
                        ' Var20 is quantity in packs, e.g. 48 units with CBPack 12 gives 4.00. A
                        ' zero or missing pack size keeps the raw quantity instead of dividing by
                        ' zero.
                        If Val(DesiredQty) <> "0" Then
                            Var20 = Format(CDec(Val(Qty) / Val(DesiredQty)), "0.00")
                        Else
                            Var20 = Qty
                        End If
                        ' A row is written only when both amount and quantity are non-zero, so
                        ' lines whose returns or free goods cancel out are dropped.
                        If Val(Amount) <> "0" And Val(Qty) <> "0" Then
                            getSQLResultReports("Insert into tblReports(T1,T2,C1,C2,C3) values('" & SqlText(Address2) & "','" & SqlText(ProductName) & "','" & Qty & "','" & Amount & "','" & Var20 & "')", False)
                        End If
                    End If
                Next
            Next
            getSQLResultReports("update tblCompany set FH5= 'Period from " & dtpDate1.Text & " to " & dtpDate2.Text & "'", False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the purchase version of Type-3: for each creditor account, or the one chosen account,
    ''' and each product, it writes quantity, amount and packs bought in the period from
    ''' tblPurchaseDetails only.
    ''' </summary>
    Private Sub FillType3Purchase()
        Dim Vat, Bill, Accountname, ProductName, Batch1, Batch2, Qty, Amount, Address2, AC, Var20 As String
        Dim ProductSubGroup1, ProductSubGroup2, ProductSubGroup3, ProductSubGroup4, ProductSubGroup5 As String
        Dim ProductSubGroup6, DesiredQty, VAT1 As String
        Dim k, m As Integer
        Try
            getSQLResultReports("Delete from tblReports", False)
            ' With no account chosen, all Sundry Creditors are included. The account combo holds
            ' creditors once rdoPurchase has been selected.
            If cboAccountName.Text = "" Then
                Where = " where Groupp='Sundry Creditors'"
            Else
                Where = " where AccountName='" & SqlText(cboAccountName.Text) & "' "
            End If
            mytable1 = getSQLResult("select AccountNo,AccountName,Address1 from tblAccountMaster " & Where, False)

            For k = 0 To mytable1.Rows.Count - 1
                AC = mytable1.Rows(k).Item(0).ToString
                ' Unlike the sales version, the label stays "AccountName, Address1" and
                ' NameToPrint is not read.
                Address2 = mytable1.Rows(k).Item(1).ToString & ", " & mytable1.Rows(k).Item(2).ToString
                ' Here the Groupp column is used only when rdoGroupWise is checked, and Company
                ' otherwise. This matches the sales version when the two radio buttons form a
                ' pair.
                If rdoGroupWise.Checked = True Then
                    mytable2 = getSQLResult("select ProductId,ProductName,CBPack from tblProductMaster where Groupp='" & SqlText(cboCompany.Text) & "' ", False)
                Else
                    mytable2 = getSQLResult("select ProductId,ProductName,CBPack from tblProductMaster where Company='" & SqlText(cboCompany.Text) & "' ", False)
                End If
                For m = 0 To mytable2.Rows.Count - 1
                    ProductId = mytable2.Rows(m).Item(0).ToString
                    ProductName = mytable2.Rows(m).Item(1).ToString
                    DesiredQty = mytable2.Rows(m).Item(2).ToString
                    If isidexist("select count(ProductId) from tblPurchaseDetails where  ProductId='" & SqlText(ProductId) & "' and AccountNo='" & SqlText(AC) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   ") Then
                        mytable = getSQLResult("Select Sum(Qty),Sum(Amount),Sum(VatValue) from tblPurchaseDetails where ProductId='" & SqlText(ProductId) & "' and AccountNo='" & SqlText(AC) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  ", False)
                        Qty = mytable.Rows(0).Item(0).ToString
                        If chkGST.Checked = True Then
                            Amount = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00") + Val(mytable.Rows(0).Item(2).ToString)
                        Else
                            Amount = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                        End If
                        ' Same pack conversion as in the sales version: a zero pack size keeps the
                        ' raw quantity.
                        If Val(DesiredQty) <> "0" Then
                            Var20 = Format(CDec(Val(Qty) / Val(DesiredQty)), "0.00")
                        Else
                            Var20 = Qty
                        End If
                        ' Only the amount is checked here, so a row with zero quantity but a
                        ' non-zero amount is still written.
                        If Val(Amount) <> "0" Then
                            getSQLResultReports("Insert into tblReports(T1,T2,C1,C2,C3) values('" & SqlText(Address2) & "','" & SqlText(ProductName) & "','" & Qty & "','" & Amount & "','" & Var20 & "')", False)
                        End If
                    End If
                Next
            Next
            getSQLResultReports("update tblCompany set FH5= 'Period from " & dtpDate1.Text & " to " & dtpDate2.Text & "'", False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.GotFocus
        cboType.DroppedDown = True
    End Sub

    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        cboAccountName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Switching to purchases refills the account list with creditors and blanks the choice, so
    ''' FillType3Purchase does not receive a debtor's name. The same SecurityAlert rule as in Load
    ''' applies.
    ''' </summary>
    Private Sub rdoPurchase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPurchase.CheckedChanged
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Creditors' and  DeleteMode='N'  order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Creditors' and  DeleteMode='N' and Status='Show' order by AccountName", "AccountName", "")
        End If
        cboAccountName.Text = ""
    End Sub

    ''' <summary>
    ''' Switching back to sales restores the debtor list built in Load and clears the chosen
    ''' account.
    ''' </summary>
    Private Sub rdoSales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSales.CheckedChanged
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N'  order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and Status='Show' order by AccountName", "AccountName", "")
        End If
        cboAccountName.Text = ""
    End Sub

    ''' <summary>
    ''' Refills the company combo with group names and relabels it. Type-1 and the Type-3 routines
    ''' then match this text against Groupp instead of Company.
    ''' </summary>
    Private Sub rdoGroupWise_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoGroupWise.CheckedChanged
        FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Group' order by Name", "Name", "")
        cboCompany.Text = ""
        lblCompany.Text = "Group"
    End Sub

    ''' <summary>
    ''' Restores the company list and label, so the combo text is matched against the Company column
    ''' again.
    ''' </summary>
    Private Sub rdoCompanyWise_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCompanyWise.CheckedChanged
        FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name", "Name", "")
        cboCompany.Text = ""
        lblCompany.Text = "Company"
    End Sub

    Private Sub cboStation_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStation.GotFocus
        cboStation.DroppedDown = True
    End Sub
End Class
