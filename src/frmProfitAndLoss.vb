''' <summary>
''' Builds a two-stage profit and loss statement from the debit and credit balances of the 'Account'
''' groups in tblGroupMaster and can send it to a printed report. Go may first run the stock and
''' account update routines, then clears the amounts through VisibleOk and fills them through Fill.
''' Fill computes gross profit or loss from the trading figures and carries that result into net
''' profit or loss. Print reads the figures back from the labels into tblReports, which the report
''' is bound to, so Go must run before Print.
''' </summary>
Public Class frmProfitAndLoss
#Region "Global Declaration"
    Dim strQuery As String
    Dim strQuery1 As String
    Dim rowcounter As Integer
    Dim mytable As DataTable
    Dim mytable1 As DataTable
    Dim mytable2 As DataTable
    Dim mytable3 As DataTable
    Dim mytable4 As DataTable
    Dim mytable5 As DataTable
    Dim mytable6 As DataTable
    Dim var As String
    Dim dbSqlCommand As OleDb.OleDbCommand        'declare the sql command class
    Dim flagInsert As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim flagCrAmount As Boolean = False
    Dim flagDrAmount As Boolean = False
    Dim FlagcomboInvNo As Boolean = False
    Dim reportdaStudent As OleDb.OleDbDataAdapter ' Declare data adapter
    Dim FullPaid, Bal, ProdId As String
    Dim DuplicateValue, AcGroup As String
    Dim DrAmt, CrAmt As String
    Dim AccountNo, AccountName As String
    Dim InvNo, Dated, DrAmount, CrAmount, NetPaybleAmount As String
    Dim Id, ProductName, GodownName, BatchNo, Exp, MinQty, CurrQty As String
    Dim NetRate, NetValue, PTD, SalesDisc As String
    Dim SalesScheme1, SalesScheme2, Mrp, PRate, ProductId As String
    Dim PVat, SVat, Pack As String
    Dim DueDate, PaybleAmount, PaidAmount, CurrBalance, TotalPaid As String
    Dim BankAcc, SundryDebtorss, SundryDebtorsAssest, SundryCreditorss, SundryCreditorsLablities As String
    Dim CashInHands, FixAssest, CapitalAc, LoanAc As String
    Dim Total3, Total4 As String
    Dim NetProfit, NetLoss As String
