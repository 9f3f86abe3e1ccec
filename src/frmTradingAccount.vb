' Builds a trading account statement from group balances in tblGroupMaster and can print it as a
' Crystal report. Pressing Go can first call UpdateStock and UpdateAccount, then resets the amount
' labels, and then Fill reads the balances. Fill places each balance on the left or right side,
' totals both sides and shows a gross profit or gross loss. Printing first writes company details
' into tblCompany. Print then rebuilds tblReports from the label texts, so the report shows
' whatever Fill last displayed.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public Class frmTradingAccount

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
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim flagCrAmount As Boolean = False
    Dim flagDrAmount As Boolean = False
    Dim FlagcomboInvNo As Boolean = False
    Dim reportdaStudent As OleDbDataAdapter
    Dim FullPaid As String
    Dim Bal As String
    Dim ProdId As String
    Dim DuplicateValue As String
    Dim AcGroup As String
    Dim DrAmt As String
    Dim CrAmt As String
    Dim AccountNo As String
    Dim AccountName As String
    Dim InvNo As String
    Dim Dated As String
    Dim DrAmount As String
    Dim CrAmount As String
    Dim NetPaybleAmount As String
    Dim Id As String
    Dim ProductName As String
    Dim GodownName As String
    Dim BatchNo As String
    Dim Exp As String
    Dim MinQty As String
    Dim CurrQty As String
    Dim NetRate As String
    Dim NetValue As String
    Dim PTD As String
    Dim SalesDisc As String
    Dim SalesScheme1 As String
    Dim SalesScheme2 As String
    Dim Mrp As String
    Dim PRate As String
    Dim ProductId As String
    Dim PVat As String
    Dim SVat As String
    Dim Pack As String
    Dim DueDate As String
    Dim PaybleAmount As String
    Dim PaidAmount As String
    Dim CurrBalance As String
    Dim TotalPaid As String
    Dim BankAcc As String
    Dim SundryDebtorss As String
    Dim SundryDebtorsAssest As String
    Dim SundryCreditorss As String
    Dim SundryCreditorsLablities As String
    Dim CashInHands As String
    Dim FixAssest As String
    Dim CapitalAc As String
    Dim LoanAc As String
    Dim Total3 As String
    Dim Total4 As String
    Dim NetProfit As String
    Dim NetLoss As String
    Private Sub frmTradingAccount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub


    ''' <summary>
    ''' Where is cleared before the two update calls, and both calls finish before Fill runs its
    ''' query.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        If chkUpdate.Checked = True Then
            Where = ""
            UpdateStock()
            UpdateAccount()

        End If
        VisibleOk()
        Fill()

    End Sub
    ''' <summary>
    ''' Only these four amounts are reset. The direct expense box, the gross profit and loss amounts
    ''' and all Visible flags keep whatever an earlier Go left in them.
    ''' </summary>
    Private Sub VisibleOk()
        lblOpeningStockAmount.Text = "0.00"
        lblPurchaseAccountAmount.Text = "0.00"
        lblSalesAccountAmount.Text = "0.00"
        lblClosingStockAmount.Text = "0.00"


    End Sub

    Private Sub Fill()


        Try

            ' Rows are matched below by their exact Name text, so a group with any other name is
            ' read but ignored.
            mytable = ModFunction.getSQLResult("select Name,CDr,CCr from tblGroupMaster where Groupp='Account' ", False)
            For i = 0 To mytable.Rows.Count - 1
                Var1 = mytable.Rows(i).Item(0).ToString()
                Var2 = mytable.Rows(i).Item(1).ToString()
                Var3 = mytable.Rows(i).Item(2).ToString()

                ' Val returns a Double, so this is a numeric comparison. A group whose debit and
                ' credit are both zero is skipped, and its label keeps its earlier text.
                If Val(Var2) <> "0" Or Val(Var3) <> "0" Then
                    ' Opening stock, purchases, closing stock and direct expenses use the debit
                    ' column (CDr). Sales uses the credit column (CCr).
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
                        lblSalesAccount.Visible = True
                        lblSalesAccountAmount.Text = Format(CDec(Val(Var3)), "0.00")
                    ElseIf Var1 = "Closing Stock" Then
                        lblClosingStock.Visible = True
                        lblClosingStockAmount.Visible = True
                        lblClosingStockAmount.Text = Format(CDec(Val(Var2)), "0.00")
                    ElseIf Var1 = "Direct Expenses" Then
                        lblDirectExpense.Visible = True
                        txtDirectExpenseAmount.Visible = True
                        txtDirectExpenseAmount.Text = Format(CDec(Val(Var2)), "0.00")
                    End If

                End If
            Next
            ' The right side is sales plus closing stock, and the left side is opening stock plus
            ' purchases plus direct expenses. Example: opening 1000, purchases 5000 and expenses
            ' 500 give 6500 on the left. Sales 7000 and closing 1500 give 8500 on the right. That
            ' is a gross profit of 2000.
            lblTotal2.Text = Format(CDec(Val(lblSalesAccountAmount.Text) + Val(lblClosingStockAmount.Text)), "0.00")
            lblTotal1.Text = Format(CDec(Val(lblOpeningStockAmount.Text) + Val(lblPurchaseAccountAmount.Text) + Val(txtDirectExpenseAmount.Text)), "0.00")

            ' If the left side is larger, the gap is a gross loss. For example, 6500 against 6000
            ' gives a loss of 500, and the right total is then raised to 6500.
            If Val(lblTotal1.Text) > Val(lblTotal2.Text) Then

                lblGrossLossAmount.Text = Format(CDec(Val(lblTotal1.Text) - Val(lblTotal2.Text)), "0.00")

                lblGrossLoss.Visible = True
                lblGrossLossAmount.Visible = True
                ' Both totals are made equal so the statement balances. Equal totals take the Else
                ' branch and show a gross profit of 0.00.
                lblTotal2.Text = lblTotal1.Text

            Else
                lblGrossProfitAmount.Text = Format(CDec(Val(lblTotal2.Text) - Val(lblTotal1.Text)), "0.00")

                lblGrossProfit.Visible = True
                lblGrossProfitAmount.Visible = True

                ' In the profit case the left total takes the right total, so 6500 against 8500
                ' shows 8500 on both sides.
                lblTotal1.Text = lblTotal2.Text
            End If


            PanelShow.Visible = True

        Catch ex As Exception
            ' If anything fails, the message is shown and this call does not make PanelShow
            ' visible.
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as text. Only the exact string "True" asks for confirmation before
        ' closing.
        If ExitAlert = "True" Then
            ModFunction.MsgExitWindow()
            If (ModFunction.Answer = Windows.Forms.DialogResult.Yes) Then
                Me.Close()
                Me.Dispose()
            End If

        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    Private Sub Print()
        Dim rptdoc As CryTradingAccount001
        Dim ds As DataSet
        Dim Frm1 As frmReport

        Try

            ' tblReports is emptied first so that rows from an earlier print do not remain. In
            ' each row, T1/C1 hold a left-side caption and amount, and T2/C2 hold a right-side
            ' caption and amount.
            ModFunction.getSQLResultReports("Delete from tblReports", False)
            ModFunction.getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblOpeningStock.Text & "','" & lblOpeningStockAmount.Text & "','" & lblSalesAccount.Text & "','" & lblSalesAccountAmount.Text & "')", False)
            ModFunction.getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblPurchaseAccount.Text & "','" & lblPurchaseAccountAmount.Text & "','" & lblClosingStock.Text & "','" & lblClosingStockAmount.Text & "')", False)
            ModFunction.getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblDirectExpense.Text & "','" & txtDirectExpenseAmount.Text & "')", False)
            ' A loss amount of "0.00" gives Val 0, so the profit row goes on the left side. Any
            ' other loss amount goes on the right side, balancing the shorter side.
            If Val(lblGrossLossAmount.Text) = "0" Then
                ModFunction.getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblGrossProfit.Text & "','" & lblGrossProfitAmount.Text & "')", False)
            Else
                ModFunction.getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblGrossLoss.Text & "','" & lblGrossLossAmount.Text & "')", False)
            End If

            rptdoc = New CryTradingAccount001
            Frm1 = New frmReport
            ' This query joins tblCompany and tblReports with no condition, so each report row is
            ' paired with each company row.
            strQuery1 = "SELECT * FROM tblCompany, tblReports "
            strQuery2 = "SELECT * FROM tblCompany"
            ds = New DataSet
            report1 = New OleDbDataAdapter(strQuery1, ModConnectivity.conSoftReports)
            report1.Fill(ds, "QryReports")
            report1.Dispose()
            report2 = New OleDbDataAdapter(strQuery2, ModConnectivity.conSoftReports)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()
            ds.Dispose()
            ' The whole DataSet, with both QryReports and QryCompany, is given to the report's
            ' first table.
            rptdoc.Database.Tables(0).SetDataSource(ds)
            Frm1.CRV1.ReportSource = rptdoc
            Frm1.CRV1.RefreshReport()
            Frm1.Show()
            ' The viewer form is shown with the report, and the report is also sent to the
            ' printer.
            Frm1.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' This update has no WHERE clause, so it changes every row of tblCompany. FH5 gets the
        ' financial year range from the two date pickers on MDIForm2. It runs before Print so the
        ' report's company fields carry these values.
        ModFunction.getSQLResultReports("Update tblCompany set FirmName='" & Replace(FirmName, "'", "''") & "',FAddress1='" & Replace(ModConnectivity.FAddress1, "'", "''") & "',FH5='" & MDIForm2.dtpFYear1.Text & " to " & MDIForm2.dtpFYear2.Text & "'", False)
        Print()
    End Sub

End Class
