' Lists, prints and exports stone-chip sales or purchase registers for a chosen date range,
' optionally narrowed to one account, truck or broker. The sales and purchase radio buttons choose
' the side, and the category combo decides which list fills cboName and which column the Where
' filter tests. cmdGo shows the matching master rows in a grid with a total. Print and Excel first
' empty tblReports, copy one row per invoice into it through SalesRegister or PurchaseRegister,
' and then read tblReports back. Clicking a grid row stores its number in SearchNo, which
' cmdSearch uses to open the matching entry form.
Imports System.Data.OleDb
Public Class frmRegisterNewStoneChips
    Private reportdaStudent As OleDbDataAdapter


    ''' <summary>
    ''' Starts with the debtor account list, the same one the sales radio loads, and sets both
    ''' pickers to today, so the first range covers a single day.
    ''' </summary>
    Private Sub frmRegisterNewStoneChips_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' When SecurityAlert is "Yes", accounts whose Status is 'Hide' are left out too; closed
        ' and deleted accounts are always excluded.
        If SecurityAlert = "Yes" Then
            FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If

        cboCategory.Text = ""
        cboName.Text = ""
        DtpDate1.Value = Today
        dtpDate2.Value = Today
    End Sub

    Private Sub cmdClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' The grids take the filter that cmdPrint_Click builds for the printed register.
        Where = ""
        If Not cboName.Text = "" Then
            If cboCategory.Text = "Account Name Wise" Then
                Where = " and AccountName='" & SqlText(cboName.Text) & "' "
            ElseIf cboCategory.Text = "Truck No Wise" Then
                If rdoSales.Checked = True Then
                    Where = " and A1='" & SqlText(cboName.Text) & "' "
                Else
                    Where = " and Transport='" & SqlText(cboName.Text) & "' "
                End If
            ElseIf cboCategory.Text = "Broker Wise" Then
                Where = " and SalesMan='" & SqlText(cboName.Text) & "' "
            End If
        End If
        ' Only the grid for the chosen side is refilled and shown; the other is hidden so its old
        ' rows cannot be clicked into SearchNo.
        If rdoSales.Checked = True Then
            gridPurchase.Visible = False
            FillgridSales()
        Else
            gridSales.Visible = False
            FillgridPurchase()
        End If
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so a typed value can sit inside a quoted SQL literal, e.g. it's
    ''' becomes it''s; every user or database string put into a query here goes through it.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Shows sales from all three sales master tables for the date range, using the same Where
    ''' filter on each part of the UNION ALL so the three sets match.
    ''' </summary>
    Private Sub FillgridSales()
        Try

            ' The date picker text goes between # marks as a date literal; the final order by
            ' sorts the combined rows by date and then invoice number.
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [BillAmount] from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & " UNION ALL select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [BillAmount] from tblSalesMaster2 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & " UNION ALL select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [BillAmount] from tblSalesMaster3 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated,InvNo "
            mytable = getSQLResult(strQuery, False)
            gridSales.DataSource = mytable
            ' Six widths for the six selected columns, in the same order.
            SetGridColWidth(mytable, gridSales, New Integer() {100, 100, 200, 200, 100, 100}, "Aman")
            gridSales.ReadOnly = True
            gridSales.Visible = True
            gridSales.BringToFront()
            ' The total is built from three separate sums rather than from the grid, one per sales
            ' table, added up in lblPayable.
            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " #  " & Where, False)
            If mytable.Rows.Count > 0 Then
                ' A sum over no matching rows comes back empty, and Val turns the empty text into
                ' 0, so the label reads 0.00 instead of failing.
                lblPayable.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Else
                lblPayable.Text = "0.00"
            End If

            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster2 where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " # " & Where, False)
            If mytable.Rows.Count > 0 Then
                ' Adds this table's sum to the running label value: sums of 100, empty and 50.5
                ' give 100.00, then 100.00, then 150.50.
                lblPayable.Text = Format(CDec(Val(lblPayable.Text) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            End If

            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster3 where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " # " & Where, False)
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(lblPayable.Text) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            End If

            lblPayable.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Purchase counterpart of FillgridSales, reading the single purchase master table; its grid
    ''' also carries PurNo, which GridClickPurchase reads.
    ''' </summary>
    Private Sub FillgridPurchase()
        Try

            strQuery = "select InvNo,PurNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable] from tblPurchaseMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridPurchase.DataSource = mytable
            SetGridColWidth(mytable, gridPurchase, New Integer() {100, 100, 100, 200, 100, 100, 100}, "Aman")
            gridPurchase.ReadOnly = True
            gridPurchase.Visible = True
            gridPurchase.BringToFront()

            ' Same Where filter as the grid query, so the total always covers exactly the listed
            ' rows.
            mytable = getSQLResult("select Sum(PayableAmount) from  tblPurchaseMaster where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " #  " & Where, False)
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Else
                lblPayable.Text = "0.00"
            End If
            lblPayable.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With ExitAlert set to "True" the form closes only after MsgExitWindow leaves Answer at
    ''' vbYes; otherwise it closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = vbYes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Copies each tblSalesMaster invoice in the range into tblReports as one row; cmdPrint_Click
    ''' and cmdExcel_Click empty tblReports and set Where before calling it.
    ''' </summary>
    Private Sub SalesRegister()
        Try
            Dim InvNo, Dated, Add1, Product, Size1, Rate, SManName, Qty, WNo, WNo2, V1, V2, InvMode, Total As String
            strQuery = "select InvNo,Dated,SalesMan,A1,AccountName,Address,Total,V1,V2,Remarks,A4 from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated "
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                InvNo = mytable2.Rows(i).Item(0).ToString
                ' Dates are stored as dd-MMM-yy text in D1; a value CDate cannot read raises an
                ' error, which ends the loop and leaves the rows already inserted in place.
                Dated = Format(CDate(mytable2.Rows(i).Item(1).ToString), "dd-MMM-yy")
                SManName = mytable2.Rows(i).Item(2).ToString
                WNo2 = mytable2.Rows(i).Item(3).ToString 'Truck No
                Add1 = mytable2.Rows(i).Item(4).ToString & ", " & mytable2.Rows(i).Item(5).ToString 'Party Name
                ' Total is converted with CDec directly, while V1 and V2 go through Val first, so
                ' only empty V1 or V2 values fall back to 0.00.
                Total = Format(CDec(mytable2.Rows(i).Item(6).ToString), "0.00")
                V1 = Format(CDec(Val(mytable2.Rows(i).Item(7).ToString)), "0.00")
                V2 = Format(CDec(Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                ' T3 ends up as name, address and then remarks, e.g. "Party, Town Note".
                Add1 = Add1 & " " & mytable2.Rows(i).Item(9).ToString 'Remarks
                InvMode = mytable2.Rows(i).Item(10).ToString

                ' Only the first detail line of each invoice is read, so an invoice with several
                ' products shows just the first product and its weights.
                mytable = getSQLResult("Select ProductName, Size1,Size2,CB,Rate,C1,C2 from tblSalesDetails where InvNo='" & SqlText(InvNo) & "'", False)
                If mytable.Rows.Count > 0 Then
                    Product = mytable.Rows(0).Item(0).ToString 'Product Name
                    Size1 = Val(mytable.Rows(0).Item(1).ToString) 'Gross Wt
                    Qty = Val(mytable.Rows(0).Item(2).ToString) 'Tare Wt
                    WNo = Val(mytable.Rows(0).Item(3).ToString) 'Net Wt
                    Rate = Format(CDec(mytable.Rows(0).Item(4).ToString), "0.00")
                Else
                    Product = ""
                    Size1 = "0"
                    Qty = "0"
                    WNo = "0"
                    Rate = "0"
                End If

                'Insert into tblReports(from tblSalesMaster)
                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,C1,C2,C3,C4,C5,C6,C7,D1) values('" & SqlText(InvNo) & "','" & SqlText(WNo2) & "','" & SqlText(Add1) & "','" & SqlText(Product) & "','" & SqlText(SManName) & "','" & SqlText(InvMode) & "','" & Size1 & "','" & Qty & "','" & WNo & "','" & Rate & "','" & Total & "','" & V1 & "','" & V2 & "','" & Dated & "')"
                getSQLResultReports(strQuery, False)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Purchase counterpart of SalesRegister: one tblReports row per tblPurchaseMaster entry in
    ''' range, keyed by PurNo and with no brokerage column.
    ''' </summary>
    Private Sub PurchaseRegister()
        Try
            Dim InvNo, Dated, Add1, Product, Size1, Rate, SManName, Qty, WNo, WNo2, V1, Total As String
            strQuery = "select PurNo,Dated,LRDate,Transport,AccountName,Address,Total,V1 from tblPurchaseMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated "
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                InvNo = mytable2.Rows(i).Item(0).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(1).ToString), "dd-MMM-yy")
                ' LRDate goes to T5 and Transport to T2, which is the opposite way round from the
                ' variable names used in SalesRegister.
                WNo2 = mytable2.Rows(i).Item(2).ToString
                SManName = mytable2.Rows(i).Item(3).ToString
                Add1 = mytable2.Rows(i).Item(4).ToString & ", " & mytable2.Rows(i).Item(5).ToString
                Total = Format(CDec(mytable2.Rows(i).Item(6).ToString), "0.00")
                V1 = Format(CDec(Val(mytable2.Rows(i).Item(7).ToString)), "0.00")

                mytable = getSQLResult("Select ProductName, Size1,Size2,CB,Rate,C1 from tblPurchaseDetails where PurNo='" & SqlText(InvNo) & "'", False)
                If mytable.Rows.Count > 0 Then
                    Product = mytable.Rows(0).Item(0).ToString
                    ' Size2 is read into WNo and CB into Qty, but the insert writes Size1, WNo and
                    ' Qty, so C1 to C3 again hold Size1, Size2 and CB as on the sales side.
                    Size1 = Val(mytable.Rows(0).Item(1).ToString)
                    WNo = Val(mytable.Rows(0).Item(2).ToString)
                    Qty = Val(mytable.Rows(0).Item(3).ToString)
                    Rate = Format(CDec(mytable.Rows(0).Item(4).ToString), "0.00")
                Else
                    Product = ""
                    Size1 = "0"
                    WNo = "0"
                    Qty = "0"
                    Rate = "0"
                End If

                'Insert into tblReports(from tblPurchaseMaster)
                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,C1,C2,C3,C4,C5,C6,D1) values('" & SqlText(InvNo) & "','" & SqlText(SManName) & "','" & SqlText(Add1) & "','" & SqlText(Product) & "','" & SqlText(WNo2) & "','" & Size1 & "','" & WNo & "','" & Qty & "','" & Rate & "','" & Total & "','" & V1 & "','" & Dated & "')"
                getSQLResultReports(strQuery, False)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads back the tblReports rows that a register routine has just written and saves them to a
    ''' timestamped workbook under the Export folder.
    ''' </summary>
    Private Sub ExcelExports()
        Try
            ' The time stamp uses hyphens instead of colons so it can form part of a file name,
            ' e.g. Register - 05-Mar-24 10-15-30.xlsx.
            Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
            If rdoPurchase.Checked = True Then
                ' The column aliases become the workbook headers; the purchase layout has an RSTNo
                ' column, and the sales layout has Broker and Brokerage.
                strQuery = "select T1 as [InvNo],D1 as [Dated],T5 as [RSTNo],T2 as [VechileNo],T3 as [PartyName],T4 as [Items],C1 as [GWeight],C2 as [TWeight],C3 as [NWeight],C4 as [Rate], C5 as [Amount],C6 as [Fare] from tblReports order by D1,T1 "
            Else
                strQuery = "select T1 as [InvNo],D1 as [Dated],T2 as [VechileNo],T3 as [PartyName],T4 as [Items],C1 as [GWeight],C2 as [TWeight],C3 as [NWeight],C4 as [Rate], C5 as [Amount],T5 as [Broker],C7 as [Brokerage],C6 as [Fare] from tblReports order by D1,T1 "
            End If
            objDT = getSQLResultReports(strQuery, False)
            ' ExcelFileName has to be set before ExportToExcel runs, because the save inside it
            ' reads this value.
            ExcelFileName = AppPath & "\Export\Register - " & Var1 & ".xlsx"
            Call ExportToExcel(objDT)
            MsgBox("Export successfully.")
            ' Opens the saved file in the program linked to .xlsx once the export has finished.
            Process.Start(ExcelFileName)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' tblReports is cleared first so that the report contains only this run's rows.
        getSQLResultReports("Delete from tblReports", False)

        ' Unlike cmdGo, each branch here sets Where only for its own category; the empty-name
        ' branches reset it to "".
        If cboCategory.Text = "Account Name Wise" Then
            If Not cboName.Text = "" Then
                Where = " and AccountName='" & SqlText(cboName.Text) & "' "
            Else
                Where = ""
            End If
        ElseIf cboCategory.Text = "Truck No Wise" Then
            If Not cboName.Text = "" Then
                If rdoSales.Checked = True Then
                    Where = " and A1='" & SqlText(cboName.Text) & "' "
                Else
                    Where = " and Transport='" & SqlText(cboName.Text) & "' "
                End If
            Else
                Where = ""
            End If
        ElseIf cboCategory.Text = "Broker Wise" Then
            If Not cboName.Text = "" Then
                Where = " and SalesMan='" & SqlText(cboName.Text) & "' "
            Else
                Where = ""
            End If
        End If

        'Make Entry in Reports Table
        If rdoSales.Checked = True Then
            Call SalesRegister()
        Else
            Call PurchaseRegister()
        End If

        ' Pages and DF are set before LoadPrintingSetting is called, which then supplies PrintNo1
        ' to PrintNo3.
        Pages = "Sales Register"
        DF = ""
        LoadPrintingSetting()
        ' With one format configured it is used directly; otherwise the user is asked, and a blank
        ' answer falls back to PrintNo1. For formats A and B the prompt ends "No A, B".
        If PrintNo2 = "" Then
            PrintNo = PrintNo1
        Else
            Var1 = PrintNo1 & ", " & PrintNo2
            If Not PrintNo3 = "" Then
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
        Call Print()
    End Sub

    ''' <summary>
    ''' Fills the report header table and both datasets, then chooses one of three report layouts
    ''' and prints it through frmReport.
    ''' </summary>
    Private Sub Print()
        Try
            ' The update has no WHERE, so every tblCompany row gets the firm name, address and
            ' period text, e.g. "Period from 01-04-2024 to 30-04-2024".
            getSQLResultReports("Update tblCompany set FirmName='" & SqlText(FirmName) & "',FAddress1='" & SqlText(FAddress1) & "',FH5='Period from " & DtpDate1.Text & " to " & dtpDate2.Text & "'", False)
            Dim reportdoc As New CrySRegisterStoneChips001
            Dim reportdoc1 As New CryPRegisterStoneChips001
            Dim reportdoc2 As New CryPRegisterStoneChips002
            Dim MyList As New frmReport

            ' Listing tblCompany next to tblReports joins every company row to every report row,
            ' so each report line carries the header fields.
            strQuery1 = "SELECT * FROM tblCompany, tblReports order by D1,T1"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim mynewdataset = New DataSet()

            report1 = New OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(mynewdataset, "QryReports")
            report1.Dispose()

            report2 = New OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(mynewdataset, "QryCompany")
            report2.Dispose()

            ' Sales always uses the sales layout; purchase uses layout 001 for account-wise
            ' listing and 002 for the truck and broker categories.
            If rdoSales.Checked = True Then
                reportdoc.Database.Tables(0).SetDataSource(mynewdataset)
                MyList.CRV1.ReportSource = reportdoc
            Else
                If cboCategory.Text = "Account Name Wise" Then
                    reportdoc1.Database.Tables(0).SetDataSource(mynewdataset)
                    MyList.CRV1.ReportSource = reportdoc1
                Else
                    reportdoc2.Database.Tables(0).SetDataSource(mynewdataset)
                    MyList.CRV1.ReportSource = reportdoc2
                End If
            End If

            ' The report is refreshed and the viewer shown before PrintReport, so the bound data
            ' is loaded when printing starts.
            MyList.CRV1.RefreshReport()
            MyList.Show()
            MyList.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switching to sales loads customer (debtor) accounts into cboName and clears the typed name.
    ''' </summary>
    Private Sub rdoSales_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSales.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If

        cboName.Text = ""

    End Sub

    ''' <summary>
    ''' Switching to purchase loads supplier (creditor) accounts instead.
    ''' </summary>
    Private Sub rdoPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPurchase.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboName.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the list as soon as the box gets focus, so a name can be picked without clicking the
    ''' arrow.
    ''' </summary>
    Private Sub cboName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboName.GotFocus
        cboName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' CheckedChanged also clears SearchNo, so a number picked in the other side's grid cannot open
    ''' the wrong entry form.
    ''' </summary>
    Private Sub rdoSales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSales.CheckedChanged
        SearchNo = ""
        If SecurityAlert = "Yes" Then
            FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboName.Text = ""
    End Sub

    ''' <summary>
    ''' cboName keeps its text here; rdoPurchase_Click, which also runs on a click, clears it.
    ''' </summary>
    Private Sub rdoPurchase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPurchase.CheckedChanged
        SearchNo = ""
        If SecurityAlert = "Yes" Then
            FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If

    End Sub

    ''' <summary>
    ''' Same flow as cmdPrint_Click (clear tblReports, build Where, fill the register), but ends in
    ''' a workbook instead of a printout.
    ''' </summary>
    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        Try
            getSQLResultReports("Delete from tblReports", False)

            If cboCategory.Text = "Account Name Wise" Then
                If Not cboName.Text = "" Then
                    Where = " and AccountName='" & SqlText(cboName.Text) & "' "
                Else
                    Where = ""
                End If
            ElseIf cboCategory.Text = "Truck No Wise" Then
                If Not cboName.Text = "" Then
                    If rdoSales.Checked = True Then
                        Where = " and A1='" & SqlText(cboName.Text) & "' "
                    Else
                        Where = " and Transport='" & SqlText(cboName.Text) & "' "
                    End If
                Else
                    Where = ""
                End If
            ElseIf cboCategory.Text = "Broker Wise" Then
                If Not cboName.Text = "" Then
                    Where = " and SalesMan='" & SqlText(cboName.Text) & "' "
                Else
                    Where = ""
                End If
            End If

            'Make Entry in Reports Table
            If rdoSales.Checked = True Then
                Call SalesRegister()
            Else
                Call PurchaseRegister()
            End If

            'Export in Excel
            Call ExcelExports()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes objDT to a new single-sheet workbook through late-bound Excel automation and saves it
    ''' to ExcelFileName.
    ''' </summary>
    Public Sub ExportToExcel(ByRef objDT As System.Data.DataTable)
        Dim oExcel As Object
        Dim FileName As String = ""

        'Start a new workbook in Excel. If Excel not installed, trap error and exit
        Dim existingExcel As Process() = Process.GetProcessesByName("EXCEL")
        Try
            ' CreateObject fails when Excel is not installed; the error is caught and oExcel left
            ' Nothing so a message is shown instead.
            oExcel = CreateObject("Excel.Application")
        Catch
            oExcel = Nothing
        End Try
        If oExcel Is Nothing Then
            MsgBox("It appears that Excel is not installed on this machine. This operation requires MS Excel to be installed on this machine.", MsgBoxStyle.Critical)
        Else
            Try
                With oExcel
                    .SheetsInNewWorkbook = 1
                    .Workbooks.Add()
                    .Worksheets(1).Select()

                    Dim i, i1, i2, i3 As Integer
                    i = 1
                    For i1 = 0 To objDT.Columns.Count - 1
                        ' Row 1 holds the column names in bold, one per column starting at column
                        ' 1.
                        .cells(1, i).value = objDT.Columns(i1).ColumnName
                        .cells(1, i).EntireRow.font.Bold = True
                        i = i + 1
                    Next

                    ' Data is written column by column, with rows starting at 2: for 3 columns and
                    ' 2 rows the headers fill A1:C1 and the values A2:C3.
                    i = 2 : i2 = 1
                    For i1 = 0 To objDT.Columns.Count - 1
                        i = 2
                        For i3 = 0 To objDT.Rows.Count - 1
                            .Cells(i, i2).Value = objDT.Rows(i3).ItemArray(i1)
                            i = i + 1
                        Next
                        i2 = i2 + 1

                    Next
                    .ActiveCell.Worksheet.SaveAs(ExcelFileName)
                End With

                ' The COM reference is released before the process cleanup below.
                System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
                oExcel = Nothing
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            Dim xlp As Process() = Process.GetProcessesByName(("EXCEL"))

            For Each p As Process In xlp
                ' Any EXCEL process missing from the earlier snapshot belongs to this export and
                ' is killed; instances the user already had open are left running.
                If Array.FindIndex(existingExcel, Function(x) x.Id = p.Id) < 0 Then p.Kill()
            Next
        End If
    End Sub

    ''' <summary>
    ''' SearchNo comes from the last grid row clicked; on the sales side the three sales tables are
    ''' checked in order and the form for the first one holding the number opens.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If SearchNo = "" Then
            MsgBox("Please select")
        Else
            If rdoSales.Checked = True Then
                If isidexist("select count(InvNo) from tblSalesMaster where InvNo = '" & SqlText(SearchNo) & "' ") Then
                    Call frmSales1.Show()
                Else
                    If isidexist("select count(InvNo) from tblSalesMaster2 where InvNo = '" & SqlText(SearchNo) & "' ") Then
                        Call frmSales2.Show()
                    Else
                        ' If no sales table holds the number, no form opens and no message is
                        ' shown.
                        If isidexist("select count(InvNo) from tblSalesMaster3 where InvNo = '" & SqlText(SearchNo) & "' ") Then
                            Call frmSales3.Show()
                        End If
                    End If
                End If
            ElseIf rdoPurchase.Checked = True Then
                ' Purchase entries go straight to frmPurchase without an existence check.
                Call frmPurchase.Show()
            End If
        End If
    End Sub

    Private Sub gridSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridSales.Click
        GridClickSales()
    End Sub
    Private Sub gridSales_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridSales.CurrentCellChanged
        GridClickSales()
    End Sub
    ''' <summary>
    ''' Click and CurrentCellChanged both run this so keyboard moves update SearchNo as well; column
    ''' 0 of the sales grid is InvNo.
    ''' </summary>
    Private Sub GridClickSales()
        ' An empty grid clears SearchNo, so cmdSearch shows its prompt.
        If gridSales.VisibleRowCount > 0 Then
            i = gridSales.CurrentRowIndex
            SearchNo = gridSales.Item(i, 0).ToString
        Else
            SearchNo = ""
        End If
    End Sub

    Private Sub gridPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridPurchase.Click
        GridClickPurchase()
    End Sub
    Private Sub gridPurchase_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridPurchase.CurrentCellChanged
        GridClickPurchase()
    End Sub
    Private Sub GridClickPurchase()
        If gridPurchase.VisibleRowCount > 0 Then
            i = gridPurchase.CurrentRowIndex
            ' Column 1 is read because column 0 of the purchase grid is InvNo and column 1 is
            ' PurNo, the number the purchase side is keyed by.
            SearchNo = gridPurchase.Item(i, 1).ToString
        Else
            SearchNo = ""
        End If
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cboCategory.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Account-wise fills cboName with debtors or creditors depending on the side, while the truck
    ''' and broker lists come from tblGeneralMaster whichever side is chosen.
    ''' </summary>
    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        If cboCategory.Text = "Account Name Wise" Then
            If rdoSales.Checked = True Then
                SearchNo = ""
                If SecurityAlert = "Yes" Then
                    FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
                Else
                    FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
                End If
            Else
                SearchNo = ""
                If SecurityAlert = "Yes" Then
                    FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
                Else
                    FillCombo(cboName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
                End If
            End If
        ElseIf cboCategory.Text = "Truck No Wise" Then
            ' Truck and broker lists do not clear SearchNo; only the account branches do.
            FillCombo(cboName, conSoft, "select Name from tblGeneralMaster  where Groupp='Truck No' order by Name ", "Name", "")
        ElseIf cboCategory.Text = "Broker Wise" Then
            FillCombo(cboName, conSoft, "select Name from tblGeneralMaster  where Groupp='Broker' order by Name ", "Name", "")
        End If
    End Sub
End Class
