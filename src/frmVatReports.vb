' Builds VAT reports over sales or purchase bills for a date range: cmdGo shows them on screen and
' cmdPrint prints them. Both buttons first build the shared Where filter from the chosen party and
' details source. They then branch on the radio buttons and the category text. Party Wise totals
' each account into tblReports and shows that table, while Bill Wise and Single Party Vat Form
' list individual bills. Form fields carry one account's sums from the TotalVat methods back to
' the party-wise fill loop, and party-wise printing reads tblReports as the last Go left it.
Imports System.Data.OleDb

Public Class frmVatReports
    Private reportdaStudent As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Hold the account being processed. The fill loops set AccountNo before the TotalVat methods
    ''' read it as their filter, then reuse it for the TIN or address that goes to column T2.
    ''' </summary>
    Dim AccountNo, AccountName, Address, TIN As String
    ''' <summary>
    ''' Sums for one account, kept as text. TotalVatSales or TotalVatPurchase writes them and the
    ''' insert that follows reads them; a blank database sum counts as 0 once passed through Val.
    ''' </summary>
    Dim Vaton14, Vaton5, VATAmt5, VATAmt14, Payable, TaxFree As String

    ''' <summary>
    ''' Loads the details-source and party lists for sales, the same lists the sales radio handler
    ''' loads, and sets both dates to today so the first report covers a single day.
    ''' </summary>
    Private Sub frmVatReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With SecurityAlert set to Yes, groups and accounts whose Status is Hide are left out as
        ' well as closed ones.
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If


        DtpDate1.Value = Today
        dtpDate2.Value = Today
    End Sub
    ''' <summary>
    ''' Builds Where, then fills the grid and total for the chosen kind and category. A category
    ''' text other than the three tested runs no fill, but the period is still written to
    ''' tblCompany.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            ' Single Party Vat Form needs a party and narrows every later query to that
            ' AccountName; the other categories start from an empty filter.
            If cboCategory.Text = "Single Party Vat Form" Then
                If cboAcName.Text = "" Then
                    MsgBox("Please select Party Name.")
                    Exit Sub
                Else
                    ' Doubling single quotes keeps a party name that contains an apostrophe from
                    ' ending the SQL string early.
                    Where = " and AccountName='" & Replace(cboAcName.Text, "'", "''") & "' "
                End If
            Else
                Where = ""
            End If
            ' All or an empty choice adds no filter. Sales bills store the source in DetailsFrom
            ' and purchase bills in DF, so the radio button decides which column is compared.
            If cboDetailsFrom.Text <> "All" And cboDetailsFrom.Text <> "" Then
                If rdoSales.Checked = True Then
                    Where = Where & " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
                Else
                    Where = Where & " and DF ='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
                End If
            End If
            ' Party Wise rebuilds tblReports before reading it back, so the fill must come before
            ' the grid and the total. The two bill-level categories run the same calls and differ
            ' only through Where.
            If rdoSales.Checked = True Then
                If cboCategory.Text = "Party Wise" Then
                    Call FillPartyWiseSales()
                    Call FillgridPartyWise()
                    Call TotalPartyWise()
                ElseIf cboCategory.Text = "Bill Wise" Then
                    Call FillgridBillWiseSales()

                    Call TotalBillWiseSales()
                ElseIf cboCategory.Text = "Single Party Vat Form" Then
                    Call FillgridBillWiseSales()
                    Call TotalBillWiseSales()
                End If
            ElseIf rdoPurchase.Checked = True Then
                If cboCategory.Text = "Party Wise" Then
                    Call FillPartyWisePurchase()
                    Call FillgridPartyWise()
                    Call TotalPartyWise()
                ElseIf cboCategory.Text = "Bill Wise" Then
                    Call FillgridBillWisePurchase()
                    Call TotalBillWisePurchase()
                ElseIf cboCategory.Text = "Single Party Vat Form" Then
                    Call FillgridBillWisePurchase()
                    Call TotalBillWisePurchase()
                End If

            End If
            ' Writes the period heading into tblCompany through both query helpers; the print
            ' queries join tblCompany on conSoftReports for party-wise and on conSoft for the
            ' others.
            getSQLResultReports("Update tblCompany set FH5 ='Period from  " & DtpDate1.Text & "  to  " & dtpDate2.Text & "'", False)
            getSQLResult("Update tblCompany set FH5 ='Period from  " & DtpDate1.Text & "  to  " & dtpDate2.Text & "'", False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Exit Sub
    End Sub
    ''' <summary>
    ''' Rebuilds tblReports with one row per Sundry Debtors account that has a nonzero payable in
    ''' the period. Each account's sums come from TotalVatSales through the shared fields, so that
    ''' call must come before AccountNo is replaced below.
    ''' </summary>
    Private Sub FillPartyWiseSales()
        Try
            ' Clearing first means the table holds only this run's rows.
            getSQLResultReports("Delete from tblReports", False)

            ' All debtor accounts are read here, whatever their Status or DeleteMode, unlike the
            ' combo lists.
            mytable2 = getSQLResult("select AccountNo,AccountName,Address1, TinNo from tblAccountMaster where Groupp='Sundry Debtors'", False)
            For i = 0 To mytable2.Rows.Count - 1
                AccountNo = mytable2.Rows(i).Item(0).ToString
                AccountName = mytable2.Rows(i).Item(1).ToString
                Address = mytable2.Rows(i).Item(2).ToString
                TIN = mytable2.Rows(i).Item(3).ToString
                Call TotalVatSales()
                ' Once the sums are taken, column T2 gets the TIN when the details source is Tax
                ' Invoice and the address otherwise. A Tax Invoice run, for example, shows each
                ' party's TinNo.
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    AccountNo = TIN
                Else
                    AccountNo = Address
                End If
                ' An account whose payable sum is 0 or blank adds no row, so parties with no bills
                ' in the range drop out of the grid and the total.
                If Val(Payable) <> "0" Then
                    ' Column map: T1 party name, T2 TIN or address, C1 and C2 the VatOn sums shown
                    ' as Vat14% and Vat5%, C3 payable, C4 tax free, and C5 and C6 the matching
                    ' VatAmt sums.
                    strQuery = "Insert into tblReports(T2,T1,C1,C2,C3,C5,C6,C4) values('" & Replace(AccountNo, "'", "''") & "','" & Replace(AccountName, "'", "''") & "','" & Vaton14 & "','" & Vaton5 & "','" & Payable & "','" & VATAmt14 & "','" & VATAmt5 & "','" & TaxFree & "')"
                    getSQLResultReports(strQuery, False)
                End If
            Next
        Catch ex As Exception
            ' cmdGo_Click shows the error once and skips the grid and total.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Works like FillPartyWiseSales, but over Sundry Creditors, with sums from TotalVatPurchase,
    ''' which reads tblPurchaseMaster alone.
    ''' </summary>
    Private Sub FillPartyWisePurchase()
        Try
            getSQLResultReports("Delete from tblReports", False)
            mytable2 = getSQLResult("select AccountNo,AccountName,Address1, TinNo from tblAccountMaster where Groupp='Sundry Creditors'", False)
            For i = 0 To mytable2.Rows.Count - 1
                AccountNo = mytable2.Rows(i).Item(0).ToString
                AccountName = mytable2.Rows(i).Item(1).ToString
                Address = mytable2.Rows(i).Item(2).ToString
                TIN = mytable2.Rows(i).Item(3).ToString
                Call TotalVatPurchase()
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    AccountNo = TIN
                Else
                    AccountNo = Address
                End If
                ' Same nonzero-payable rule as the sales fill.
                If Val(Payable) <> "0" Then
                    strQuery = "Insert into tblReports(T2,T1,C1,C2,C3,C5,C6,C4) values('" & Replace(AccountNo, "'", "''") & "','" & Replace(AccountName, "'", "''") & "','" & Vaton14 & "','" & Vaton5 & "','" & Payable & "','" & VATAmt14 & "','" & VATAmt5 & "','" & TaxFree & "')"
                    getSQLResultReports(strQuery, False)
                End If
            Next
        Catch ex As Exception
            ' cmdGo_Click shows the error once and skips the grid and total.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Shows tblReports sorted by party in the party-wise grid, with columns renamed to their
    ''' report headings.
    ''' </summary>
    Private Sub FillgridPartyWise()
        Dim GridWidth() As Integer
        Try

            strQuery = "Select  T1 as [PartyName],T2 as [TIN/Address], C1 as[Vat14%],C2 as [Vat5%],C3 as [BillAmt] from tblReports order by T1"
            mytable = getSQLResultReports(strQuery, False)
            gridPartyWise.DataSource = mytable

            ' ReDim(4) gives indexes 0 to 4, one width per selected column in order: name,
            ' TIN/Address, Vat14%, Vat5%, BillAmt.
            ReDim GridWidth(4)
            GridWidth(0) = 300
            GridWidth(1) = 200
            GridWidth(2) = 105
            GridWidth(3) = 105
            GridWidth(4) = 105
            SetGridColWidth(mytable, gridPartyWise, GridWidth, "Rohan")
            gridPartyWise.ReadOnly = True
            gridPartyWise.Visible = True
            gridPartyWise.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sums column C3 of tblReports into lblPayable with two decimals. An empty table gives a null
    ''' sum whose text is blank, so Val yields 0 and the label shows 0.00. A sum of 1234.5 shows as
    ''' 1234.50.
    ''' </summary>
    Private Sub TotalPartyWise()
        Try
            mytable = getSQLResultReports("select Sum(C3) from tblReports", False)
            lblPayable.Text = mytable.Rows(0).Item(0).ToString
            If Val(lblPayable.Text) <> 0.0 Then
                lblPayable.Text = Format(CDec(lblPayable.Text), "0.00")
            Else
                lblPayable.Text = "0.00"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sums one account's sales bills over the period from tblSalesMaster and tblSalesMaster2 and
    ''' leaves the totals in the shared fields. The account is the current AccountNo, further
    ''' narrowed by Where.
    ''' </summary>
    Private Sub TotalVatSales()
        Try

            strQuery = "select Sum(VatOnAmt1),Sum(VatOnAmt2),Sum(VatOnAmt3),Sum(PayableAmount),Sum(VatAmt1),Sum(VatAmt2),Sum(VatAmt3),Sum(VatOnAmt5) from tblSalesMaster where   Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and AccountNo='" & Replace(AccountNo, "'", "''") & "' " & Where
            mytable = getSQLResult(strQuery, False)
            Vaton14 = mytable.Rows(0).Item(0).ToString
            Vaton5 = mytable.Rows(0).Item(1).ToString
            ' The two lower-rate columns, VatOnAmt2 and VatOnAmt3, are merged into Vaton5; sums of
            ' 1000 and 250, for example, give 1250. VATAmt5 merges VatAmt2 and VatAmt3 the same
            ' way.
            Vaton5 = Val(Vaton5) + Val(mytable.Rows(0).Item(2).ToString)
            Payable = mytable.Rows(0).Item(3).ToString
            VATAmt14 = mytable.Rows(0).Item(4).ToString
            VATAmt5 = mytable.Rows(0).Item(5).ToString
            VATAmt5 = Val(VATAmt5) + Val(mytable.Rows(0).Item(6).ToString)
            TaxFree = mytable.Rows(0).Item(7).ToString

            strQuery = "select Sum(VatOnAmt1),Sum(VatOnAmt2),Sum(VatOnAmt3),Sum(PayableAmount),Sum(VatAmt1),Sum(VatAmt2),Sum(VatAmt3),Sum(VatOnAmt5)  from tblSalesMaster2 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and AccountNo='" & Replace(AccountNo, "'", "''") & "'  " & Where
            mytable = getSQLResult(strQuery, False)
            ' Each tblSalesMaster2 sum is added to the first table's through Val, so a blank sum
            ' on either side counts as 0. Payable sums of 5000 and 1200 leave the field at 6200.
            Vaton14 = Val(Vaton14) + Val(mytable.Rows(0).Item(0).ToString)
            Vaton5 = Val(Vaton5) + Val(mytable.Rows(0).Item(1).ToString)
            Vaton5 = Val(Vaton5) + Val(mytable.Rows(0).Item(2).ToString)
            Payable = Val(Payable) + Val(mytable.Rows(0).Item(3).ToString)
            VATAmt14 = Val(VATAmt14) + Val(mytable.Rows(0).Item(4).ToString)
            VATAmt5 = Val(VATAmt5) + Val(mytable.Rows(0).Item(5).ToString)
            VATAmt5 = Val(VATAmt5) + Val(mytable.Rows(0).Item(6).ToString)
            TaxFree = Val(TaxFree) + Val(mytable.Rows(0).Item(7).ToString)
        Catch ex As Exception
            ' Errors are shown here and not passed to the caller.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sums one creditor account's bills over the period from tblPurchaseMaster only into the same
    ''' shared fields, merging the two lower-rate columns as the sales version does.
    ''' </summary>
    Private Sub TotalVatPurchase()
        Try

            strQuery = "select Sum(VatOnAmt1),Sum(VatOnAmt2),Sum(VatOnAmt3),Sum(PayableAmount),Sum(VatAmt1),Sum(VatAmt2),Sum(VatAmt3),Sum(VatOnAmt5) from tblPurchaseMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and AccountNo='" & Replace(AccountNo, "'", "''") & "' " & Where
            mytable = getSQLResult(strQuery, False)
            Vaton14 = mytable.Rows(0).Item(0).ToString
            Vaton5 = mytable.Rows(0).Item(1).ToString
            Vaton5 = Val(Vaton5) + Val(mytable.Rows(0).Item(2).ToString)
            Payable = mytable.Rows(0).Item(3).ToString
            VATAmt14 = mytable.Rows(0).Item(4).ToString
            VATAmt5 = mytable.Rows(0).Item(5).ToString
            VATAmt5 = Val(VATAmt5) + Val(mytable.Rows(0).Item(6).ToString)
            ' TaxFree goes through Val at once, so a blank sum is stored as 0. Vaton14, Payable
            ' and VATAmt14 keep a blank sum as empty text.
            TaxFree = Val(mytable.Rows(0).Item(7).ToString)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists every sales bill in the range from tblSalesMaster and tblSalesMaster2, ordered by
    ''' date. UNION ALL keeps identical rows from both tables, and Where is appended to both halves
    ''' so the party and source filters apply to each.
    ''' </summary>
    Private Sub FillgridBillWiseSales()
        Dim GridWidth() As Integer
        Try

            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable],VatOnAmt1 as [14%VAT],VatAmt1 as [VAT],VatOnAmt2 as [5%VAT],VatAmt2 as [VAT_] from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  UNION ALL select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable],VatOnAmt1 as [14%VAT],VatAmt1 as [VAT],VatOnAmt2 as [5%VAT],VatAmt2 as [VAT_] from tblSalesMaster2 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridBillWise.DataSource = mytable

            ' Ten widths for the ten selected columns, InvNo through VAT_, in order.
            ReDim GridWidth(9)
            GridWidth(0) = 80
            GridWidth(1) = 90
            GridWidth(2) = 250
            GridWidth(3) = 200
            GridWidth(4) = 90
            GridWidth(5) = 110
            GridWidth(6) = 100
            GridWidth(7) = 105
            GridWidth(8) = 120
            GridWidth(9) = 70
            SetGridColWidth(mytable, gridBillWise, GridWidth, "Rohan")
            gridBillWise.ReadOnly = True
            gridBillWise.Visible = True
            gridBillWise.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Puts the payable total of the filtered sales bills into lblPayable, adding the sum from
    ''' tblSalesMaster2 to the one from tblSalesMaster. Sums of 8000.5 and 1999.5, for example, give
    ''' 10000.00.
    ''' </summary>
    Private Sub TotalBillWiseSales()
        Try

            ' These queries use the picker Text, as the grid queries do.
            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster where  Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " # " & Where, False)
            If mytable.Rows.Count > 0 Then
                ' The aggregate query returns one row even when no bill matches; its blank value
                ' passes through Val to give 0.00.
                lblPayable.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Else
                lblPayable.Text = "0.00"
            End If

            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster2 where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " #  " & Where, False)
            If mytable.Rows.Count > 0 Then
                ' The label text from the first sum is read back with Val before the second is
                ' added.
                lblPayable.Text = Format(CDec(Val(lblPayable.Text) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            End If

            lblPayable.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Purchase counterpart of FillgridBillWiseSales over tblPurchaseMaster alone, with the same
    ''' column names and widths, so gridBillWise keeps one layout.
    ''' </summary>
    Private Sub FillgridBillWisePurchase()
        Dim GridWidth() As Integer
        Try

            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable],VatOnAmt1 as [14%VAT],VatAmt1 as [VAT],VatOnAmt2 as [5%VAT],VatAmt2 as [VAT_] from tblPurchaseMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & " order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridBillWise.DataSource = mytable

            ReDim GridWidth(9)
            GridWidth(0) = 80
            GridWidth(1) = 90
            GridWidth(2) = 250
            GridWidth(3) = 200
            GridWidth(4) = 90
            GridWidth(5) = 110
            GridWidth(6) = 100
            GridWidth(7) = 105
            GridWidth(8) = 120
            GridWidth(9) = 70
            SetGridColWidth(mytable, gridBillWise, GridWidth, "Rohan")
            gridBillWise.ReadOnly = True
            gridBillWise.Visible = True
            gridBillWise.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sums PayableAmount of the filtered purchase bills into lblPayable with two decimals; when no
    ''' bill matches, the label shows 0.00.
    ''' </summary>
    Private Sub TotalBillWisePurchase()
        Try
            mytable = getSQLResult("select Sum(PayableAmount) from  tblPurchaseMaster where  Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " # " & Where, False)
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
    ''' With ExitAlert set to True, the form closes only after MsgExitWindow leaves Yes in Answer;
    ''' otherwise it closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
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
    ''' <summary>
    ''' Rebuilds Where the same way cmdGo_Click does, so a print follows the current party and
    ''' source even without a prior Go. It then picks a print method by category and radio button.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If cboCategory.Text = "Single Party Vat Form" Then
            If cboAcName.Text = "" Then
                MsgBox("Please select Party Name.")
                Exit Sub
            Else
                Where = " and AccountName='" & Replace(cboAcName.Text, "'", "''") & "' "
            End If
        Else
            Where = ""
        End If

        If cboDetailsFrom.Text <> "All" And cboDetailsFrom.Text <> "" Then
            If rdoSales.Checked = True Then
                Where = Where & " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
            Else
                Where = Where & " and DF ='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
            End If
        End If
        getSQLResultReports("Update tblCompany set FH5 ='Period from  " & DtpDate1.Text & "  to  " & dtpDate2.Text & "'", False)
        getSQLResult("Update tblCompany set FH5 ='Period from  " & DtpDate1.Text & "  to  " & dtpDate2.Text & "'", False)
        ' Party Wise has no sales or purchase branch: the one party-wise report prints whatever
        ' rows tblReports holds.
        If cboCategory.Text = "Party Wise" Then
            Call PrintPartyWise()
        ElseIf cboCategory.Text = "Bill Wise" Then
            If rdoSales.Checked = True Then
                Call PrintBillWiseSales()
            Else
                Call PrintBillWisePurchase()
            End If

        ElseIf cboCategory.Text = "Single Party Vat Form" Then
            If rdoSales.Checked = True Then
                Call PrintVATFormSales()
            Else
                Call PrintVATFormPurchase()
            End If


        End If
    End Sub
    ''' <summary>
    ''' Gives the party-wise report a data set with tblReports rows joined to tblCompany as
    ''' QryReports, plus tblCompany alone as QryCompany. It then shows the viewer form and sends the
    ''' report to print.
    ''' </summary>
    Private Sub PrintPartyWise()
        Try
            Dim aCryReport As New CryPWiseSVAT001()
            Dim myReportForm As New frmReport()
            ' The comma join pairs every company row with every report row, so the heading fields
            ' travel with each line.
            strQuery1 = "SELECT * FROM tblCompany, tblReports order by T1"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim CrDs = New System.Data.DataSet()
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(CrDs, "QryReports")
            report1.Dispose()
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(CrDs, "QryCompany")
            report2.Dispose()
            CrDs.Dispose()
            aCryReport.Database.Tables(0).SetDataSource(CrDs)
            myReportForm.CRV1.ReportSource = aCryReport
            myReportForm.CRV1.RefreshReport()
            myReportForm.Show()
            myReportForm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the bill-wise sales report from both sales tables, each joined to tblCompany, read on
    ''' conSoft.
    ''' </summary>
    Private Sub PrintBillWiseSales()
        Try
            Dim aCryReport As New CrySVAT001()
            Dim myReportForm As New frmReport()
            ' Bills are ordered by InvNo, then date, those of tblSalesMaster before those of tblSalesMaster2. The
            ' purchase reports order by PurNo.
            strQuery1 = "SELECT * FROM tblCompany, tblSalesMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by InvNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim CrDs = New System.Data.DataSet()
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(CrDs, "QrySalesMaster")
            report1.Dispose()
            ' The bills of tblSalesMaster2 follow in the same table, as the grid and the total take both tables.
            report1 = New OleDb.OleDbDataAdapter("SELECT * FROM tblCompany, tblSalesMaster2 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by InvNo,Dated", conSoft)
            report1.Fill(CrDs, "QrySalesMaster")
            report1.Dispose()
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(CrDs, "QryCompany")
            report2.Dispose()
            CrDs.Dispose()
            aCryReport.Database.Tables(0).SetDataSource(CrDs)
            myReportForm.CRV1.ReportSource = aCryReport
            myReportForm.CRV1.RefreshReport()
            myReportForm.Show()
            myReportForm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the bill-wise purchase report from tblPurchaseMaster joined to tblCompany; the data
    ''' set tables are named QryPurchaseMaster and QryCompany.
    ''' </summary>
    Private Sub PrintBillWisePurchase()
        Try
            Dim aCryReport As New CryPVAT001()
            Dim myReportForm As New frmReport()
            strQuery1 = "SELECT * FROM tblCompany, tblPurchaseMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by PurNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim CrDs = New System.Data.DataSet()
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(CrDs, "QryPurchaseMaster")
            report1.Dispose()
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(CrDs, "QryCompany")
            report2.Dispose()
            CrDs.Dispose()
            aCryReport.Database.Tables(0).SetDataSource(CrDs)
            myReportForm.CRV1.ReportSource = aCryReport
            myReportForm.CRV1.RefreshReport()
            myReportForm.Show()
            myReportForm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the same data as PrintBillWiseSales into the single-party form report. Here Where
    ''' always holds the chosen AccountName, since cmdPrint_Click requires a party for this
    ''' category.
    ''' </summary>
    Private Sub PrintVATFormSales()
        Try
            Dim aCryReport As New CrySVATForm001()
            Dim myReportForm As New frmReport()
            strQuery1 = "SELECT * FROM tblCompany, tblSalesMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   " & Where & "  order by InvNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim CrDs = New System.Data.DataSet()
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(CrDs, "QrySalesMaster")
            report1.Dispose()
            ' The bills of tblSalesMaster2 follow in the same table, as the grid and the total take both tables.
            report1 = New OleDb.OleDbDataAdapter("SELECT * FROM tblCompany, tblSalesMaster2 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by InvNo,Dated", conSoft)
            report1.Fill(CrDs, "QrySalesMaster")
            report1.Dispose()
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(CrDs, "QryCompany")
            report2.Dispose()
            CrDs.Dispose()
            aCryReport.Database.Tables(0).SetDataSource(CrDs)
            myReportForm.CRV1.ReportSource = aCryReport
            myReportForm.CRV1.RefreshReport()
            myReportForm.Show()
            myReportForm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Purchase form for the chosen party from tblPurchaseMaster, with bills ordered by PurNo and
    ''' then by date.
    ''' </summary>
    Private Sub PrintVATFormPurchase()
        Try
            Dim aCryReport As New CryPVATForm001()
            Dim myReportForm As New frmReport()
            strQuery1 = "SELECT * FROM tblCompany, tblPurchaseMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   " & Where & "  order by PurNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim CrDs = New System.Data.DataSet()
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(CrDs, "QryPurchaseMaster")
            report1.Dispose()
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(CrDs, "QryCompany")
            report2.Dispose()
            CrDs.Dispose()
            aCryReport.Database.Tables(0).SetDataSource(CrDs)
            myReportForm.CRV1.ReportSource = aCryReport
            myReportForm.CRV1.RefreshReport()
            myReportForm.Show()
            myReportForm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function GetDesktopPath() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    End Function

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Reloads both combos for sales: groups under Sales and accounts under Sundry Debtors, the
    ''' lists the form also loads at start.
    ''' </summary>
    Private Sub rdoSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSales.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
    End Sub
    ''' <summary>
    ''' Switches both combos to purchase lists: groups under Purchase and accounts under Sundry
    ''' Creditors, with the same SecurityAlert rule for hidden entries.
    ''' </summary>
    Private Sub rdoPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPurchase.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close'   order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
    End Sub

    ''' <summary>
    ''' Opens the drop-down as soon as the box gets focus.
    ''' </summary>
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        Me.cboDetailsFrom.DroppedDown = True
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        Me.cboCategory.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Shows the party box and its label only for Single Party Vat Form. SelectedIndexChanged runs
    ''' the same check, and this handler also covers category text typed in rather than picked.
    ''' </summary>
    Private Sub cboCategory_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.LostFocus
        If cboCategory.Text = "Single Party Vat Form" Then
            cboAcName.Visible = True
            lblAcName.Visible = True
        Else
            cboAcName.Visible = False
            lblAcName.Visible = False
        End If
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        If cboCategory.Text = "Single Party Vat Form" Then
            cboAcName.Visible = True
            lblAcName.Visible = True
        Else
            cboAcName.Visible = False
            lblAcName.Visible = False
        End If
    End Sub

    Private Sub cboAcName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        cboAcName.DroppedDown = True
    End Sub
End Class