#End Region

    Private Sub frmProfitAndLoss_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' When chkUpdate is ticked, the shared Where value is cleared and both update routines
        ' finish before Fill reads tblGroupMaster.
        If (chkUpdate.Checked = True) Then
            Where = ""
            UpdateStock()
            UpdateAccount()
        End If
        ' VisibleOk must come first: Fill writes only one of each gross and net profit/loss pair,
        ' and the second stage adds both. The unwritten one must therefore read 0.00.
        VisibleOk()
        Fill()
    End Sub

    ''' <summary>
    ''' Resets the amounts that Fill may leave untouched, so a group that now has zero balances
    ''' does not show an earlier figure.
    ''' </summary>
    Private Sub VisibleOk()
        txtDirectExpenseAmount.Text = "0.00"
        lblGrossLossAmount.Text = "0.00"
        lblGrossProfitAmount.Text = "0.00"
        lblNetLossAmount.Text = "0.00"
        lblNetProfitAmount.Text = "0.00"
        lblOpeningStockAmount.Text = "0.00"
        lblPurchaseAccountAmount.Text = "0.00"
        lblSalesAccountAmount.Text = "0.00"
        lblClosingStockAmount.Text = "0.00"
        lblIndirectExapnseAmount.Text = "0.00"
        lblIndirectIncomeAmount.Text = "0.00"
    End Sub
    Private Sub Fill()        'code to display desire Criteria
        Try
            ' Each row gives a group name, its debit balance (CDr) and its credit balance (CCr),
            ' read by position as columns 0, 1 and 2.
            mytable = getSQLResult("select Name,CDr,CCr from tblGroupMaster where Groupp='Account' ", False)
            For i = 0 To mytable.Rows.Count - 1
                Var1 = mytable.Rows(i).Item(0).ToString
                Var2 = mytable.Rows(i).Item(1).ToString
                Var3 = mytable.Rows(i).Item(2).ToString
                ' Groups whose debit and credit both parse to zero are skipped, so their amounts
                ' keep the 0.00 set by VisibleOk.
                If Val(Var2) <> "0" Or Val(Var3) <> "0" Then
                    ' Groups are matched by exact name. Sales Accounts and Indirect Income take
                    ' the credit column and the rest take the debit column. A name not listed here
                    ' is ignored.
                    If Var1 = "Opening Stock" Then
                        lblOpeningStock.Visible = True
                        lblOpeningStockAmount.Visible = True
                        lblOpeningStockAmount.Text = Format(CDec(Val(Var2)), "0.00")
                    ElseIf Var1 = "Purchase Accounts" Then
                        lblPurchaseAccount.Visible = True
                        lblPurchaseAccountAmount.Visible = True
                        lblPurchaseAccountAmount.Text = Format(CDec(Val(Var2)), "0.00")
                    ElseIf Var1 = "Sales Accounts" Then
                        lblSalesAccount.Visible = True
                        lblSalesAccountAmount.Visible = True
                        lblSalesAccountAmount.Text = Format(CDec(Val(Var3)), "0.00")
                    ElseIf Var1 = "Closing Stock" Then
                        lblClosingStock.Visible = True
                        lblClosingStockAmount.Visible = True
                        lblClosingStockAmount.Text = Format(CDec(Val(Var2)), "0.00")
                    ElseIf Var1 = "Direct Expenses" Then
                        lblDirectExpense.Visible = True
                        txtDirectExpenseAmount.Visible = True
                        txtDirectExpenseAmount.Text = Format(CDec(Val(Var2)), "0.00")
                    ElseIf Var1 = "Indirect Expenses" Then
                        lblIndirectExapnse.Visible = True
                        lblIndirectExapnseAmount.Visible = True
                        lblIndirectExapnseAmount.Text = Format(CDec(Val(Var2)), "0.00")
                    ElseIf Var1 = "Indirect Income" Then
                        lblIndirectIncome.Visible = True
                        lblIndirectIncomeAmount.Visible = True
                        lblIndirectIncomeAmount.Text = Format(CDec(Val(Var3)), "0.00")
                    End If
                End If
            Next


            ' Trading stage, for example opening 1000 + purchases 5000 + direct expenses 500 =
            ' 6500 against sales 7000 + closing stock 800 = 7800.
            lblTotal1.Text = (Format(CDec(Val(lblOpeningStockAmount.Text) + Val(lblPurchaseAccountAmount.Text) + Val(txtDirectExpenseAmount.Text)), "0.00"))
            lblTotal2.Text = (Format(CDec(Val(lblSalesAccountAmount.Text) + Val(lblClosingStockAmount.Text)), "0.00"))

            ' With those figures 6500 is not greater than 7800, so the gross profit is 1300.00.
            ' Equal totals also take this branch and show a gross profit of 0.00.
            If Val(lblTotal1.Text) > Val(lblTotal2.Text) Then
                lblGrossLossAmount.Text = (Format(CDec(Val(lblTotal1.Text) - Val(lblTotal2.Text)), "0.00"))
                lblGrossLoss.Visible = True
                lblGrossLossAmount.Visible = True
                lblTotal2.Text = lblTotal1.Text
            Else
                lblGrossProfitAmount.Text = (Format(CDec(Val(lblTotal2.Text) - Val(lblTotal1.Text)), "0.00"))
                lblGrossProfit.Visible = True
                lblGrossProfitAmount.Visible = True
                lblTotal1.Text = lblTotal2.Text
            End If

            ' Second stage: only the gross result feeds forward, plus the indirect items.
            ' Continuing the example, 0 + indirect expenses 400 = 400 and 1300 + indirect income
            ' 100 = 1400.
            lblTotal1.Text = (Format(CDec(Val(lblGrossLossAmount.Text) + Val(lblIndirectExapnseAmount.Text)), "0.00"))
            lblTotal2.Text = (Format(CDec(Val(lblGrossProfitAmount.Text) + Val(lblIndirectIncomeAmount.Text)), "0.00"))

            ' Here 400 < 1400 gives a net profit of 1000.00. The losing side's total is copied
            ' over the other so both columns show the same figure.
            If Val(lblTotal1.Text) > Val(lblTotal2.Text) Then
                lblNetLossAmount.Text = (Format(CDec(Val(lblTotal1.Text) - Val(lblTotal2.Text)), "0.00"))
                lblNetLoss.Visible = True
                lblNetLossAmount.Visible = True
                lblTotal2.Text = lblTotal1.Text
            Else
                lblNetProfitAmount.Text = (Format(CDec(Val(lblTotal2.Text) - Val(lblTotal1.Text)), "0.00"))
                lblNetProfit.Visible = True
                lblNetProfitAmount.Visible = True
                lblTotal1.Text = lblTotal2.Text
            End If
            PanelShow.Visible = True
        Catch ex As Exception
            ' Any failure, such as a query error, is shown as a message and leaves the panel as it
            ' was.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as text. With it on, the form closes only when Answer holds Yes
        ' after MsgExitWindow.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub cmdPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Every row of tblCompany gets the firm name, the address and, in FH5, the financial year
        ' as "start to end" from the main form's date pickers. Quotes are doubled so they survive
        ' inside the SQL literals.
        getSQLResultReports("Update tblCompany set FirmName='" & Replace(FirmName, "'", "''") & "',FAddress1='" & Replace(FAddress1, "'", "''") & "',FH5='" & MDIForm2.dtpFYear1.Text & " to " & MDIForm2.dtpFYear2.Text & "'", False)
        Print()
    End Sub
    Private Sub Print()
        Try
            ' tblReports is cleared so the report shows only the rows inserted below. T1/C1 hold
            ' the left-hand (debit) label and amount, and T2/C2 hold the right-hand (credit) ones.
            getSQLResultReports("Delete from tblReports", False)
            getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & Replace(lblOpeningStock.Text, "'", "''") & "','" & Replace(lblOpeningStockAmount.Text, "'", "''") & "','" & Replace(lblSalesAccount.Text, "'", "''") & "','" & Replace(lblSalesAccountAmount.Text, "'", "''") & "')", False)
            getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & Replace(lblPurchaseAccount.Text, "'", "''") & "','" & Replace(lblPurchaseAccountAmount.Text, "'", "''") & "','" & Replace(lblClosingStock.Text, "'", "''") & "','" & Replace(lblClosingStockAmount.Text, "'", "''") & "')", False)
            ' Direct expenses go on the left with no right-hand partner.
            getSQLResultReports("Insert into tblReports(T1,C1) values('" & Replace(lblDirectExpense.Text, "'", "''") & "','" & Replace(txtDirectExpenseAmount.Text, "'", "''") & "')", False)
            ' A zero gross loss means Fill took the profit branch, so gross profit is written on
            ' the left. Otherwise the loss is written on the right.
            If Val(lblGrossLossAmount.Text) = "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & Replace(lblGrossProfit.Text, "'", "''") & "','" & Replace(lblGrossProfitAmount.Text, "'", "''") & "')", False)
            Else
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & Replace(lblGrossLoss.Text, "'", "''") & "','" & Replace(lblGrossLossAmount.Text, "'", "''") & "')", False)
            End If
            ' Both indirect items share one row when each is non-zero, and only the non-zero one
            ' is written otherwise. When both are zero, no row is added.
            If Val(lblIndirectExapnseAmount.Text) <> "0" And Val(lblIndirectIncomeAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & Replace(lblIndirectExapnse.Text, "'", "''") & "','" & Replace(lblIndirectExapnseAmount.Text, "'", "''") & "','" & Replace(lblIndirectIncome.Text, "'", "''") & "','" & Replace(lblIndirectIncomeAmount.Text, "'", "''") & "')", False)
            ElseIf Val(lblIndirectExapnseAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & Replace(lblIndirectExapnse.Text, "'", "''") & "','" & Replace(lblIndirectExapnseAmount.Text, "'", "''") & "')", False)
            ElseIf Val(lblIndirectIncomeAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & Replace(lblIndirectIncome.Text, "'", "''") & "','" & Replace(lblIndirectIncomeAmount.Text, "'", "''") & "')", False)
            End If
            ' Same choice as for the gross figure: a zero net loss puts net profit on the left,
            ' otherwise net loss goes on the right.
            If Val(lblNetLossAmount.Text) = "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & Replace(lblNetProfit.Text, "'", "''") & "','" & Replace(lblNetProfitAmount.Text, "'", "''") & "')", False)
            Else
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & Replace(lblNetLoss.Text, "'", "''") & "','" & Replace(lblNetLossAmount.Text, "'", "''") & "')", False)
            End If
            Dim objprntsummary As New CryProfitAndLoss001
            Dim objfrmreport As New frmReport
            ' Listing both tables without a join condition pairs every report row with the company
            ' row(s), so each detail line carries the firm fields.
            strQuery1 = "SELECT * FROM tblCompany, tblReports "
            strQuery2 = "SELECT * FROM tblCompany"
            Dim dataset As New DataSet
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoftReports) ' use adapter to fetch all the information stored in the tables
            ' in the database
            report1.Fill(dataset, "QryReports")
            report1.Dispose()
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(dataset, "QryCompany")
            report2.Dispose()
            dataset.Dispose()
            ' The whole DataSet is handed to the report's first table. The viewer is then
            ' refreshed, shown, and sent straight to the printer.
            objprntsummary.Database.Tables(0).SetDataSource(dataset)
            objfrmreport.CRV1.ReportSource = objprntsummary
            objfrmreport.CRV1.RefreshReport()
            objfrmreport.Show()
            objfrmreport.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
