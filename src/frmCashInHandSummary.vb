''' <summary>
''' Builds a day-by-day list of closing cash in hand for a chosen date range, then shows it in a
''' grid or prints it. Clicking Go empties tblReports. CashInHandSummary then steps dtpOpDate1
''' through the range, and CashInHand adds one row for each day whose balance is not zero. Fillgrid
''' displays those rows, and tblCompany is given the period caption. Print reads the same tblReports
''' rows joined with tblCompany, so Go must run first for the printout to be current. mytable, Var3,
''' Var4 and Var5 are reused as scratch values and overwritten by each query.
''' </summary>
Public Class frmCashInHandSummary
    Private Sub frmCashInHandSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The period start and the day cursor default to the financial-year start held on
        ' MDIForm2, and both end dates default to today.
        dtpFrom.Value = My.Forms.MDIForm2.dtpFYear1.Value
        dtpOpDate1.Value = My.Forms.MDIForm2.dtpFYear1.Value
        dtpTo.Value = My.Forms.MDIForm2.dtpToday.Text
        dtpOpDate2.Value = My.Forms.MDIForm2.dtpToday.Text
    End Sub
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' Old results are cleared first because CashInHand only inserts rows, so rows from an
        ' earlier range would otherwise mix with the new ones.
        getSQLResultReports("Delete from tblReports", False)
        Call CashInHandSummary()
        Call Fillgrid()
        ' There is no WHERE clause, so every tblCompany row receives the firm name, address and
        ' period caption that Print joins into the report. Apostrophes are doubled so that names
        ' containing them still form valid SQL.
        getSQLResultReports("Update tblCompany set FirmName='" & Replace(FirmName, "'", "''") & "',FAddress1='" & Replace(FAddress1, "'", "''") & "',FH5='Period from " & dtpFrom.Text & " to " & dtpTo.Text & "'", False)
    End Sub

    Private Sub Fillgrid()
        Dim MW() As Integer
        Try
            mytable = getSQLResultReports("Select D1 as [Dated], C1 as [Closing Cash In Hand] from tblReports order by D1", False)
            GridLegder.DataSource = mytable
            ' These are the widths for the two columns, Dated first and then Closing Cash In Hand.
            MW = New Integer() {500, 200}
            SetGridColWidth(mytable, GridLegder, MW, "Ralridex")
            GridLegder.ReadOnly = True
            GridLegder.Visible = True
            GridLegder.BringToFront()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CashInHandSummary()
        ' The range includes both ends. From the 1st to the 3rd the difference is 2, and the loop
        ' runs for 0, 1 and 2, which is three days.
        j = DateDiff(DateInterval.Day, dtpFrom.Value, dtpTo.Value)
        dtpOpDate1.Value = dtpFrom.Value
        For i = 0 To j
            ' CashInHand reads dtpOpDate1.Text, so the cursor must be set before each call and
            ' advanced only afterwards.
            Call CashInHand()
            dtpOpDate1.Value = DateAdd(DateInterval.Day, 1, dtpOpDate1.Value)
        Next
    End Sub
    ''' <summary>
    ''' Each day's figure is a running total rather than that day's movement. Every query sums all
    ''' rows dated on or before dtpOpDate1, and the opening figures from tblGroupMaster are added
    ''' without a date filter. Var4 collects the opening debit, cash-book credits, cash sales and
    ''' cash-payment deductions on sales. Var3 collects the opening credit, cash-book debits,
    ''' freight, cash purchases, paddy purchases and cash-payment deductions on purchases.
    ''' </summary>
    Private Sub CashInHand()
        'Open Date Balance
        mytable = getSQLResult("select Sum(ODr),Sum(OCr) from tblGroupMaster where Name ='Cash In Hand' ", False)
        ' Val turns an empty SUM, which occurs when no rows match, into 0, so the later additions
        ' always work on numbers.
        Var4 = Format$(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        Var3 = Format$(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        ' Cash Book ----------------------------------------------------------------------------
        mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where Mode ='Cash' and Dated<= #" & dtpOpDate1.Text & "#", False)
        Var3 = Format$(CDec(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        Var4 = Format$(CDec(Val(Var4) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")

        '--------------------------------Sales Master-------------------------------------------------
        mytable = getSQLResult("select Sum(PayableAmount) from tblSalesMaster where InvMode ='CASH' and Dated<= #" & dtpOpDate1.Text & "#", False)
        Var4 = Format$(CDec(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster where LessAny ='Cash Payment' and Dated<= #" & dtpOpDate1.Text & "#", False)
        Var4 = Format$(CDec(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        mytable = getSQLResult("select Sum(AddAmt) from tblSalesMaster where AddAny='Freight' and Dated<= #" & dtpOpDate1.Text & "# ", False)
        Var3 = Format$(CDec(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        ' The second and third sales tables are counted only when their settings hold the string
        ' "True".
        If CalculateSales2Stock = "True" Then
            mytable = getSQLResult("select Sum(PayableAmount) from tblSalesMaster2 where InvMode ='CASH' and Dated<= #" & dtpOpDate1.Text & "#", False)
            Var4 = Format$(CDec(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster2 where LessAny ='Cash Payment' and Dated<= #" & dtpOpDate1.Text & "#", False)
            Var4 = Format$(CDec(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            mytable = getSQLResult("select Sum(AddAmt) from tblSalesMaster2 where AddAny='Freight' and Dated<= #" & dtpOpDate1.Text & "# ", False)
            Var3 = Format$(CDec(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        End If
        If CalculateSales3Stock = "True" Then
            mytable = getSQLResult("select Sum(PayableAmount) from tblSalesMaster3 where InvMode ='CASH' and Dated<= #" & dtpOpDate1.Text & "#", False)
            Var4 = Format$(CDec(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster3 where LessAny ='Cash Payment' and Dated<= #" & dtpOpDate1.Text & "#", False)
            Var4 = Format$(CDec(Val(Var4) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            mytable = getSQLResult("select Sum(AddAmt) from tblSalesMaster3 where AddAny='Freight' and Dated<= #" & dtpOpDate1.Text & "# ", False)
            Var3 = Format$(CDec(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        End If
        '----------------------------------------------------------------------------------------------------
        mytable = getSQLResult("select Sum(PayableAmount) from tblPurchaseMaster where InvMode ='CASH' and Dated<= #" & dtpOpDate1.Text & "#", False)
        Var3 = Format$(CDec(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        mytable = getSQLResult("select Sum(NetPayable) from tblPurchasePaddy where Mode ='CASH' and Dated <= # " & dtpOpDate1.Text & "# ", False)
        Var3 = Format$(CDec(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        mytable = getSQLResult("select Sum(LessAmt) from tblPurchaseMaster where LessAny ='Cash Payment' and Dated<= #" & dtpOpDate1.Text & "#", False)
        Var3 = Format$(CDec(Val(Var3) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")

        '----------------------------------------------------------------------------------------------------
        Var5 = Val(Var4) - Val(Var3)
        ' A day whose balance comes to exactly zero gets no row, so it appears in neither the grid
        ' nor the report.
        If Val(Var5) <> "0" Then
            getSQLResultReports("Insert into tblReports (D1,C1) values('" & dtpOpDate1.Text & "','" & Var5 & "')", False)
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Print()
    End Sub
    Private Sub Print()
        Try
            Dim Report As New CryCashInHandSummary001
            Dim tReport As New frmReport

            ' The cross join repeats the company fields on every day's row, which puts the header
            ' data beside each balance.
            strQuery1 = "SELECT * FROM tblCompany, tblReports order by D1"
            strQuery2 = "SELECT * FROM tblCompany"

            Dim myds As New DataSet

            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(myds, "QryReports")
            report1.Dispose()

            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(myds, "QryCompany")
            report2.Dispose()

            myds.Dispose()

            ' Only the report's first table is bound to the filled dataset.
            Report.Database.Tables(0).SetDataSource(myds)

            tReport.CRV1.ReportSource = Report
            tReport.CRV1.RefreshReport()
            tReport.Show()
            ' Printing starts straight after the viewer is shown.
            tReport.CRV1.PrintReport()

        Catch myerror As Exception
            MsgBox(myerror.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' When the alert setting is on, the form closes only if Answer is Yes after MsgExitWindow.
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
End Class
