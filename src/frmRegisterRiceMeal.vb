''' <summary>
''' Lets the user pick a register type, a date range, an account and optional filters, then either
''' lists matching sales bills in a grid with a total or prints a register report. The Go and Print
''' handlers build the shared Where filter from the account and source combos. The Fillgrid and
''' Print methods append that filter to their date-range queries, so Where must be built before any
''' of them runs. Print methods first write heading text into the tblCompany columns FH4 and FH5.
''' They then fill a DataSet with detail rows joined to tblCompany, plus tblCompany on its own, bind
''' it to a report and send it to the printer. The option-button handlers reload the account and
''' source combos to match the chosen register.
''' </summary>
Public Class frmRegisterRiceMeal

    ''' <summary>
    ''' Adapter for the detail query in each Print method; each call creates and disposes it, and
    ''' the field only holds it.
    ''' </summary>
    Dim reportdaStudent As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Doubles every single quote so a combo value can sit inside a quoted SQL literal; for example
    ''' A'B becomes A''B, which the database reads back as A'B.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Loads the sales-side lists, the same ones the sales option's Click handler loads. When
    ''' SecurityAlert is "Yes", entries with Status 'Hide' are left out as well as closed ones.
    ''' </summary>
    Private Sub frmRegisterRiceMeal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        ' The group list is read only by purchase and payment printing.
        FillCombo(cboGroup, conSoft, "select Name from tblGeneralMaster where Groupp='Group' order by Name", "Name", "")
        ' Blanking the text after the fill stops a prefilled entry from acting as a filter; an
        ' empty account adds no account condition to Where.
        cboGroup.Text = ""
        cboAcName.Text = ""
        ' Both ends default to today, so an untouched range covers a single day; every query
        ' treats both bounds as inclusive.
        DtpDate1.Value = Today : dtpDate2.Value = Today
        cboDetailsFrom.Focus()
    End Sub

    ''' <summary>
    ''' Builds the Where filter and shows the on-screen list. Only the sales option goes on to the
    ''' grid; any other choice stops with a prompt to use printing.
    ''' </summary>
    Private Sub cmdClick_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGo.Click

        If rdoSales.Checked = False Then MsgBox("Click Print button") : Exit Sub

        ' Where is shared with the Fillgrid and Print methods and is reset here on every run, so
        ' an earlier filter cannot carry over. Each condition starts with "and" because it is
        ' appended after the date conditions.
        If cboAcName.Text <> "" Then Where = " and AccountName='" & SqlText(cboAcName.Text) & "' " Else Where = ""
        ' "All" and an empty box both mean no source filter. Sales rows keep the source in
        ' DetailsFrom, purchase rows in DF.
        If cboDetailsFrom.Text <> "" And cboDetailsFrom.Text <> "All" Then
            If rdoSales.Checked = True Then
                Where = Where & " and DetailsFrom='" & SqlText(cboDetailsFrom.Text) & "' "
            ElseIf rdoPurchase.Checked = True Then
                Where = Where & " and DF='" & SqlText(cboDetailsFrom.Text) & "' "
            End If
        End If
        If rdoSales.Checked = True Then
            FillgridSales()
        ElseIf rdoPurchase.Checked = True Then
            FillgridPurchase()
        ElseIf rdoCreditNote.Checked = True Then
            FillgridCreditNote()
        ElseIf rdoDebitNote.Checked = True Then
            FillgridDebitNote()
        End If
    End Sub
    ''' <summary>
    ''' Lists sales bills in the date range from both sales tables and totals their payable amounts
    ''' into lblPayable.
    ''' </summary>
    Private Sub FillgridSales()
        Try
            ' UNION ALL keeps rows that appear in both tables, and the trailing order by sorts the
            ' combined result by date. Where is appended to each half, so both tables need the
            ' filtered columns. Dates go in as #-delimited literals taken from the pickers' text.
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [BillAmount] from tblSalesMaster where Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " #  " & Where & " UNION ALL " & _
                         "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [BillAmount] from tblSalesMaster2 where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " #  " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridSales.DataSource = mytable
            ' One width for each selected column, six in all, in select order.
            SetGridColWidth(mytable, gridSales, New Integer() {100, 100, 200, 200, 100, 100}, "Rohan")
            gridSales.ReadOnly = True
            gridSales.Visible = True : gridSales.BringToFront()
            ' Sum returns one row even when nothing matches. The null sum becomes an empty string,
            ' which Val reads as 0, so the label then shows 0.00.
            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " #  " & Where, False)
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Else
                lblPayable.Text = "0.00"
            End If
            ' Adds the second table's sum to the first, read back from the label; for example,
            ' 1200.50 and 300 give 1500.50.
            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster2 where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " # " & Where, False)
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(lblPayable.Text) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            End If
            lblPayable.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists purchase bills in the range in date order and shows their payable total. Unlike the
    ''' sales listing, it reads a single table.
    ''' </summary>
    Private Sub FillgridPurchase()
        Try
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable] from tblPurchaseMaster where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridPurchase.DataSource = mytable
            ' Six widths for the six selected columns, with a narrower address column than the
            ' sales grid.
            SetGridColWidth(mytable, gridPurchase, New Integer() {100, 100, 200, 100, 100, 100}, "Rohan")
            gridPurchase.ReadOnly = True
            gridPurchase.Visible = True : gridPurchase.BringToFront()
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
    ''' Works like the purchase listing but over credit notes. It reuses gridPurchase, so that grid
    ''' shows whichever of these lists ran last.
    ''' </summary>
    Private Sub FillgridCreditNote()
        Try
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable] from tblCreditNoteMaster where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridPurchase.DataSource = mytable
            SetGridColWidth(mytable, gridPurchase, New Integer() {100, 100, 200, 100, 100, 100}, "Rohan")
            gridPurchase.ReadOnly = True
            gridPurchase.Visible = True : gridPurchase.BringToFront()
            mytable = getSQLResult("select Sum(PayableAmount) from  tblCreditNoteMaster where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " #  " & Where, False)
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
    ''' Same as the credit note listing, over debit notes, again in gridPurchase.
    ''' </summary>
    Private Sub FillgridDebitNote()
        Try
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable] from tblDebitNoteMaster where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridPurchase.DataSource = mytable
            SetGridColWidth(mytable, gridPurchase, New Integer() {100, 100, 200, 100, 100, 100}, "Rohan")
            gridPurchase.ReadOnly = True
            gridPurchase.Visible = True : gridPurchase.BringToFront()
            mytable = getSQLResult("select Sum(PayableAmount) from  tblDebitNoteMaster where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " #  " & Where, False)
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
    ''' When ExitAlert is "True", the form closes only if MsgExitWindow leaves Answer at Yes;
    ''' otherwise it closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close() : Me.Dispose()
            End If
        Else
            Me.Close() : Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds Where the same way as the Go button, then routes to the Print method for the
    ''' checked option.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If cboAcName.Text <> "" Then Where = " and AccountName='" & SqlText(cboAcName.Text) & "' " Else Where = ""
        If cboDetailsFrom.Text <> "" And cboDetailsFrom.Text <> "All" Then
            If rdoSales.Checked = True Then
                Where = Where & " and DetailsFrom='" & SqlText(cboDetailsFrom.Text) & "' "
            ElseIf rdoPurchase.Checked = True Then
                Where = Where & " and DF='" & SqlText(cboDetailsFrom.Text) & "' "
            End If
        End If
        ' Writes the period heading into FH5 of every tblCompany row before printing, because the
        ' reports read company columns. Broker and payment printing later overwrite it with their
        ' own text.
        getSQLResult("Update tblCompany set FH5 ='" & "Period from  " & DtpDate1.Text & "  to  " & dtpDate2.Text & "'", False)
        If rdoSales.Checked = True Then
            PrintSales()
        ElseIf rdoPurchase.Checked = True Then
            ' Purchase printing filters on Groupp, so it stops here when no group is chosen.
            If cboGroup.Text = "" Then MsgBox("Please select Group") : cboGroup.Focus() : Exit Sub
            PrintPurchase()
        ElseIf rdoLabor.Checked = True Then
            PrintLabor()
        ElseIf rdoBroker.Checked = True Then
            PrintBroker()
        ElseIf rdoPayment.Checked = True Then
            PrintPayment()
        ElseIf rdoCreditNote.Checked = True Then
            PrintCreditNote()
        ElseIf rdoDebitNote.Checked = True Then
            PrintDebitNote()
        End If
    End Sub
    ''' <summary>
    ''' Prints one salesman's sales in the range, filtered only by SalesMan from cboAcName and by
    ''' the dates; the shared Where is not used. The summed TotalQty goes into FH4 as a heading
    ''' value.
    ''' </summary>
    Private Sub PrintBroker()
        Try
            Dim myreport As New CryBroker
            Dim frm As New frmReport
            Dim ReportDataSet As DataSet
            Dim ReportDataAdapter As OleDb.OleDbDataAdapter
            mytable = getSQLResult("SELECT Sum(TotalQty) from  tblSalesMaster where SalesMan='" & SqlText(cboAcName.Text) & "' and Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " #  ", False)
            ' Sum always gives one row, so Rows(0) exists; with no matching sales the value is an
            ' empty string.
            Var1 = mytable.Rows(0).Item(0).ToString
            getSQLResult("Update tblCompany set FH4='" & Var1 & "',FH5='Period from " & DtpDate1.Text & " to " & dtpDate2.Text & "'", False)
            ' Listing tblCompany beside the sales table pairs every sales row with every company
            ' row, so the company heading fields come along with each detail row.
            strQuery1 = "SELECT * FROM tblCompany, tblSalesMaster where SalesMan='" & SqlText(cboAcName.Text) & "' and Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " #  order by InvNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            ReportDataSet = New DataSet

            ' Detail rows land in a DataSet table named QrySalesMaster and company rows in
            ' QryCompany; the whole DataSet is then handed to the report.
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(ReportDataSet, "QrySalesMaster")
            reportdaStudent.Dispose()
            ReportDataAdapter = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            ReportDataAdapter.Fill(ReportDataSet, "QryCompany")
            ReportDataAdapter.Dispose()
            ReportDataSet.Dispose()

            myreport.Database.Tables(0).SetDataSource(ReportDataSet)
            frm.CRV1.ReportSource = myreport
            frm.CRV1.RefreshReport()
            ' The viewer form is shown, and the report is also sent straight to the printer.
            frm.Show()
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the sales register from tblSalesMaster only, for the range and the Where filter, and
    ''' picks one of two layouts from the printing settings.
    ''' </summary>
    Private Sub PrintSales()
        Try
            Dim myreport As New CrySRegister001
            Dim myreport1 As New CrySRegister002
            Dim frm As New frmReport
            Dim ReportDataSet As DataSet
            Dim ReportDataAdapter As OleDb.OleDbDataAdapter
            strQuery1 = "SELECT * FROM tblCompany, tblSalesMaster where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " #  " & Where & "  order by InvNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            ReportDataSet = New DataSet

            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(ReportDataSet, "QrySalesMaster")
            reportdaStudent.Dispose()
            ReportDataAdapter = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            ReportDataAdapter.Fill(ReportDataSet, "QryCompany")
            ReportDataAdapter.Dispose()
            ReportDataSet.Dispose()

            ' Pages names the register whose settings LoadPrintingSetting reads, and DF is cleared
            ' first. A PrintNo1 of "2" then picks the second layout; any other value picks the
            ' first.
            Pages = "Sales Register" : DF = "" : LoadPrintingSetting()
            If PrintNo1 = "2" Then
                myreport1.Database.Tables(0).SetDataSource(ReportDataSet)
                frm.CRV1.ReportSource = myreport1
            Else
                myreport.Database.Tables(0).SetDataSource(ReportDataSet)
                frm.CRV1.ReportSource = myreport
            End If
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints purchases of the chosen group from tblPurchasePaddy, with the total Paddyweight in
    ''' FH4. It relies on cmdPrint having checked that a group is chosen.
    ''' </summary>
    Private Sub PrintPurchase()
        Try
            Dim myreport As New CryPurchasePaddy
            Dim myreport1 As New CryPurchaseSplPaddy
            Dim frm As New frmReport
            Dim ReportDataSet As DataSet
            Dim ReportDataAdapter As OleDb.OleDbDataAdapter
            ' The Where filter built for purchases, including its DF condition, is applied here on
            ' top of the date and group conditions.
            mytable = getSQLResult("Select Sum(Paddyweight) from tblPurchasePaddy where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " # and Groupp='" & SqlText(cboGroup.Text) & "' " & Where, False)
            Var1 = mytable.Rows(0).Item(0).ToString
            getSQLResult("Update tblCompany set FH4='" & Var1 & "'", False)
            strQuery1 = "SELECT * FROM tblCompany, tblPurchasePaddy where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " # and Groupp='" & SqlText(cboGroup.Text) & "' " & Where & "  order by Dated,InvNo"
            strQuery2 = "SELECT * FROM tblCompany"
            ReportDataSet = New DataSet

            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(ReportDataSet, "QryPurchasePaddy")
            reportdaStudent.Dispose()
            ReportDataAdapter = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            ReportDataAdapter.Fill(ReportDataSet, "QryCompany")
            ReportDataAdapter.Dispose()
            ReportDataSet.Dispose()

            ' The group Paddy has its own layout; every other group shares the second one.
            If cboGroup.Text = "Paddy" Then
                myreport.Database.Tables(0).SetDataSource(ReportDataSet)
                frm.CRV1.ReportSource = myreport
            Else
                myreport1.Database.Tables(0).SetDataSource(ReportDataSet)
                frm.CRV1.ReportSource = myreport1
            End If
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prints tblPurchasePaddy rows of the chosen group, filtered by Status through the Paid or
    ''' Unpaid choice that the payment option puts in cboDetailsFrom.
    ''' </summary>
    Private Sub PrintPayment()
        Try
            Dim myreport As New CryPaymentRegister
            Dim frm As New frmReport
            Dim ReportDataSet As DataSet
            Dim ReportDataAdapter As OleDb.OleDbDataAdapter
            ' Where is replaced here, not extended, so the account filter from cmdPrint does not
            ' apply to this report. "All" or any other text leaves Status unfiltered.
            If cboDetailsFrom.Text = "Paid" Then
                Where = " and Status ='Paid'"
            ElseIf cboDetailsFrom.Text = "Unpaid" Then
                Where = " and Status ='Unpaid'"
            Else
                Where = ""
            End If
            ' Overwrites the FH5 heading that cmdPrint wrote and puts the status choice in front,
            ' giving for example "Paid - Period from" followed by the two dates.
            getSQLResult("Update tblCompany set FH5 ='" & SqlText(cboDetailsFrom.Text) & " - Period from  " & DtpDate1.Text & "  to  " & dtpDate2.Text & "'", False)
            ' Same row source and ordering as purchase printing, but filtered by status instead of
            ' by account and source.
            strQuery1 = "SELECT * FROM tblCompany, tblPurchasePaddy where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " # and Groupp='" & SqlText(cboGroup.Text) & "' " & Where & "  order by Dated,InvNo"
            strQuery2 = "SELECT * FROM tblCompany"
            ReportDataSet = New DataSet

            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(ReportDataSet, "QryPurchasePaddy")
            reportdaStudent.Dispose()
            ReportDataAdapter = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            ReportDataAdapter.Fill(ReportDataSet, "QryCompany")
            ReportDataAdapter.Dispose()
            ReportDataSet.Dispose()

            myreport.Database.Tables(0).SetDataSource(ReportDataSet)
            frm.CRV1.ReportSource = myreport
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prints tblLabor rows for the contractor in cboAcName within the range, ordered by Id and
    ''' then by date; the shared Where is not used.
    ''' </summary>
    Private Sub PrintLabor()
        Try
            Dim myreport As New CryLabor
            Dim frm As New frmReport
            Dim ReportDataSet As DataSet
            Dim ReportDataAdapter As OleDb.OleDbDataAdapter
            strQuery1 = "SELECT * FROM tblCompany, tblLabor where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " # and Contractor='" & SqlText(cboAcName.Text) & "'  order by Id,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            ReportDataSet = New DataSet

            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(ReportDataSet, "QryLabor")
            reportdaStudent.Dispose()
            ReportDataAdapter = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            ReportDataAdapter.Fill(ReportDataSet, "QryCompany")
            ReportDataAdapter.Dispose()
            ReportDataSet.Dispose()

            myreport.Database.Tables(0).SetDataSource(ReportDataSet)
            frm.CRV1.ReportSource = myreport
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints credit notes with the first sales register layout; the detail rows are filled under
    ''' QrySalesMaster, as in PrintSales.
    ''' </summary>
    Private Sub PrintCreditNote()
        Try
            Dim myreport As New CrySRegister001
            Dim frm As New frmReport
            Dim ReportDataSet As DataSet
            Dim ReportDataAdapter As OleDb.OleDbDataAdapter
            strQuery1 = "SELECT * FROM tblCompany, tblCreditNoteMaster where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " #  " & Where & "  order by InvNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            ReportDataSet = New DataSet

            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(ReportDataSet, "QrySalesMaster")
            reportdaStudent.Dispose()
            ReportDataAdapter = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            ReportDataAdapter.Fill(ReportDataSet, "QryCompany")
            ReportDataAdapter.Dispose()
            ReportDataSet.Dispose()

            myreport.Database.Tables(0).SetDataSource(ReportDataSet)
            frm.CRV1.ReportSource = myreport
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prints debit notes in the same way as credit notes, with the same layout and table names.
    ''' </summary>
    Private Sub PrintDebitNote()
        Try
            Dim myreport As New CrySRegister001
            Dim frm As New frmReport
            Dim ReportDataSet As DataSet
            Dim ReportDataAdapter As OleDb.OleDbDataAdapter
            strQuery1 = "SELECT * FROM tblCompany, tblDebitNoteMaster where  Dated >=  #" + (DtpDate1.Text) + "#   and Dated <=#  " + (dtpDate2.Text) + " #  " & Where & "  order by InvNo,Dated"
            strQuery2 = "SELECT * FROM tblCompany"
            ReportDataSet = New DataSet

            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(ReportDataSet, "QrySalesMaster")
            reportdaStudent.Dispose()
            ReportDataAdapter = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            ReportDataAdapter.Fill(ReportDataSet, "QryCompany")
            ReportDataAdapter.Dispose()
            ReportDataSet.Dispose()

            myreport.Database.Tables(0).SetDataSource(ReportDataSet)
            frm.CRV1.ReportSource = myreport
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the lists with sales groups and debtor accounts, as the form load does. It clears
    ''' the account so a name from another list is not used as a filter.
    ''' </summary>
    Private Sub rdoSales_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSales.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
    End Sub

    ''' <summary>
    ''' Purchase counterpart: purchase groups and creditor accounts, and the account text is cleared
    ''' for the same reason.
    ''' </summary>
    Private Sub rdoPurchase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPurchase.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the list as soon as the box gets focus, including the focus call at form load.
    ''' </summary>
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        cboDetailsFrom.DroppedDown = True
    End Sub
    Private Sub cboAcName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        cboAcName.DroppedDown = True
    End Sub
    Private Sub cboGroup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.GotFocus
        cboGroup.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires when the option is unchecked, so the account list is reloaded on
    ''' leaving this option as well as on choosing it. Credit notes are listed against debtor
    ''' accounts.
    ''' </summary>
    Private Sub rdoCreditNote_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCreditNote.CheckedChanged
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
    End Sub
    ''' <summary>
    ''' Debit notes are listed against creditor accounts; this reloads on check and on uncheck, like
    ''' the credit note handler.
    ''' </summary>
    Private Sub rdoDebitNote_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDebitNote.CheckedChanged
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
    End Sub
    ''' <summary>
    ''' Labor printing filters on Contractor, so the account box gets contractor accounts.
    ''' </summary>
    Private Sub rdoLabor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoLabor.CheckedChanged
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Contractor' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Contractor' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
    End Sub

    ''' <summary>
    ''' Broker printing filters on SalesMan, so the account box is filled with salesman names from
    ''' tblGeneralMaster instead of accounts.
    ''' </summary>
    Private Sub rdoBroker_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoBroker.CheckedChanged
        FillCombo(cboAcName, conSoft, "select Name from tblGeneralMaster where Groupp = 'Sales Man' order by Name", "Name", "")
        cboAcName.Text = ""
    End Sub

    ''' <summary>
    ''' The box is detached from its data source first, because a bound ComboBox's items cannot be
    ''' edited. The three fixed entries are the values PrintPayment checks for.
    ''' </summary>
    Private Sub rdoPayment_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPayment.CheckedChanged
        cboDetailsFrom.DataSource = Nothing
        cboDetailsFrom.Items.Clear()
        cboDetailsFrom.Items.Add("All") : cboDetailsFrom.Items.Add("Paid") : cboDetailsFrom.Items.Add("Unpaid")
    End Sub
End Class
