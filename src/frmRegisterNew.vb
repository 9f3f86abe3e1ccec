' Lists, prints and exports a register of sales, purchases, credit notes or debit notes between
' two dates, narrowed by account, user, salesman, mobile number and group. The Go, Print and Excel
' handlers each rebuild the shared Where string from the filter boxes and then branch on the
' checked option; the queries they lead to splice Where right after their own date test. Clicking
' a grid row stores a voucher number in SearchNo, and the Search button uses it to open the
' matching form. Excel exports stage their rows in tblReports through getSQLResultReports, read
' them back under column headings, and pass the table to ExportToExcel, which writes and saves the
' workbook.
Imports System.Data.Common

Public Class frmRegisterNew

    ''' <summary>
    ''' Holds the adapter for the main query of each print routine. Every print path creates a new
    ''' one, fills the dataset and disposes it, so no state carries from one print to the next
    ''' through this field.
    ''' </summary>
    Private reportdaStudent As System.Data.OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Doubles every single quote so a value can sit between quotes in the SQL text built below;
    ''' for example A'B becomes A''B, which the database reads back as A'B. Text without quotes
    ''' passes through unchanged. The filters, lookups and inserts in this form pass their string
    ''' values through it, while the date-picker texts are spliced without it.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Fills the four filter lists and resets the form. Sales groups and Sundry Debtors are loaded
    ''' here to match the Sales option; the purchase and note options reload the lists when chosen.
    ''' The account list always leaves out rows whose DeleteMode is not N and rows whose Status is
    ''' Close.
    ''' </summary>
    Private Sub frmRegisterNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SecurityAlert = "Yes" Then
            ' With SecurityAlert set to Yes, the lists also leave out rows whose Status is Hide,
            ' and the group list also leaves out No. Otherwise only Close rows are left out.
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If

        ' The user list is read with FillComboStart through conSoftStart, not through conSoft like
        ' the other lists, so its names come from that connection.
        FillComboStart(cboUserName, conSoftStart, "select UserName from tblUserMaster order by UserName", "UserName", "")
        ' Names in either the Sales Man group or the Doctor group feed the same list, and the
        ' chosen name is matched against the SalesMan column.
        FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' or Groupp='Doctor' order by Name", "Name", "")
        ' Blank texts mean no filter. The Go, Print and Excel handlers add a clause only for a box
        ' whose text is not empty, so the first run lists every voucher in the date range.
        cboUserName.Text = ""
        cboSalesMan.Text = ""
        cboAcName.Text = ""
        lblAddress.Text = ""
        ' Only the caption changes for this company type; the filter still targets the SalesMan
        ' column.
        If CompanyNature = "Stone Chips" Then
            lblSalesMan.Text = "Broker"
        End If
        ' Both ends default to today, so the first Go lists only today's vouchers. The range
        ' includes both ends because the queries use >= and <=.
        DtpDate1.Value = Today()
        dtpDate2.Value = Today()
        DtpDate1.Focus()
    End Sub
    ''' <summary>
    ''' Rebuilds the shared Where filter from scratch and then fills the grid for the checked
    ''' voucher type. Every clause starts with "and" because the fill routines append Where right
    ''' after their date test; for example, account A'B with salesman X gives " and
    ''' AccountName='A''B'  and SalesMan='X' ". Starting from the account clause or an empty string
    ''' drops any filter left by an earlier click.
    ''' </summary>
    Private Sub cmdClick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        If cboAcName.Text <> "" Then
            Where = " and AccountName='" & SqlText(cboAcName.Text) & "' "
        Else
            Where = ""
        End If
        ' The user, salesman and mobile clauses are added independently, so filling several boxes
        ' narrows the list to rows that match all of them. The mobile text is matched against
        ' column A3.
        If cboUserName.Text <> "" Then
            Where = Where & " and UNameNew='" & SqlText(cboUserName.Text) & "' "
        End If
        If cboSalesMan.Text <> "" Then
            Where = Where & " and SalesMan='" & SqlText(cboSalesMan.Text) & "' "
        End If
        If txtMobile.Text <> "" Then
            Where = Where & " and A3='" & SqlText(txtMobile.Text) & "' "
        End If
        ' A blank box or the word All skips the group filter. Sales filter on DetailsFrom and
        ' purchases on DF; credit and debit notes get no group clause, because neither inner
        ' branch runs for them.
        If cboDetailsFrom.Text <> "" And cboDetailsFrom.Text <> "All" Then
            If rdoSales.Checked = True Then
                Where = Where & " and DetailsFrom='" & SqlText(cboDetailsFrom.Text) & "' "
            ElseIf rdoPurchase.Checked = True Then
                Where = Where & " and DF='" & SqlText(cboDetailsFrom.Text) & "' "
            End If
        End If

        ' Only the branch for the checked option runs. With no option checked, no grid is filled,
        ' although Where has already been rebuilt.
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
    ''' Lists sales from three sales master tables in one grid and shows their combined bill total.
    ''' The total comes from three separate Sum queries rather than one over the union, and each
    ''' table's sum is added onto the label text.
    ''' </summary>
    Private Sub FillgridSales()
        Try
            ' The date clause and Where are repeated in each of the three SELECTs because a WHERE
            ' inside a UNION ALL applies only to its own SELECT. The closing ORDER BY sorts the
            ' combined rows by date, then by invoice number. The dates go in as the pickers'
            ' display text inside # delimiters, so that text must be in a form the database reads
            ' as a date.
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [BillAmount],Remarks from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & " UNION ALL select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [BillAmount],Remarks from tblSalesMaster2 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & " UNION ALL select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [BillAmount],Remarks from tblSalesMaster3 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated,InvNo "
            mytable = getSQLResult(strQuery, False)
            gridSales.DataSource = mytable
            ' One width per column of the query above: seven columns, seven widths.
            SetGridColWidth(mytable, gridSales, New Integer() {100, 100, 200, 200, 100, 100, 200}, "Ralridex")
            gridSales.ReadOnly = True
            gridSales.Visible = True
            gridSales.BringToFront()
            ' A Sum with no GROUP BY returns one row even when nothing matches, and that row holds
            ' a null. Its ToString is empty and Val of empty text is 0, so the label reads 0.00
            ' rather than failing. The Else branch covers a result with no rows at all.
            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " #  " & Where, False)
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Else
                lblPayable.Text = "0.00"
            End If
            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster2 where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " # " & Where, False)
            If mytable.Rows.Count > 0 Then
                ' Adds this table's sum to the figure already in the label, which Val reads back
                ' from its 0.00 text. For example, sums of 1500.5, null and 250 give 1500.50, then
                ' 1500.50, then 1750.50.
                lblPayable.Text = Format(CDec(Val(lblPayable.Text) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            End If
            mytable = getSQLResult("select Sum(PayableAmount) from  tblSalesMaster3 where Dated >= # " & DtpDate1.Text & " #  and Dated <= # " & dtpDate2.Text & " # " & Where, False)
            If mytable.Rows.Count > 0 Then
                lblPayable.Text = Format(CDec(Val(lblPayable.Text) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            End If
            ' An exception anywhere above skips to the message box, so the grid and the label can
            ' be left partly updated.
            lblPayable.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists purchases in the date range in the purchase grid, with their total. PurNo is the
    ''' second column, which GridClickPurchase reads while Purchase is checked, and rows sort by
    ''' date alone.
    ''' </summary>
    Private Sub FillgridPurchase()
        Try
            strQuery = "select InvNo,PurNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable] from tblPurchaseMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridPurchase.DataSource = mytable
            SetGridColWidth(mytable, gridPurchase, New Integer() {100, 100, 100, 200, 100, 100, 100}, "Ralridex")
            gridPurchase.ReadOnly = True
            gridPurchase.Visible = True
            gridPurchase.BringToFront()
            ' Uses the same single-row Sum pattern as the sales total, over one table, so an empty
            ' range still shows 0.00.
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
    ''' Credit notes share the purchase grid, so showing them replaces any purchase or debit note
    ''' list there. The query has six columns, so six widths are passed.
    ''' </summary>
    Private Sub FillgridCreditNote()
        Try
            ' InvNo is the first column here, which is the column GridClickPurchase reads when
            ' Purchase is not checked.
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable] from tblCreditNoteMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridPurchase.DataSource = mytable
            SetGridColWidth(mytable, gridPurchase, New Integer() {100, 100, 200, 100, 100, 100}, "Ralridex")
            gridPurchase.ReadOnly = True
            gridPurchase.Visible = True
            gridPurchase.BringToFront()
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
    ''' Same layout and flow as the credit note list, over tblDebitNoteMaster.
    ''' </summary>
    Private Sub FillgridDebitNote()
        Try
            strQuery = "select InvNo,Dated ,AccountName,Address,InvMode,PayableAmount as [Payable] from tblDebitNoteMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & "  order by Dated "
            mytable = getSQLResult(strQuery, False)
            gridPurchase.DataSource = mytable
            SetGridColWidth(mytable, gridPurchase, New Integer() {100, 100, 200, 100, 100, 100}, "Ralridex")
            gridPurchase.ReadOnly = True
            gridPurchase.Visible = True
            gridPurchase.BringToFront()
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
    ''' With ExitAlert set to True, the form closes only when MsgExitWindow leaves 6 in Answer, the
    ''' value of the Yes button in VB message boxes; any other answer keeps the form open. Without
    ''' the alert, the form closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = 6 Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Builds the same Where as the Go handler, picks a print format, and sends the register for
    ''' the checked voucher type to the printer. The filter block here repeats the one in the Go
    ''' handler, so the printout lists what the grid lists only while both blocks agree.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If cboAcName.Text <> "" Then
            Where = " and AccountName='" & SqlText(cboAcName.Text) & "' "
        Else
            Where = ""
        End If
        If cboUserName.Text <> "" Then
            Where = Where & " and UNameNew='" & SqlText(cboUserName.Text) & "' "
        End If
        If cboSalesMan.Text <> "" Then
            Where = Where & " and SalesMan='" & SqlText(cboSalesMan.Text) & "' "
        End If
        If txtMobile.Text <> "" Then
            Where = Where & " and A3='" & SqlText(txtMobile.Text) & "' "
        End If
        If cboDetailsFrom.Text <> "" And cboDetailsFrom.Text <> "All" Then
            If rdoSales.Checked = True Then
                Where = Where & " and DetailsFrom='" & SqlText(cboDetailsFrom.Text) & "' "
            ElseIf rdoPurchase.Checked = True Then
                Where = Where & " and DF='" & SqlText(cboDetailsFrom.Text) & "' "
            End If
        End If
        ' Pages names the register before LoadPrintingSetting runs, and DF is cleared. The
        ' PrintNo1 to PrintNo3 values read next are taken after that call.
        Pages = "Sales Register"
        DF = ""
        LoadPrintingSetting()
        ' With no second format, the first is used without asking. Otherwise the prompt lists the
        ' configured formats, for example "1, 4" when PrintNo3 is empty, and an empty reply,
        ' including Cancel, falls back to PrintNo1.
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
        ' Any letters in the chosen format are uppercased before the checks below. Anything the
        ' checks do not match falls to the default report of the chosen path.
        PrintNo = UCase(PrintNo)
        ' Stores the period text in FH5 of every tblCompany row, since the update has no WHERE.
        ' The print routines then read tblCompany, so the report can show the period. It runs
        ' before the dispatch so the text is in place when those queries run.
        getSQLResult("Update tblCompany set FH5 ='Period from  " & DtpDate1.Text & "  to  " & dtpDate2.Text & "'", False)
        If rdoSales.Checked = True Then
            ' For sales, format 6 prints line items through PrintSales2; every other format goes
            ' through PrintSales.
            If PrintNo = "6" Then
                PrintSales2()
            Else
                PrintSales()
            End If

        ElseIf rdoPurchase.Checked = True Then
            PrintPurchase()
        ElseIf rdoCreditNote.Checked = True Then
            PrintCreditNote()
        ElseIf rdoDebitNote.Checked = True Then
            PrintDebitNote()
        End If
    End Sub
    ''' <summary>
    ''' Prints the sales register from three sales master tables. The dataset carries two tables:
    ''' QrySalesMaster with the union and QryCompany with the company rows. PrintNo picks one of
    ''' five report layouts, with 001 used for anything other than 2 to 5. The chosen report is
    ''' refreshed, shown in a frmReport window and sent to the printer.
    ''' </summary>
    Private Sub PrintSales()
        Try
            Dim CrySRegister01 As New CrySRegister001()
            Dim CrySRegister02 As New CrySRegister002()
            Dim CrySRegister03 As New CrySRegister003()
            Dim CrySRegister04 As New CrySRegister004()
            Dim CrySRegister05 As New CrySRegister005()
            Dim frmReportObj As New frmReport()
            ' Uses the same union and filter as FillgridSales with more columns, so the printed
            ' register lists the same vouchers as the grid for the same Where.
            strQuery1 = "select InvNo,Dated ,TIN,A1,A2,A3,AccountName,Address,City,InvMode,Total,VATOnAmt,VATAmt,SurchargeAmt,ExiceAmt,LessAmt,AddAmt,PayableAmount from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & " UNION ALL select InvNo,Dated ,TIN,A1,A2,A3,AccountName,Address,City,InvMode,Total,VATOnAmt,VATAmt,SurchargeAmt,ExiceAmt,LessAmt,AddAmt,PayableAmount  from tblSalesMaster2 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & " UNION ALL select InvNo,Dated ,TIN,A1,A2,A3,AccountName,Address,City,InvMode,Total,VATOnAmt,VATAmt,SurchargeAmt,ExiceAmt,LessAmt,AddAmt,PayableAmount  from tblSalesMaster3 where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated,InvNo "

            strQuery2 = "SELECT * FROM tblCompany"
            Dim dsReport As New DataSet
            ' The names given to Fill become the table names in the dataset that is handed to the
            ' report.
            reportdaStudent = New System.Data.OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(dsReport, "QrySalesMaster")
            reportdaStudent.Dispose()
            Dim dataAdapter As New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            dataAdapter.Fill(dsReport, "QryCompany")
            dataAdapter.Dispose()
            dsReport.Dispose()
            ' The comparisons are on text, so a reply such as 05 matches none of them and falls to
            ' the 001 layout.
            If PrintNo = "5" Then
                CrySRegister05.Database.Tables(0).SetDataSource(dsReport)
                frmReportObj.CRV1.ReportSource = CrySRegister05
            ElseIf PrintNo = "4" Then
                CrySRegister04.Database.Tables(0).SetDataSource(dsReport)
                frmReportObj.CRV1.ReportSource = CrySRegister04
            ElseIf PrintNo = "3" Then
                CrySRegister03.Database.Tables(0).SetDataSource(dsReport)
                frmReportObj.CRV1.ReportSource = CrySRegister03
            ElseIf PrintNo = "2" Then
                CrySRegister02.Database.Tables(0).SetDataSource(dsReport)
                frmReportObj.CRV1.ReportSource = CrySRegister02
            Else
                CrySRegister01.Database.Tables(0).SetDataSource(dsReport)
                frmReportObj.CRV1.ReportSource = CrySRegister01
            End If
            ' The report is refreshed, then the viewer window opens, then the same loaded report
            ' is sent to the printer.
            frmReportObj.CRV1.RefreshReport()
            frmReportObj.Show()
            frmReportObj.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Prints sales line items for format 6. The query filters tblSalesDetails by date alone, so
    ''' the account, user, salesman, mobile and group choices do not narrow it. Lines sort by date,
    ''' then invoice, then SL.
    ''' </summary>
    Private Sub PrintSales2()
        Try
            Dim CrySRegister06 As New CrySRegister006()
            Dim frmReportObj As New frmReport()
            strQuery1 = "select InvNo,ProductName,C1,MRP,Rate,NetAmount  from tblSalesDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   order by Dated,InvNo,SL "
            Dim dsReport As New DataSet
            reportdaStudent = New System.Data.OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(dsReport, "QrySalesDetails")
            reportdaStudent.Dispose()
            dsReport.Dispose()
            CrySRegister06.Database.Tables(0).SetDataSource(dsReport)
            frmReportObj.CRV1.ReportSource = CrySRegister06
            frmReportObj.CRV1.RefreshReport()
            frmReportObj.Show()
            frmReportObj.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Prints the purchase register. tblCompany is listed with tblPurchaseMaster without a join
    ''' condition, so every purchase row is paired with every company row and carries the company
    ''' columns; with one company row there is one output row per purchase. Format 4 uses the 004
    ''' layout and anything else the 001 layout.
    ''' </summary>
    Private Sub PrintPurchase()
        Try
            Dim CryPRegister01 As New CryPRegister001()
            Dim CryPRegister04 As New CryPRegister004()
            Dim frmReportObj As New frmReport()
            ' Rows sort by date, then by PurNo within a date.
            strQuery1 = "SELECT * FROM tblCompany, tblPurchaseMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated,PurNo"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim dsReport As New DataSet
            reportdaStudent = New System.Data.OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(dsReport, "QryPurchaseMaster")
            reportdaStudent.Dispose()
            Dim dataAdapter As New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            dataAdapter.Fill(dsReport, "QryCompany")
            dataAdapter.Dispose()
            dsReport.Dispose()
            If PrintNo = "4" Then
                CryPRegister04.Database.Tables(0).SetDataSource(dsReport)
                frmReportObj.CRV1.ReportSource = CryPRegister04
            Else
                CryPRegister01.Database.Tables(0).SetDataSource(dsReport)
                frmReportObj.CRV1.ReportSource = CryPRegister01
            End If
            frmReportObj.CRV1.RefreshReport()
            frmReportObj.Show()
            frmReportObj.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Prints credit notes with sales register layout 001. The rows are loaded as QrySalesMaster,
    ''' the same table name PrintSales gives that layout. The same company pairing as in
    ''' PrintPurchase applies.
    ''' </summary>
    Private Sub PrintCreditNote()
        Try
            Dim CrySRegister01 As New CrySRegister001()
            Dim frmReportObj As New frmReport()
            strQuery1 = "SELECT * FROM tblCompany, tblCreditNoteMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated,InvNo"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim dsReport As New DataSet
            reportdaStudent = New System.Data.OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(dsReport, "QrySalesMaster")
            reportdaStudent.Dispose()
            Dim dataAdapter As New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            dataAdapter.Fill(dsReport, "QryCompany")
            dataAdapter.Dispose()
            dsReport.Dispose()
            CrySRegister01.Database.Tables(0).SetDataSource(dsReport)
            frmReportObj.CRV1.ReportSource = CrySRegister01
            frmReportObj.CRV1.RefreshReport()
            frmReportObj.Show()
            frmReportObj.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Same as PrintCreditNote over tblDebitNoteMaster, also loaded as QrySalesMaster into layout
    ''' 001.
    ''' </summary>
    Private Sub PrintDebitNote()
        Try
            Dim CrySRegister01 As New CrySRegister001()
            Dim frmReportObj As New frmReport()
            strQuery1 = "SELECT * FROM tblCompany, tblDebitNoteMaster where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated,InvNo"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim dsReport As New DataSet
            reportdaStudent = New System.Data.OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(dsReport, "QrySalesMaster")
            reportdaStudent.Dispose()
            Dim dataAdapter As New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            dataAdapter.Fill(dsReport, "QryCompany")
            dataAdapter.Dispose()
            dsReport.Dispose()
            CrySRegister01.Database.Tables(0).SetDataSource(dsReport)
            frmReportObj.CRV1.ReportSource = CrySRegister01
            frmReportObj.CRV1.RefreshReport()
            frmReportObj.Show()
            frmReportObj.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Clicking Sales reloads the sales groups and Sundry Debtors. Under SecurityAlert Yes, the
    ''' group list here leaves out Hide rows but keeps Status No rows, which the load handler leaves
    ''' out. The address label is cleared along with the account choice because it showed the
    ''' previous account's address.
    ''' </summary>
    Private Sub rdoSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSales.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
        lblAddress.Text = ""
    End Sub

    ''' <summary>
    ''' Clicking Purchase loads the purchase groups and Sundry Creditors instead, so the account
    ''' filter offers creditor accounts. The same Status rules as the Sales click apply.
    ''' </summary>
    Private Sub rdoPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPurchase.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and Status<>'Hide' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' order by Name ", "Name", "")
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
        lblAddress.Text = ""
    End Sub

    ''' <summary>
    ''' Opening the list on focus shows the choices as soon as the box is entered, by tab or by
    ''' click.
    ''' </summary>
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        cboDetailsFrom.DroppedDown = True
    End Sub

    Private Sub cboAcName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        cboAcName.DroppedDown = True
    End Sub

    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        cboSalesMan.DroppedDown = True
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this option is turned on and when it is turned off, so this
    ''' handler also runs on leaving Credit Note. SearchNo is cleared so Search cannot open a number
    ''' picked under another voucher type. The account list switches to Sundry Debtors, and the
    ''' group list is left as it was.
    ''' </summary>
    Private Sub rdoCreditNote_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCreditNote.CheckedChanged
        SearchNo = ""
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
        lblAddress.Text = ""
    End Sub

    ''' <summary>
    ''' Debit notes load Sundry Creditors; otherwise this matches the credit note handler, including
    ''' clearing SearchNo on either change.
    ''' </summary>
    Private Sub rdoDebitNote_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDebitNote.CheckedChanged
        SearchNo = ""
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
        lblAddress.Text = ""
    End Sub

    ''' <summary>
    ''' Runs in addition to rdoSales_Click when Sales is chosen, so the account list is loaded twice
    ''' with the same query. It also runs when Sales is turned off, and it clears SearchNo either
    ''' way.
    ''' </summary>
    Private Sub rdoSales_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSales.CheckedChanged
        SearchNo = ""
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
        lblAddress.Text = ""
    End Sub

    ''' <summary>
    ''' Same as the Sales version but with Sundry Creditors, using the same query that
    ''' rdoPurchase_Click runs on a click.
    ''' </summary>
    Private Sub rdoPurchase_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPurchase.CheckedChanged
        SearchNo = ""
        If SecurityAlert = "Yes" Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        cboAcName.Text = ""
        lblAddress.Text = ""
    End Sub

    ''' <summary>
    ''' Exports the sales or purchase register to an Excel workbook. tblReports is emptied first
    ''' because every export inserts its rows there and then reads the whole table back, so rows
    ''' left from an earlier export would reappear. The Where built here has no mobile clause,
    ''' unlike the Go and Print handlers.
    ''' </summary>
    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        Try
            getSQLResultReports("Delete from tblReports", False)
            If cboAcName.Text <> "" Then
                Where = " and AccountName='" & SqlText(cboAcName.Text) & "' "
            Else
                Where = ""
            End If
            If cboUserName.Text <> "" Then
                Where = Where & " and UNameNew='" & SqlText(cboUserName.Text) & "' "
            End If
            If cboSalesMan.Text <> "" Then
                Where = Where & " and SalesMan='" & SqlText(cboSalesMan.Text) & "' "
            End If
            If cboDetailsFrom.Text <> "" And cboDetailsFrom.Text <> "All" Then
                If rdoSales.Checked = True Then
                    Where = Where & " and DetailsFrom='" & SqlText(cboDetailsFrom.Text) & "' "
                ElseIf rdoPurchase.Checked = True Then
                    Where = Where & " and DF='" & SqlText(cboDetailsFrom.Text) & "' "
                End If
            End If

            ' The sales layout depends on CompanyNature; purchases have a Fertiliser layout and a
            ' general one. With Credit Note or Debit Note checked nothing is exported, although
            ' tblReports has already been emptied.
            If rdoSales.Checked Then
                If CompanyNature = "Automobiles Sales" Then
                    ExcelAutomobileSales()
                ElseIf CompanyNature = "Fertiliser" Then
                    ExcelFertiliserSales()
                Else
                    ExcelReportsSales()
                End If
            ElseIf rdoPurchase.Checked = True Then
                If CompanyNature = "Fertiliser" Then
                    ExcelFertiliserPurchase()
                Else
                    ExcelReportsPurchase()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Builds one export row per sales invoice, with vehicle columns. Header figures come from
    ''' tblSalesMaster; the chassis, HSN, quantity and tax rates come from a detail line of the
    ''' invoice; and the model comes from tblProductMaster. Rows are staged in tblReports, read back
    ''' under their headings and written out by ExportToExcel.
    ''' </summary>
    Private Sub ExcelAutomobileSales()
        Dim VNo As String
        Dim CompanyCode, SalesInvNo, ReferenceNo, ReferenceDate, PartyName, PartyAddress, POS, GSTIN, TaxableAmount, IGST, SGST, CGST, Cess, InvValue, Branch, Hypothecation,
            ChassisNo, ModelNo, HSNCode, Qty, IGSTRate, CGSTRate, SGSTRate, CessRate As String
        Try
            ' Turns a four-character YearCode into a year label: ABCD gives 20AB-CD. Mid from
            ' position 3 asks for four characters but gets only two from a four-character code.
            CompanyCode = "20" & Mid(YearCode, 1, 2) & "-" & Mid(YearCode, 3, 4)
            strQuery = "select Dated, InvNo, A1, A2, State, TIN, Total, CSTAmt, ExiceAmt,SurchargeAmt, CessAmt, PayableAmount, Branch, Hypothecation from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated "
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                ' The invoice date is read as text and reformatted as day, three-letter month and
                ' two-digit year.
                ReferenceDate = Format(CDate(mytable2.Rows(i).Item(0).ToString), "dd-MMM-yy")
                SalesInvNo = mytable2.Rows(i).Item(1).ToString
                ' The final invoice number joins YearCode and the stored number with a slash; for
                ' example, YearCode ABCD and invoice 101 give ABCD/101.
                ReferenceNo = YearCode & "/" & SalesInvNo
                PartyName = mytable2.Rows(i).Item(2).ToString
                PartyAddress = mytable2.Rows(i).Item(3).ToString
                POS = mytable2.Rows(i).Item(4).ToString
                GSTIN = mytable2.Rows(i).Item(5).ToString
                TaxableAmount = mytable2.Rows(i).Item(6).ToString
                IGST = mytable2.Rows(i).Item(7).ToString
                SGST = mytable2.Rows(i).Item(8).ToString
                CGST = mytable2.Rows(i).Item(9).ToString
                Cess = mytable2.Rows(i).Item(10).ToString
                InvValue = mytable2.Rows(i).Item(11).ToString
                Branch = mytable2.Rows(i).Item(12).ToString
                Hypothecation = mytable2.Rows(i).Item(13).ToString
                ModelNo = ""
                ' For an address longer than six characters, the last six are taken: for a
                ' 20-character address, Var1 is 20 - 5 = 15 and Mid takes characters 15 to 20. VNo
                ' is exported under the Pincode heading.
                If PartyAddress.Length > 6 Then
                    Var1 = Val(PartyAddress.Length) - 5
                    VNo = Mid(PartyAddress, Var1, 6)
                End If

                ' Only the first row the query returns is read, so for an invoice with several
                ' lines the chassis, HSN, quantity and rates come from one of them.
                mytable = getSQLResult("Select BatchNo1,ProductId,HSNCode,Qty,CST,Exice,Surcharge,Cess from tblSalesDetails where InvNo='" & SqlText(SalesInvNo) & "'", False)
                ' Sets the values used for an invoice with no detail rows: empty texts and rates
                ' of 0.
                ChassisNo = "" : ModelNo = "" : HSNCode = "" : Qty = "" : IGSTRate = "0" : CGSTRate = "0" : SGSTRate = "0" : CessRate = "0"
                If mytable.Rows.Count > 0 Then
                    ChassisNo = mytable.Rows(0).Item(0).ToString
                    ProductId = mytable.Rows(0).Item(1).ToString
                    HSNCode = mytable.Rows(0).Item(2).ToString
                    Qty = mytable.Rows(0).Item(3).ToString
                    IGSTRate = mytable.Rows(0).Item(4).ToString
                    CGSTRate = mytable.Rows(0).Item(5).ToString
                    SGSTRate = mytable.Rows(0).Item(6).ToString
                    CessRate = mytable.Rows(0).Item(7).ToString
                    ' The ProductId from the detail row keys the product lookup. The product code
                    ' becomes the Model column and stays empty when no product matches.
                    mytable = getSQLResult("Select ProductCode from tblProductMaster where ProductId='" & SqlText(ProductId) & "'", False)
                    If mytable.Rows.Count > 0 Then
                        ModelNo = mytable.Rows(0).Item(0).ToString
                    End If
                End If
                ' Each value goes in as quoted text. The CST, Exice and Surcharge fields of the
                ' master and detail rows fill the IGST, CGST and SGST columns named in the
                ' read-back query.
                strQuery = "Insert into tblReports(D1,T1,T2,T3,T4,T5,T6,T7,T8,T9,T10,T11,C1,C2,C3,C4,C5,C6,C7,C8,C9,T14,T12,T13,T15) values('" & SqlText(ReferenceDate) & "','" & SqlText(CompanyCode) & "','" & SqlText(SalesInvNo) & "','" & SqlText(ReferenceNo) & "','" & SqlText(PartyName) & "','" & SqlText(PartyAddress) & "','" & SqlText(POS) & "','" & SqlText(GSTIN) & "','" & SqlText(ChassisNo) & "','" & SqlText(HSNCode) & "','" & SqlText(ModelNo) & "','" & SqlText(Qty) & "','" & SqlText(TaxableAmount) & "','" & SqlText(IGSTRate) & "','" & SqlText(IGST) & "','" & SqlText(CGSTRate) & "','" & SqlText(CGST) & "','" & SqlText(SGSTRate) & "','" & SqlText(SGST) & "','" & SqlText(CessRate) & "','" & SqlText(Cess) & "','" & SqlText(InvValue) & "','" & SqlText(Hypothecation) & "','" & SqlText(Branch) & "','" & SqlText(VNo) & "')"
                getSQLResultReports(strQuery, False)
            Next i
            ' The time part uses hyphens because a colon cannot appear in a Windows file name.
            ' Exports made at different seconds get different file names.
            Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
            ' The aliases become the Excel header row, since ExportToExcel writes column names
            ' first. The order of the select list is the column order in the sheet, which puts
            ' Pincode right after POS.
            strQuery = "select D1 as [BillDate],T1 as [Year], T2 as [InvNo],T3 as [FinalInvNo], T4 as [PartyName], T5 as [Address], T6 as [POS],T15 as [Pincode], T7 as [GSTIN], T8 as [ChassisNo], T9 as [HSNCode], T10 as [Model], T11 as [Qty], C1 as [TaxableAmount], C2 as [IGSTRate], C3 as [IGST], C4 as [CGSTRate], C5 as [CGST], C6 as [SGSTRate], C7 as [SGST], C8 as [CessRate], C9 as [Cess], T14 as [InvValue], T12 as [Hypothecation], T13 as [Branch] from tblReports order by T2 "
            objDT = getSQLResultReports(strQuery, False)
            ' ExcelFileName must be set before ExportToExcel, which saves to it. Process.Start
            ' then opens the saved file with its associated program.
            ExcelFileName = AppPath & "\Export\" & "Register - " & Var1 & ".xlsx"
            ExportToExcel(objDT)
            Process.Start(ExcelFileName)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Builds a voucher-style sales export for fertiliser companies, with one row per invoice. Each
    ''' row holds the party's station, a detail line, a renumbered bill number and a computed grand
    ''' total. The 24 values are staged as T1 to T24 in tblReports and read back under voucher
    ''' headings.
    ''' </summary>
    Private Sub ExcelFertiliserSales()
        Dim InvNo, BillDate, PartyName, PartyAddress, SalesMan, AddAny, AddAmount, LessAmount, Place, StockItem, Qty, Rate, Amount, CSTValue, SurchargeValue, ExiceValue, OtherAmount As String
        Dim VchType, VchType2, newInvNo, newBillDate, ReferenceNo, ReferenceDate, newPartyName, SalesLedger, newStockItem, newGodown, newQty, newRate, newAmount, newCGST, newSGST, newIGST,
            OtherLedger, OtherLedgerAmount, RoundOff, GrandTotal, DespatchThrough, Destination, LRDate, TruckNo As String

        Try

            strQuery = "select InvNo, Dated, AccountName, Address,  SalesMan, AddAny, AddAmt, LessAmt from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by InvNo"
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                InvNo = mytable2.Rows(i).Item(0).ToString
                BillDate = Format(CDate(mytable2.Rows(i).Item(1).ToString), "dd-MM-yy")
                PartyName = mytable2.Rows(i).Item(2).ToString
                PartyAddress = mytable2.Rows(i).Item(3).ToString
                SalesMan = UCase(mytable2.Rows(i).Item(4).ToString)
                AddAny = mytable2.Rows(i).Item(5).ToString
                AddAmount = mytable2.Rows(i).Item(6).ToString
                LessAmount = mytable2.Rows(i).Item(7).ToString
                ' The party's Station fills both the voucher type and the sales ledger columns; a
                ' party missing from tblAccountMaster leaves both empty.
                mytable = getSQLResult("Select Station from tblAccountMaster where AccountName='" & SqlText(PartyName) & "'", False)
                If mytable.Rows.Count > 0 Then
                    Place = mytable.Rows(0).Item(0).ToString
                Else
                    Place = ""
                End If

                ' As in the automobile export, only the first returned detail row is used, and an
                ' invoice with no details exports empty item columns.
                mytable = getSQLResult("Select ProductName,Godown,Qty,Rate,Amount,CSTValue,SurchargeValue,ExiceValue from tblSalesDetails where InvNo='" & SqlText(InvNo) & "'", False)

                If mytable.Rows.Count > 0 Then
                    StockItem = mytable.Rows(0).Item(0).ToString
                    Godown = mytable.Rows(0).Item(1).ToString
                    Qty = mytable.Rows(0).Item(2).ToString
                    Rate = mytable.Rows(0).Item(3).ToString
                    Amount = mytable.Rows(0).Item(4).ToString
                    CSTValue = mytable.Rows(0).Item(5).ToString
                    SurchargeValue = mytable.Rows(0).Item(6).ToString
                    ExiceValue = mytable.Rows(0).Item(7).ToString
                Else
                    StockItem = ""
                    Godown = ""
                    Qty = ""
                    Rate = ""
                    Amount = ""
                    CSTValue = ""
                    SurchargeValue = ""
                    ExiceValue = ""
                End If

                ' Drops the first character of the stored number, strips leading zeros through Val
                ' and adds CompanyPrefix: S0042 gives 0042, then 42, then the prefix followed by
                ' 42. A remainder that does not start with digits becomes 0.
                InvNo = Val(Mid(InvNo, 2, InvNo.Length))
                InvNo = CompanyPrefix & InvNo
                ' The grand total is the item amount plus CST, surcharge, excise and add amount,
                ' less the less amount: 1000 + 0 + 25 + 25 + 10 - 0.40 gives 1059.6. Val treats
                ' empty parts as 0, and the result is stored as text without fixed decimals.
                OtherAmount = Val(Val(Amount) + Val(CSTValue) + Val(SurchargeValue) + Val(ExiceValue) + Val(AddAmount)) - Val(LessAmount)
                ' Zero tax and adjustment figures become empty, so the sheet shows blank cells
                ' instead of 0. This runs after the total has already used them.
                If Val(SurchargeValue) = 0 Then SurchargeValue = ""
                If Val(ExiceValue) = 0 Then ExiceValue = ""
                If Val(CSTValue) = 0 Then CSTValue = ""
                If Val(AddAmount) = 0 Then AddAmount = ""
                If Val(LessAmount) = 0 Then LessAmount = ""

                VchType = Place
                VchType2 = ""
                newInvNo = InvNo
                newBillDate = BillDate
                ReferenceNo = InvNo
                ReferenceDate = BillDate
                newPartyName = PartyName
                SalesLedger = Place
                newStockItem = StockItem
                newGodown = Godown
                newQty = Qty
                newRate = Rate
                newAmount = Amount
                ' Surcharge goes to CGST, excise to SGST and CST to IGST. The salesman also fills
                ' both the despatch and truck columns, and the bill date fills the LR date.
                newCGST = SurchargeValue
                newSGST = ExiceValue
                newIGST = CSTValue
                OtherLedger = AddAny
                OtherLedgerAmount = AddAmount
                RoundOff = LessAmount
                GrandTotal = OtherAmount
                DespatchThrough = SalesMan
                Destination = PartyAddress
                LRDate = BillDate
                TruckNo = SalesMan

                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T8,T9,T10,T11,T12,T13,T14,T15,T16,T17,T18,T19,T20,T21,T22,T23,T24) values('" & SqlText(VchType) & "','" & SqlText(VchType2) & "','" & SqlText(newInvNo) & "','" & SqlText(newBillDate) & "','" & SqlText(ReferenceNo) & "','" & SqlText(ReferenceDate) & "','" & SqlText(newPartyName) & "','" & SqlText(SalesLedger) & "','" & SqlText(newStockItem) & "','" & SqlText(newGodown) & "','" & SqlText(newQty) & "','" & SqlText(newRate) & "','" & SqlText(newAmount) & "','" & SqlText(newCGST) & "','" & SqlText(newSGST) & "','" & SqlText(newIGST) & "','" & SqlText(OtherLedger) & "','" & SqlText(OtherLedgerAmount) & "','" & SqlText(RoundOff) & "','" & SqlText(GrandTotal) & "','" & SqlText(DespatchThrough) & "','" & SqlText(Destination) & "','" & SqlText(LRDate) & "','" & SqlText(TruckNo) & "')"
                getSQLResultReports(strQuery, False)
            Next i

            Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
            ' Rows are read back ordered by SL, a tblReports column that the insert does not set.
            strQuery = "select T1 as [Voucher Type],T2 as [Under Voucher Type],T3 as [Bill No],T4 as [Bill Date],T5 as [Reference No],T6 as [Reference Date],T7 as [Party Name],T8 as [Sales Ledger],T9 as [Stock Item],T10 as [Godown],T11 as [Quantity],T12 as [Rate],T13 as [Amount],T14 as [CGST],T15 as [SGST],T16 as [IGST],T17 as [Other Ledger],T18 as [Other Ledger Amount],T19 as [Rounding Off],T20 as [Grand Total],T21 as [Despatch Through],T22 as [Destination],T23 as [LR Date],T24 as [Truck No] from tblReports order by SL "
            objDT = getSQLResultReports(strQuery, False)
            ExcelFileName = AppPath & "\Export\" & "Sales Register - " & Var1 & ".xlsx"
            ExportToExcel(objDT)
            Process.Start(ExcelFileName)

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Purchase counterpart of the fertiliser sales export, keyed by PurNo and tblPurchaseDetails.
    ''' The less-side adjustment becomes the other ledger with a negative amount, the add amount
    ''' goes to Rounding Off, and the supplier's own InvNo is stored in T25.
    ''' </summary>
    Private Sub ExcelFertiliserPurchase()
        Dim PurNo, BillDate, PartyName, PartyAddress, SalesMan, LessAny, LessAmount, AddAmount, InvNo, Place, StockItem, Qty, Rate, Amount, CSTValue, SurchargeValue, ExiceValue, OtherAmount As String
        Dim VchType, VchType2, newPurNo, newBillDate, ReferenceNo, ReferenceDate, newPartyName, SalesLedger, newStockItem, newGodown, newQty, newRate, newAmount, newCGST, newSGST, newIGST,
            OtherLedger, OtherLedgerAmount, RoundOff, GrandTotal, DespatchThrough, Destination, LRDate, TruckNo, PartyInvNo As String

        Try
            strQuery = "select PurNo, Dated, AccountName, Address, SalesMan, LessAny, LessAmt, AddAmt,InvNo  from tblPurchaseMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by PurNo"
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                PurNo = mytable2.Rows(i).Item(0).ToString
                BillDate = Format(CDate(mytable2.Rows(i).Item(1).ToString), "dd-MM-yy")
                PartyName = mytable2.Rows(i).Item(2).ToString
                PartyAddress = mytable2.Rows(i).Item(3).ToString
                SalesMan = UCase(mytable2.Rows(i).Item(4).ToString)
                LessAny = mytable2.Rows(i).Item(5).ToString
                LessAmount = mytable2.Rows(i).Item(6).ToString
                AddAmount = mytable2.Rows(i).Item(7).ToString
                InvNo = mytable2.Rows(i).Item(8).ToString
                mytable = getSQLResult("Select Station from tblAccountMaster where AccountName='" & SqlText(PartyName) & "'", False)
                If mytable.Rows.Count > 0 Then
                    Place = mytable.Rows(0).Item(0).ToString
                Else
                    Place = ""
                End If

                mytable = getSQLResult("Select ProductName,Godown,Qty,Rate,Amount,CSTValue,SurchargeValue,ExiceValue from tblPurchaseDetails where PurNo='" & SqlText(PurNo) & "'", False)

                If mytable.Rows.Count > 0 Then
                    StockItem = mytable.Rows(0).Item(0).ToString
                    Godown = mytable.Rows(0).Item(1).ToString
                    Qty = mytable.Rows(0).Item(2).ToString
                    Rate = mytable.Rows(0).Item(3).ToString
                    Amount = mytable.Rows(0).Item(4).ToString
                    CSTValue = mytable.Rows(0).Item(5).ToString
                    SurchargeValue = mytable.Rows(0).Item(6).ToString
                    ExiceValue = mytable.Rows(0).Item(7).ToString
                Else
                    StockItem = ""
                    Godown = ""
                    Qty = ""
                    Rate = ""
                    Amount = ""
                    CSTValue = ""
                    SurchargeValue = ""
                    ExiceValue = ""
                End If

                PurNo = Val(Mid(PurNo, 2, PurNo.Length))
                PurNo = CompanyPrefix & PurNo
                ' Uses the same grand total formula as the sales export: amount plus taxes plus
                ' add amount, less the less amount.
                OtherAmount = Val(Val(Amount) + Val(CSTValue) + Val(SurchargeValue) + Val(ExiceValue) + Val(AddAmount)) - Val(LessAmount)
                If Val(SurchargeValue) = 0 Then SurchargeValue = ""
                If Val(ExiceValue) = 0 Then ExiceValue = ""
                If Val(CSTValue) = 0 Then CSTValue = ""
                If Val(AddAmount) = 0 Then AddAmount = ""
                If Val(LessAmount) = 0 Then LessAmount = ""

                VchType = Place
                VchType2 = ""
                newPurNo = PurNo
                newBillDate = BillDate
                ReferenceNo = PurNo
                ReferenceDate = BillDate
                newPartyName = PartyName
                SalesLedger = Place
                newStockItem = StockItem
                newGodown = Godown
                newQty = Qty
                newRate = Rate
                newAmount = Amount
                newCGST = SurchargeValue
                newSGST = ExiceValue
                newIGST = CSTValue
                OtherLedger = LessAny
                OtherLedgerAmount = LessAmount
                RoundOff = AddAmount
                GrandTotal = OtherAmount
                DespatchThrough = SalesMan
                Destination = PartyAddress
                LRDate = BillDate
                TruckNo = SalesMan
                PartyInvNo = InvNo
                ' A nonzero less amount is written with a leading minus, so 15 becomes -15. Values
                ' blanked above read as 0 through Val and stay empty.
                If Val(OtherLedgerAmount) <> 0 Then OtherLedgerAmount = "-" & OtherLedgerAmount
                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T8,T9,T10,T11,T12,T13,T14,T15,T16,T17,T18,T19,T20,T21,T22,T23,T24,T25) values('" & SqlText(VchType) & "','" & SqlText(VchType2) & "','" & SqlText(newPurNo) & "','" & SqlText(newBillDate) & "','" & SqlText(ReferenceNo) & "','" & SqlText(ReferenceDate) & "','" & SqlText(newPartyName) & "','" & SqlText(SalesLedger) & "','" & SqlText(newStockItem) & "','" & SqlText(newGodown) & "','" & SqlText(newQty) & "','" & SqlText(newRate) & "','" & SqlText(newAmount) & "','" & SqlText(newCGST) & "','" & SqlText(newSGST) & "','" & SqlText(newIGST) & "','" & SqlText(OtherLedger) & "','" & SqlText(OtherLedgerAmount) & "','" & SqlText(RoundOff) & "','" & SqlText(GrandTotal) & "','" & SqlText(DespatchThrough) & "','" & SqlText(Destination) & "','" & SqlText(LRDate) & "','" & SqlText(TruckNo) & "','" & SqlText(PartyInvNo) & "')"
                getSQLResultReports(strQuery, False)
            Next i
            Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
            ' Reference No is read from T25, the supplier's InvNo. T5, which holds the renumbered
            ' PurNo, is not exported.
            strQuery = "select T1 as [Voucher Type],T2 as [Under Voucher Type],T3 as [Bill No],T4 as [Bill Date],T25 as [Reference No],T6 as [Reference Date],T7 as [Party Name],T8 as [Sales Ledger],T9 as [Stock Item],T10 as [Godown],T11 as [Quantity],T12 as [Rate],T13 as [Amount],T14 as [CGST],T15 as [SGST],T16 as [IGST],T17 as [Other Ledger],T18 as [Other Ledger Amount],T19 as [Rounding Off],T20 as [Grand Total],T21 as [Despatch Through],T22 as [Destination],T23 as [LR Date],T24 as [Truck No] from tblReports order by SL "
            objDT = getSQLResultReports(strQuery, False)
            ExcelFileName = AppPath & "\Export\" & "Purchase Register - " & Var1 & ".xlsx"
            ExportToExcel(objDT)
            Process.Start(ExcelFileName)

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Exports purchases with totals split by GST slab. For each purchase, the detail lines are
    ''' summed for each rate text (0.00, 5.00, 12.00, 18.00 and 28.00), giving one column per slab
    ''' beside the header figures.
    ''' </summary>
    Private Sub ExcelReportsPurchase()
        Dim PurVat0, PurVat5, PurVat12, PurVat18, PurVat28, var11, InvNo, BillDate, PartyName, TIN, State, Total, VatOnAmt, VatAmt, PayableAmount As String
        Try
            ' Only tblPurchaseMaster is read, sorted by date; the sheet itself is later sorted by
            ' PurNo.
            strQuery = "select PurNo,Dated ,AccountName,Address,TIN,State,StateCode,Total,VatOnAmt,VatAmt,PayableAmount,InvNo from tblPurchaseMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated "
            PurVat0 = "0"
            PurVat5 = "0"
            PurVat12 = "0"
            PurVat18 = "0"
            PurVat28 = "0"
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                var11 = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(0).ToString
                BillDate = Format(CDate(mytable2.Rows(i).Item(1).ToString), "dd-MMM-yy")
                PartyName = mytable2.Rows(i).Item(2).ToString & ", " & mytable2.Rows(i).Item(3).ToString
                TIN = mytable2.Rows(i).Item(4).ToString
                State = mytable2.Rows(i).Item(5).ToString & "-" & mytable2.Rows(i).Item(6).ToString
                ' CDec throws on empty or non-numeric text, so a purchase with a null Total,
                ' VatOnAmt, VatAmt or PayableAmount ends the export at the Catch. The rows
                ' inserted so far stay in tblReports.
                Total = Format(CDec(mytable2.Rows(i).Item(7).ToString), "0.00")
                VatOnAmt = Format(CDec(mytable2.Rows(i).Item(8).ToString), "0.00")
                VatAmt = Format(CDec(mytable2.Rows(i).Item(9).ToString), "0.00")
                PayableAmount = Format(CDec(mytable2.Rows(i).Item(10).ToString), "0.00")
                ' var11 holds the PurNo for the detail lookups and is replaced by this supplier
                ' InvNo just before the insert. The PurNo itself reaches T5 through InvNo.
                Var1 = mytable2.Rows(i).Item(11).ToString
                PurVat0 = "0"
                PurVat5 = "0"
                PurVat12 = "0"
                PurVat18 = "0"
                PurVat28 = "0"
                ' The rate is matched as text, so only lines stored exactly as 0.00, 5.00 and so
                ' on fall into a slab. The 0% slab is amount less special discount: sums of 1200
                ' and 200 give 1000.00, and no matching lines give nulls and so 0.00.
                mytable = getSQLResult("Select Sum(Amount),Sum(SplDiscValue)  from tblPurchaseDetails where PurNo='" & SqlText(var11) & "' and VAT='0.00'", False)
                If mytable.Rows.Count > 0 Then
                    PurVat0 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                End If
                ' The taxed slabs use Sum of VATOn: lines of 1000 at 5.00 and 500 at 12.00 give
                ' 1000.00 and 500.00 in those two columns.
                mytable = getSQLResult("Select Sum(VATOn)  from tblPurchaseDetails where PurNo='" & SqlText(var11) & "' and VAT='5.00'", False)
                If mytable.Rows.Count > 0 Then
                    PurVat5 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblPurchaseDetails where PurNo='" & SqlText(var11) & "' and VAT='12.00'", False)
                If mytable.Rows.Count > 0 Then
                    PurVat12 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblPurchaseDetails where PurNo='" & SqlText(var11) & "' and VAT='18.00'", False)
                If mytable.Rows.Count > 0 Then
                    PurVat18 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblPurchaseDetails where PurNo='" & SqlText(var11) & "' and VAT='28.00'", False)
                If mytable.Rows.Count > 0 Then
                    PurVat28 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If
                var11 = Var1
                strQuery = "Insert into tblReports(T1,D1,T2,T3,T4,C1,C2,C3,C4,C5,C6,C7,C8,C9,T5) values('" & SqlText(var11) & "','" & SqlText(BillDate) & "','" & SqlText(PartyName) & "','" & SqlText(TIN) & "','" & SqlText(State) & "','" & SqlText(Total) & "','" & SqlText(VatOnAmt) & "','" & SqlText(VatAmt) & "','" & SqlText(PayableAmount) & "','" & SqlText(PurVat0) & "','" & SqlText(PurVat5) & "','" & SqlText(PurVat12) & "','" & SqlText(PurVat18) & "','" & SqlText(PurVat28) & "','" & SqlText(InvNo) & "')"
                getSQLResultReports(strQuery, False)
            Next i
            Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
            ' The headings follow the fixed mapping: T5 is PurNo, T1 the supplier invoice, and C5
            ' to C9 the five slabs.
            strQuery = "select T5 as [PurNo],T1 as [InvNo],D1 as [Dated],T2 as [Address],T3 as [GSTNo],T4 as [State],C1 as [Total],C2 as [GSTOn],C3 as[GST],C4 as[Bill Amt],C5 as [GST 0%],C6 as[GST 5%],C7 as[GST 12%],C8 as [GST 18%],C9 as[GST 28%] from tblReports order by T5"
            objDT = getSQLResultReports(strQuery, False)
            ExcelFileName = AppPath & "\Export\" & "Register - " & Var1 & ".xlsx"
            ExportToExcel(objDT)
            MsgBox("Export successfully.")
            Process.Start(ExcelFileName)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Sales counterpart of the slab export. Headers come from tblSalesMaster and tblSalesMaster3,
    ''' and each invoice's slabs add the lines from tblSalesDetails to those from tblSalesDetails3
    ''' under the same InvNo.
    ''' </summary>
    Private Sub ExcelReportsSales()
        Dim SalesVat0, SalesVat5, SalesVat12, SalesVat18, SalesVat28, F1, InvNo, BillDate, PartyName, TIN, State, Total, VatOnAmt, VatAmt, PayableAmount As String
        Try
            ' The union covers tblSalesMaster and tblSalesMaster3, each with the same date clause
            ' and Where, sorted by date across both.
            strQuery = "select InvNo,Dated ,AccountName,Address,TIN,State,StateCode,Total,VatOnAmt,VatAmt,PayableAmount from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & " Union All select InvNo,Dated ,AccountName,Address,TIN,State,StateCode,Total,VatOnAmt,VatAmt,PayableAmount from tblSalesMaster3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated "
            SalesVat0 = "0"
            SalesVat5 = "0"
            SalesVat12 = "0"
            SalesVat18 = "0"
            SalesVat28 = "0"
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                InvNo = mytable2.Rows(i).Item(0).ToString
                BillDate = Format(CDate(mytable2.Rows(i).Item(1).ToString), "dd-MMM-yy")
                PartyName = mytable2.Rows(i).Item(2).ToString & ", " & mytable2.Rows(i).Item(3).ToString
                TIN = mytable2.Rows(i).Item(4).ToString
                State = mytable2.Rows(i).Item(5).ToString & "-" & mytable2.Rows(i).Item(6).ToString
                Total = Format(CDec(mytable2.Rows(i).Item(7).ToString), "0.00")
                VatOnAmt = Format(CDec(mytable2.Rows(i).Item(8).ToString), "0.00")
                VatAmt = Format(CDec(mytable2.Rows(i).Item(9).ToString), "0.00")
                PayableAmount = Format(CDec(mytable2.Rows(i).Item(10).ToString), "0.00")
                SalesVat0 = "0"
                SalesVat5 = "0"
                SalesVat12 = "0"
                SalesVat18 = "0"
                SalesVat28 = "0"
                ' The first table's slabs are computed exactly as in the purchase export, keyed by
                ' InvNo.
                mytable = getSQLResult("Select Sum(Amount),Sum(SplDiscValue)  from tblSalesDetails where InvNo='" & SqlText(InvNo) & "' and VAT='0.00'", False)
                If mytable.Rows.Count > 0 Then
                    SalesVat0 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblSalesDetails where InvNo='" & SqlText(InvNo) & "' and VAT='5.00'", False)
                If mytable.Rows.Count > 0 Then
                    SalesVat5 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblSalesDetails where InvNo='" & SqlText(InvNo) & "' and VAT='12.00'", False)
                If mytable.Rows.Count > 0 Then
                    SalesVat12 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblSalesDetails where InvNo='" & SqlText(InvNo) & "' and VAT='18.00'", False)
                If mytable.Rows.Count > 0 Then
                    SalesVat18 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblSalesDetails where InvNo='" & SqlText(InvNo) & "' and VAT='28.00'", False)
                If mytable.Rows.Count > 0 Then
                    SalesVat28 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If

                ' Adds the tblSalesDetails3 sum to the first table's sum. Val turns the stored
                ' text into a number, and the formatted text on the right is converted for the
                ' addition, so 150.00 and 50.00 give 200. The result is kept as text without fixed
                ' decimals, for example 200 rather than 200.00.
                mytable = getSQLResult("Select Sum(Amount),Sum(SplDiscValue)  from tblSalesDetails3 where InvNo='" & SqlText(InvNo) & "' and VAT='0.00'", False)
                If mytable.Rows.Count > 0 Then
                    SalesVat0 = Val(SalesVat0) + Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblSalesDetails3 where InvNo='" & SqlText(InvNo) & "' and VAT='5.00'", False)
                If mytable.Rows.Count > 0 Then
                    SalesVat5 = Val(SalesVat5) + Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblSalesDetails3 where InvNo='" & SqlText(InvNo) & "' and VAT='12.00'", False)
                If mytable.Rows.Count > 0 Then
                    SalesVat12 = Val(SalesVat12) + Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblSalesDetails3 where InvNo='" & SqlText(InvNo) & "' and VAT='18.00'", False)
                If mytable.Rows.Count > 0 Then
                    SalesVat18 = Val(SalesVat18) + Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If
                mytable = getSQLResult("Select Sum(VATOn)  from tblSalesDetails3 where InvNo='" & SqlText(InvNo) & "' and VAT='28.00'", False)
                If mytable.Rows.Count > 0 Then
                    SalesVat28 = Val(SalesVat28) + Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                End If

                ' Writes one tblReports row per invoice, read back sorted by T1, the invoice
                ' number.
                strQuery = "Insert into tblReports(T1,D1,T2,T3,T4,C1,C2,C3,C4,C5,C6,C7,C8,C9) values('" & SqlText(InvNo) & "','" & SqlText(BillDate) & "','" & SqlText(PartyName) & "','" & SqlText(TIN) & "','" & SqlText(State) & "','" & SqlText(Total) & "','" & SqlText(VatOnAmt) & "','" & SqlText(VatAmt) & "','" & SqlText(PayableAmount) & "','" & SqlText(SalesVat0) & "','" & SqlText(SalesVat5) & "','" & SqlText(SalesVat12) & "','" & SqlText(SalesVat18) & "','" & SqlText(SalesVat28) & "')"
                getSQLResultReports(strQuery, False)
            Next i
            Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
            strQuery = "select T1 as [InvNo],D1 as [Dated],T2 as [Address],T3 as [GSTNo],T4 as [State],C1 as [Total],C2 as [GSTOn],C3 as[GST],C4 as[Bill Amt],C5 as [GST 0%],C6 as[GST 5%],C7 as[GST 12%],C8 as [GST 18%],C9 as[GST 28%] from tblReports order by T1 "
            objDT = getSQLResultReports(strQuery, False)
            ExcelFileName = AppPath & "\Export\" & "Register - " & Var1 & ".xlsx"
            ExportToExcel(objDT)
            MsgBox("Export successfully.")
            Process.Start(ExcelFileName)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Builds an invoice export with a detail line's product, MRP and discounts beside the header
    ''' amounts. Excise is exported under SGST and surcharge under CGST, and rows are staged in
    ''' tblReports like the other exports.
    ''' </summary>
    Private Sub ExcelReportsSales2()
        Dim InvNo, BillDate, PartyName, Total, ExiceAmt, SurchargeAmt, CessAmt, PayableAmount, ProductName, MRP, SplDisc, SchemeDisc As String
        Try
            strQuery = "select InvNo,Dated ,A1,Total,ExiceAmt,SurchargeAmt,CessAmt,PayableAmount from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where & "  order by Dated "
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                InvNo = mytable2.Rows(i).Item(0).ToString
                BillDate = Format(CDate(mytable2.Rows(i).Item(1).ToString), "dd-MMM-yy")
                PartyName = mytable2.Rows(i).Item(2).ToString
                Total = Format(CDec(mytable2.Rows(i).Item(3).ToString), "0.00")
                ExiceAmt = Format(CDec(mytable2.Rows(i).Item(4).ToString), "0.00")
                SurchargeAmt = Format(CDec(mytable2.Rows(i).Item(5).ToString), "0.00")
                CessAmt = Format(CDec(mytable2.Rows(i).Item(6).ToString), "0.00")
                PayableAmount = Format(CDec(mytable2.Rows(i).Item(7).ToString), "0.00")
                ' Only the first returned detail line is used; with none, the product is empty and
                ' the price columns are 0.00.
                mytable = getSQLResult("Select ProductName, MRP,SplDisc,SchemeDisc from tblSalesDetails where InvNo='" & SqlText(InvNo) & "'", False)
                If mytable.Rows.Count > 0 Then
                    ProductName = mytable.Rows(0).Item(0).ToString
                    MRP = Format(CDec(mytable.Rows(0).Item(1).ToString), "0.00")
                    SplDisc = Format(CDec(mytable.Rows(0).Item(2).ToString), "0.00")
                    SchemeDisc = Format(CDec(mytable.Rows(0).Item(3).ToString), "0.00")
                Else
                    ProductName = ""
                    MRP = "0.00"
                    SplDisc = "0.00"
                    SchemeDisc = "0.00"
                End If
                strQuery = "Insert into tblReports(T1,T2,T3,C1,C2,C3,C4,C5,C6,C7,C8,D1) values('" & SqlText(InvNo) & "','" & SqlText(PartyName) & "','" & SqlText(ProductName) & "','" & SqlText(Total) & "','" & SqlText(ExiceAmt) & "','" & SqlText(SurchargeAmt) & "','" & SqlText(CessAmt) & "','" & SqlText(PayableAmount) & "','" & SqlText(MRP) & "','" & SqlText(SplDisc) & "','" & SqlText(SchemeDisc) & "','" & SqlText(BillDate) & "')"
                getSQLResultReports(strQuery, False)
            Next i
            Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
            strQuery = "select T1 as [InvNo],D1 as [Dated],T2 as [Name],T3 as [Model],C6 as [Price],C7 as [Disc],C8 as [Scheme],C1 as [Amount],C2 as [SGST],C3 as [CGST],C4 as [Cess],C5 as [FinalAmount] from tblReports order by T1 "
            objDT = getSQLResultReports(strQuery, False)
            ExcelFileName = AppPath & "\Export\" & "Register - " & Var1 & ".xlsx"
            ExportToExcel(objDT)
            MsgBox("Export successfully.")
            Process.Start(ExcelFileName)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Writes a DataTable to a new workbook through late-bound Excel automation and saves it as
    ''' ExcelFileName. The list of running EXCEL processes taken first lets the end of the method
    ''' tell the instance it started apart from the ones already open.
    ''' </summary>
    Public Sub ExportToExcel(ByRef objDT As DataTable)
        Dim ColName As String = ""
        Dim existingExcel As Process() = Process.GetProcessesByName("EXCEL")
        Dim objExcel As Object
        Try
            ' CreateObject fails when Excel automation is not available. The Catch turns that into
            ' Nothing, and the method then stops with a message, writing no file.
            objExcel = CreateObject("Excel.Application")
        Catch
            objExcel = Nothing
        End Try
        If objExcel Is Nothing Then
            MsgBox("It appears that Excel is not installed on this machine. This operation requires MS Excel to be installed on this machine.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim intNoOfColumns, i, j As Integer
        Dim intNoOfRows As Integer
        Try
            With objExcel
                ' Creates a workbook with one sheet and selects that sheet, so the cells calls
                ' below address it.
                .SheetsInNewWorkbook = 1
                .Workbooks.Add()
                .Worksheets(1).Select()
            End With
            ' Header row: column names go to row 1, one per sheet column starting at column 1, and
            ' the row is made bold.
            intNoOfColumns = 1
            For i = 0 To objDT.Columns.Count - 1
                With objExcel
                    .cells(1, intNoOfColumns).Value = objDT.Columns(i).ColumnName
                    .cells(1, intNoOfColumns).EntireRow.Font.Bold = True
                    intNoOfColumns = intNoOfColumns + 1
                End With
            Next
            ' In this loop intNoOfColumns counts sheet rows and intNoOfRows counts sheet columns.
            ' The outer loop walks table columns and the inner loop table rows, so table row i,
            ' column j lands in Cells(i + 2, j + 1); row 0, column 2 goes to sheet row 2, column
            ' 3, under its heading. An empty table leaves only the header.
            intNoOfColumns = 2
            intNoOfRows = 1
            For j = 0 To objDT.Columns.Count - 1
                intNoOfColumns = 2
                For i = 0 To objDT.Rows.Count - 1
                    With objExcel
                        .Cells(intNoOfColumns, intNoOfRows).Value = objDT.Rows(i).ItemArray(j)
                    End With
                    intNoOfColumns = intNoOfColumns + 1
                Next
                intNoOfRows = intNoOfRows + 1
            Next
            ' Saves the workbook of the active sheet to ExcelFileName. On failure the message
            ' shows, and the process cleanup below still runs.
            objExcel.ActiveCell.Worksheet.SaveAs(ExcelFileName)
            ' Releases the COM reference; the Excel process itself is ended by the loop below.
            Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
            objExcel = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Dim xlApp As Process()
        ' This ends the processes named EXCEL that were not running before the export, so the user's
        ' own workbooks stay open, and it runs after the Catch as well.
        xlApp = Diagnostics.Process.GetProcessesByName("EXCEL")
        Dim xlAp As Process
        For Each xlAp In xlApp
            ' An Id missing from the entry snapshot makes FindIndex return -1, and that process is
            ' killed.
            If Array.FindIndex(existingExcel, Function(x) x.Id = xlAp.Id) < 0 Then xlAp.Kill()
        Next
    End Sub

    ''' <summary>
    ''' Opens the voucher form for the number last picked in a grid. For sales, three master tables
    ''' are checked in order, and the first that holds the number decides which sales form opens; a
    ''' number found in none of them opens nothing. Purchases and notes open their form without a
    ''' lookup.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If SearchNo = "" Then
            MsgBox("Please select")
            Exit Sub
        End If
        If rdoSales.Checked = True Then
            If isidexist("select count(InvNo) from tblSalesMaster where InvNo = '" & SqlText(SearchNo) & "' ") = True Then
                frmSales1.Show()
            ElseIf isidexist("select count(InvNo) from tblSalesMaster2 where InvNo = '" & SqlText(SearchNo) & "' ") = True Then
                frmSales2.Show()
            ElseIf isidexist("select count(InvNo) from tblSalesMaster3 where InvNo = '" & SqlText(SearchNo) & "' ") = True Then
                frmSales3.Show()
            End If

        ElseIf rdoPurchase.Checked = True Then
            frmPurchase.Show()
        ElseIf rdoCreditNote.Checked = True Then
            frmCreditNote.Show()
        ElseIf rdoDebitNote.Checked = True Then
            frmDebitNote.Show()
        End If
    End Sub

    ''' <summary>
    ''' Both the click and the current-cell change refresh SearchNo, so moving through rows with the
    ''' keyboard also updates the pick.
    ''' </summary>
    Private Sub gridSales_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridSales.Click
        GridClickSales()
    End Sub

    Private Sub gridSales_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridSales.CurrentCellChanged
        GridClickSales()
    End Sub
    ''' <summary>
    ''' Reads column 0, the InvNo, of the current row into SearchNo. An empty grid clears SearchNo,
    ''' so Search asks for a selection.
    ''' </summary>
    Private Sub GridClickSales()
        If gridSales.VisibleRowCount > 0 Then
            i = gridSales.CurrentRowIndex
            SearchNo = gridSales.Item(i, 0).ToString
        Else
            SearchNo = ""
        End If
    End Sub

    Private Sub gridPurchase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridPurchase.Click
        GridClickPurchase()
    End Sub

    Private Sub gridPurchase_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridPurchase.CurrentCellChanged
        GridClickPurchase()
    End Sub
    ''' <summary>
    ''' Column 1 is PurNo in the purchase layout; the credit- and debit-note layouts have InvNo in column 0.
    ''' </summary>
    Private Sub GridClickPurchase()
        If gridPurchase.VisibleRowCount > 0 Then
            i = gridPurchase.CurrentRowIndex
            SearchNo = gridPurchase.Item(i, IIf(rdoPurchase.Checked = True, 1, 0)).ToString
        Else
            SearchNo = ""
        End If
    End Sub
    ''' <summary>
    ''' Opens the user list on focus, like the other filter lists.
    ''' </summary>
    Private Sub cboUserName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUserName.GotFocus
        cboUserName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Shows Address1 of the chosen account, and an account name not found in tblAccountMaster
    ''' blanks the label. The label is display only and feeds no filter.
    ''' </summary>
    Private Sub cboAcName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcName.SelectedIndexChanged
        mytable = getSQLResult("Select Address1 from tblAccountMaster where AccountName='" & SqlText(cboAcName.Text) & "'", False)
        If mytable.Rows.Count > 0 Then
            lblAddress.Text = mytable.Rows(0).Item(0).ToString
        Else
            lblAddress.Text = ""
        End If
    End Sub

End Class
