''' <summary>
''' Builds a trading, profit-and-loss and balance-sheet view from per-group debit and credit totals
''' in tblGroupMaster, and can send that view to a printed report. A Go click can first run the
''' stock and account updates. It then calls VisibleOk to zero the amount labels and hide the
''' two-sided rows, and Fill to read each group and reveal the side it lands on. Fill works in three
''' stages that reuse lblTotal1 and lblTotal2 as running totals, so each stage overwrites the one
''' before. Print reads only the label text Fill left behind, so it should follow a Go run. It
''' clears tblReports, writes paired left/right rows for non-zero labels, and opens and prints the
''' report.
''' </summary>
Public Class frmBalanceSheet
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' strQuery1 is reused by Print to hold the report query that joins company and report rows.
    ''' </summary>
    Dim strQuery As String, strQuery1 As String
    Dim rowcounter As Integer
    Dim mytable As DataTable, mytable1 As DataTable, mytable2 As DataTable, mytable3 As DataTable
    Dim mytable4 As DataTable, mytable5 As DataTable, mytable6 As DataTable
    Dim var As String
    Dim dbSqlCommand As OleDb.OleDbCommand
    Dim flagInsert As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim flagCrAmount As Boolean = False
    Dim flagDrAmount As Boolean = False
    Dim FlagcomboInvNo As Boolean = False
    Dim reportdaStudent As OleDb.OleDbDataAdapter
    Dim FullPaid As String, Bal As String, ProdId As String, DuplicateValue As String, AcGroup As String, DrAmt As String, CrAmt As String, AccountNo As String
    Dim AccountName As String, InvNo As String, Dated As String, DrAmount As String, CrAmount As String, NetPaybleAmount As String
    Dim Id As String, ProductName As String, GodownName As String, BatchNo As String, Exp As String, MinQty As String
    Dim CurrQty As String, NetRate As String, NetValue As String, PTD As String, SalesDisc As String
    Dim SalesScheme1 As String, SalesScheme2 As String, Mrp As String, PRate As String
    Dim ProductId As String, PVat As String, SVat As String, Pack As String, DueDate As String, PaybleAmount As String
    Dim PaidAmount As String, CurrBalance As String, TotalPaid As String

    ''' <summary>
    ''' Nothing is prepared on load, so labels keep their design-time state until Go is clicked.
    ''' </summary>
    Private Sub frmBalanceSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click

        ' Where is cleared before the two update calls, so both run with an empty shared value
        ' whenever the update box is ticked.
        If chkUpdate.Checked = True Then
            Where = ""
            UpdateStock()
            UpdateAccount()
        End If


        ' The reset must come before Fill, which only touches groups with a non-zero amount and
        ' reveals only one side per group; without it, a previous run's amounts and visible rows
        ' would carry over into the totals.
        Call VisibleOk()
        Call Fill()

    End Sub
    ''' <summary>
    ''' Returns every amount label to 0.00 so that later Val sums add nothing for groups Fill never
    ''' touches, and hides both side pairs of each balance-sheet group so Fill can reveal at most
    ''' one of them.
    ''' </summary>
    Private Sub VisibleOk()


        ' The four trading rows and the two indirect rows below are only zeroed, never hidden, so
        ' they stay on screen even when a group has no amount.
        lblOpeningStockAmount.Text = "0.00"
        lblPurchaseAccountAmount.Text = "0.00"
        lblSalesAccountAmount.Text = "0.00"
        txtDirectExpenseAmount.Text = "0.00"


        ' Each balance-sheet group has two label pairs, one per side of the sheet; both are hidden
        ' here and Fill makes one visible based on which column carries the amount.
        lblClosingStock.Visible = False
        lblClosingStockAmount.Visible = False
        lblClosingStockAmount.Text = "0.00"

        lblClosingStockAssest.Visible = False
        lblClosingStockAssestAmount.Visible = False
        lblClosingStockAssestAmount.Text = "0.00"

        lblIndirectExapnseAmount.Text = "0.00"
        lblIndirectIncomeAmount.Text = "0.00"


        lblCapitalAccount.Visible = False
        lblCapitalAccountAmount.Visible = False
        lblCapitalAccountAmount.Text = "0.00"

        lblCapitalAccountLiabilities.Visible = False
        lblCapitalAccountLiabilitiesAmount.Visible = False
        lblCapitalAccountLiabilitiesAmount.Text = "0.00"


        lblLoanAccount.Visible = False
        lblLoanAccountAmount.Visible = False
        lblLoanAccountAmount.Text = "0.00"

        lblLoanAccountLiabilities.Visible = False
        lblLoanAccountLiabilitiesAmount.Visible = False
        lblLoanAccountLiabilitiesAmount.Text = "0.00"

        lblSundryCreditors.Visible = False
        lblSundryCreditorsAmount.Visible = False
        lblSundryCreditorsAmount.Text = "0.00"

        lblSundryCreditorsLablities.Visible = False
        lblSundryCreditorLablitiesAmount.Visible = False
        lblSundryCreditorLablitiesAmount.Text = "0.00"

        lblSundryDebtors.Visible = False
        lblSundryDebtorsAmount.Visible = False
        lblSundryDebtorsAmount.Text = "0.00"

        lblSundryDebtorsAssest.Visible = False
        lblSundryDebtorsAssestAmount.Visible = False
        lblSundryDebtorsAssestAmount.Text = "0.00"

        lblCashInHand.Visible = False
        lblCashInHandAmount.Visible = False
        lblCashInHandAmount.Text = "0.00"

        lblCashInHandAssest.Visible = False
        lblCashInHandAssestAmount.Visible = False
        lblCashInHandAssestAmount.Text = "0.00"


        lblFixedAssest.Visible = False
        lblFixedAssestAmount.Visible = False
        lblFixedAssestAmount.Text = "0.00"

        lblFixedAssestAssest.Visible = False
        lblFixedAssestAssestAmount.Visible = False
        lblFixedAssestAssestAmount.Text = "0.00"


        lblBankAccount.Visible = False
        lblBankAccountAmount.Visible = False
        lblBankAccountAmount.Text = "0.00"

        lblBankAccountAssest.Visible = False
        lblBankAccountAssestAmount.Visible = False
        lblBankAccountAssestAmount.Text = "0.00"

        lblDutiesAndTaxes.Visible = False
        lblDutiesAndTaxesAmount.Visible = False
        lblDutiesAndTaxesAmount.Text = "0.00"

        lblDutiesAndTaxesAssest.Visible = False
        lblDutiesAndTaxesAssestAmount.Visible = False
        lblDutiesAndTaxesAssestAmount.Text = "0.00"


    End Sub
    ''' <summary>
    ''' Reads the group totals, places each recognised group's amount on a label, and then derives
    ''' gross result, net result and balance-sheet totals in that order, since each stage reads the
    ''' label values set by the stage before it.
    ''' </summary>
    Private Sub Fill()
        Try

            ' Each row gives the group name, its debit total (CDr) and its credit total (CCr);
            ' only groups whose Groupp is 'Account' are read.
            mytable = getSQLResult("select Name,CDr,CCr from tblGroupMaster where Groupp='Account' ", False)

            For i = 0 To mytable.Rows.Count - 1

                Var1 = mytable.Rows(i)(0).ToString
                Var2 = mytable.Rows(i)(1).ToString
                Var3 = mytable.Rows(i)(2).ToString

                ' Val turns the text into a number, treating empty or non-numeric text as 0. A
                ' group whose debit and credit are both zero is skipped and keeps the 0.00 and
                ' hidden state from VisibleOk. Names that match none of the branches below are
                ' ignored.
                If Val(Var2) <> "0" Or Val(Var3) <> "0" Then
                    If Var1 = "Opening Stock" Then
                        lblOpeningStockAmount.Text = Format(Val(Var2), "0.00")
                    ElseIf Var1 = "Purchase Accounts" Then
                        lblPurchaseAccountAmount.Text = Format(Val(Var2), "0.00")
                    ElseIf Var1 = "Sales Accounts" Then
                        lblSalesAccountAmount.Text = Format(Val(Var3), "0.00")
                    ElseIf Var1 = "Closing Stock" Then

                        ' A debit above 1 goes on the closing-stock row that feeds the trading
                        ' credit total. Anything else, including 1, 0 or a negative debit, goes on
                        ' the asset-side pair instead.
                        If Val(Var2) > 1 Then
                            lblClosingStock.Visible = True
                            lblClosingStockAmount.Visible = True
                            lblClosingStockAmount.Text = Format(Val(Var2), "0.00")

                        Else
                            ' Mid from position 2 drops the first character, so a value stored
                            ' with a leading sign such as "-2500" becomes "2500" before
                            ' formatting.
                            Var2 = Mid(Var2, 2, Var2.Length)
                            lblClosingStockAssest.Visible = True
                            lblClosingStockAssestAmount.Visible = True
                            lblClosingStockAssestAmount.Text = Format(Val(Var2), "0.00")

                        End If
                    ElseIf Var1 = "Direct Expenses" Then
                        txtDirectExpenseAmount.Text = Format(Val(Var2), "0.00")
                    ElseIf Var1 = "Indirect Expenses" Then
                        lblIndirectExapnseAmount.Text = Format(Val(Var2), "0.00")
                    ElseIf Var1 = "Indirect Income" Then
                        lblIndirectIncomeAmount.Text = Format(Val(Var3), "0.00")

                    ElseIf Var1 = "Capital A/c" Then

                        ' Capital, loan and creditor groups test the credit column. A credit above
                        ' 1 shows that credit on the first pair; otherwise the debit is shown on
                        ' the Liabilities pair. Example: CDr 700, CCr 0 gives 0 > 1 false, so
                        ' lblCapitalAccountLiabilitiesAmount shows 700.00.
                        If Val(Var3) > 1 Then
                            lblCapitalAccount.Visible = True
                            lblCapitalAccountAmount.Visible = True
                            lblCapitalAccountAmount.Text = Format(Val(Var3), "0.00")

                        Else
                            lblCapitalAccountLiabilities.Visible = True
                            lblCapitalAccountLiabilitiesAmount.Visible = True
                            lblCapitalAccountLiabilitiesAmount.Text = Format(Val(Var2), "0.00")
                        End If
                    ElseIf Var1 = "Loan A/c" Then
                        If Val(Var3) > 1 Then
                            lblLoanAccount.Visible = True
                            lblLoanAccountAmount.Visible = True
                            lblLoanAccountAmount.Text = Format(Val(Var3), "0.00")
                        Else
                            lblLoanAccountLiabilities.Visible = True
                            lblLoanAccountLiabilitiesAmount.Visible = True
                            lblLoanAccountLiabilitiesAmount.Text = Format(Val(Var2), "0.00")
                        End If

                    ElseIf Var1 = "Sundry Creditors" Then
                        If Val(Var3) > 1 Then
                            lblSundryCreditors.Visible = True
                            lblSundryCreditorsAmount.Visible = True
                            lblSundryCreditorsAmount.Text = Format(Val(Var3), "0.00")
                        Else
                            lblSundryCreditorsLablities.Visible = True
                            lblSundryCreditorLablitiesAmount.Visible = True
                            lblSundryCreditorLablitiesAmount.Text = Format(Val(Var2), "0.00")
                        End If

                    ElseIf Var1 = "Sundry Debtors" Then
                        ' Debtors, cash, fixed assets, bank and duties test the debit column. A
                        ' debit above 1 shows that debit on the first pair; otherwise the credit
                        ' is shown on the Assest pair. Example: CDr 0, CCr 300 shows 300.00 there,
                        ' while CDr 1, CCr 0 passes the non-zero filter but still reveals that
                        ' pair with 0.00.
                        If Val(Var2) > 1 Then
                            lblSundryDebtors.Visible = True
                            lblSundryDebtorsAmount.Visible = True
                            lblSundryDebtorsAmount.Text = Format(Val(Var2), "0.00")
                        Else
                            lblSundryDebtorsAssest.Visible = True
                            lblSundryDebtorsAssestAmount.Visible = True
                            lblSundryDebtorsAssestAmount.Text = Format(Val(Var3), "0.00")
                        End If

                    ElseIf Var1 = "Cash In Hand" Then

                        If Val(Var2) > 1 Then
                            lblCashInHand.Visible = True
                            lblCashInHandAmount.Visible = True
                            lblCashInHandAmount.Text = Format(Val(Var2), "0.00")
                        Else
                            lblCashInHandAssest.Visible = True
                            lblCashInHandAssestAmount.Visible = True
                            lblCashInHandAssestAmount.Text = Format(Val(Var3), "0.00")
                        End If


                    ElseIf Var1 = "Fixed Assets" Then
                        If Val(Var2) > 1 Then
                            lblFixedAssest.Visible = True
                            lblFixedAssestAmount.Visible = True
                            lblFixedAssestAmount.Text = Format(Val(Var2), "0.00")
                        Else
                            lblFixedAssestAssest.Visible = True
                            lblFixedAssestAssestAmount.Visible = True
                            lblFixedAssestAssestAmount.Text = Format(Val(Var3), "0.00")
                        End If


                    ElseIf Var1 = "Bank A/c" Then

                        If Val(Var2) > 1 Then
                            lblBankAccount.Visible = True
                            lblBankAccountAmount.Visible = True
                            lblBankAccountAmount.Text = Format(Val(Var2), "0.00")
                        Else
                            lblBankAccountAssest.Visible = True
                            lblBankAccountAssestAmount.Visible = True
                            lblBankAccountAssestAmount.Text = Format(Val(Var3), "0.00")
                        End If


                    ElseIf Var1 = "Duties and Taxes" Then

                        If Val(Var2) > 1 Then
                            lblDutiesAndTaxes.Visible = True
                            lblDutiesAndTaxesAmount.Visible = True
                            lblDutiesAndTaxesAmount.Text = Format(Val(Var2), "0.00")
                        Else
                            lblDutiesAndTaxesAssest.Visible = True
                            lblDutiesAndTaxesAssestAmount.Visible = True
                            lblDutiesAndTaxesAssestAmount.Text = Format(Val(Var3), "0.00")
                        End If
                    End If
                End If


            Next

            ' Trading stage: the left total is opening stock plus purchases plus direct expenses,
            ' and the right total is sales plus closing stock. Only the first closing-stock label
            ' counts here, not its asset-side twin.
            lblTotal1.Text = Format(Val(lblOpeningStockAmount.Text) + Val(lblPurchaseAccountAmount.Text) + Val(txtDirectExpenseAmount.Text), "0.00")
            lblTotal2.Text = Format(Val(lblSalesAccountAmount.Text) + Val(lblClosingStockAmount.Text), "0.00")

            ' One of gross loss or gross profit is written per run and the other is set to 0.00.
            ' A tie falls into the profit branch with 0.00.
            If Val(lblTotal1.Text) > Val(lblTotal2.Text) Then
                ' Example: left 1000.00 and right 800.00 give a gross loss of 200.00, and
                ' lblTotal2 is raised to 1000.00 so both columns show the same grand total.
                lblGrossLossAmount.Text = Format(Val(lblTotal1.Text) - Val(lblTotal2.Text), "0.00")
                lblGrossProfitAmount.Text = "0.00"
                lblTotal2.Text = lblTotal1.Text
            Else
                lblGrossProfitAmount.Text = Format(Val(lblTotal2.Text) - Val(lblTotal1.Text), "0.00")
                lblGrossLossAmount.Text = "0.00"
                lblTotal1.Text = lblTotal2.Text

            End If

            ' Profit-and-loss stage: these lines overwrite the trading totals with gross loss plus
            ' indirect expenses against gross profit plus indirect income. Example: gross profit
            ' 200, indirect expenses 50 and indirect income 0 give 50 against 200, a net profit of
            ' 150.00, and both totals then show 200.00.
            lblTotal1.Text = Format(Val(lblGrossLossAmount.Text) + Val(lblIndirectExapnseAmount.Text), "0.00")
            lblTotal2.Text = Format(Val(lblGrossProfitAmount.Text) + Val(lblIndirectIncomeAmount.Text), "0.00")
            If Val(lblTotal1.Text) > Val(lblTotal2.Text) Then
                lblNetLossAmount.Text = Format(Val(lblTotal1.Text) - Val(lblTotal2.Text), "0.00")
                ' Unlike the gross rows, the net rows are shown or hidden so only the result that
                ' applies is visible; a tie falls into the profit branch and shows a visible 0.00
                ' profit.
                lblNetLoss.Visible = True
                lblNetLossAmount.Visible = True
                lblNetProfitAmount.Text = "0.00"
                lblNetProfit.Visible = False
                lblNetProfitAmount.Visible = False
                lblTotal2.Text = lblTotal1.Text
            Else
                lblNetProfitAmount.Text = Format(Val(lblTotal2.Text) - Val(lblTotal1.Text), "0.00")
                lblNetProfit.Visible = True
                lblNetProfitAmount.Visible = True
                lblNetLossAmount.Text = "0.00"
                lblNetLoss.Visible = False
                lblNetLossAmount.Visible = False
                lblTotal1.Text = lblTotal2.Text
            End If

            ' Balance-sheet stage: overwrites the totals a third time. The left total adds net
            ' profit, the credit-side capital, loan and creditor amounts and every Assest-pair
            ' label. The right total adds net loss, the first-pair debit labels and every
            ' Liabilities-pair label. Hidden labels hold 0.00 and add nothing. No step equalises
            ' the two totals here, so they show exactly as summed.
            lblTotal1.Text = Format(Val(lblNetProfitAmount.Text) + Val(lblCapitalAccountAmount.Text) + Val(lblLoanAccountAmount.Text) + Val(lblSundryCreditorsAmount.Text) + Val(lblSundryDebtorsAssestAmount.Text) + Val(lblCashInHandAssestAmount.Text) + Val(lblClosingStockAssestAmount.Text) + Val(lblBankAccountAssestAmount.Text) + Val(lblFixedAssestAssestAmount.Text) + Val(lblDutiesAndTaxesAssestAmount.Text), "0.00")
            lblTotal2.Text = Format(Val(lblNetLossAmount.Text) + Val(lblClosingStockAmount.Text) + Val(lblSundryDebtorsAmount.Text) + Val(lblCashInHandAmount.Text) + Val(lblFixedAssestAmount.Text) + Val(lblBankAccountAmount.Text) + Val(lblDutiesAndTaxesAmount.Text) + Val(lblSundryCreditorLablitiesAmount.Text) + Val(lblLoanAccountLiabilitiesAmount.Text) + Val(lblCapitalAccountLiabilitiesAmount.Text), "0.00")


            ' The panel is made visible only after all three stages finish without an exception.
            PanelShow.Visible = True
        Catch ex As Exception
            ' Any failure, including a database error, shows its message; labels set before the
            ' failure keep their values.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as the text "True". When it matches, the form closes only if
        ' MsgExitWindow leaves Answer set to Yes; otherwise it closes at once.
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

    Private Sub cmdPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Before printing, the firm name, address and a "start to end" financial-year text are
        ' written to tblCompany, with single quotes doubled to keep the SQL literal intact. The
        ' statement has no Where clause, so it sets these columns on every tblCompany row.
        getSQLResultReports("Update tblCompany set FirmName='" & Replace(FirmName, "'", "''") & "',FAddress1='" & Replace(FAddress1, "'", "''") & "',FH5='" & MDIForm2.dtpFYear1.Text & " to " & MDIForm2.dtpFYear2.Text & "'", False)
        Call Print()
    End Sub
    ''' <summary>
    ''' Rebuilds tblReports from the on-screen labels and prints it. Each row has a left caption and
    ''' amount (T1, C1) and a right caption and amount (T2, C2). Left holds exactly the labels
    ''' summed into lblTotal1 by Fill, and right holds those summed into lblTotal2.
    ''' </summary>
    Private Sub Print()

        Try

            ' The table is emptied first so a print contains only the rows written in this call.
            getSQLResultReports("Delete from tblReports", False)

            ' Each block pairs one left item with one right item. Both non-zero gives a full row,
            ' one non-zero gives a row with just that side, and both zero writes no row. Example:
            ' capital 5000.00 with closing stock 0.00 inserts T1 and C1 only, with the amount
            ' stored as the text '5000.00'.
            If Val(lblCapitalAccountAmount.Text) <> "0" And Val(lblClosingStockAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblCapitalAccount.Text & "','" & lblCapitalAccountAmount.Text & "','" & lblClosingStock.Text & "','" & lblClosingStockAmount.Text & "')", False)
            ElseIf Val(lblCapitalAccountAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblCapitalAccount.Text & "','" & lblCapitalAccountAmount.Text & "')", False)
            ElseIf Val(lblClosingStockAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblClosingStock.Text & "','" & lblClosingStockAmount.Text & "')", False)

            End If

            ' Loan credit pairs with debtors debit; since each pair writes at most one row, a pair
            ' with nothing to show moves the later rows up rather than leaving a gap.
            If Val(lblLoanAccountAmount.Text) <> "0" And Val(lblSundryDebtorsAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblLoanAccount.Text & "','" & lblLoanAccountAmount.Text & "','" & lblSundryDebtors.Text & "','" & lblSundryDebtorsAmount.Text & "')", False)
            ElseIf Val(lblLoanAccountAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblLoanAccount.Text & "','" & lblLoanAccountAmount.Text & "')", False)
            ElseIf Val(lblSundryDebtorsAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblSundryDebtors.Text & "','" & lblSundryDebtorsAmount.Text & "')", False)
            End If


            ' Creditors credit pairs with cash-in-hand debit, following the same one-row-or-none
            ' rule.
            If Val(lblSundryCreditorsAmount.Text) <> "0" And Val(lblCashInHandAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblSundryCreditors.Text & "','" & lblSundryCreditorsAmount.Text & "','" & lblCashInHand.Text & "','" & lblCashInHandAmount.Text & "')", False)
            ElseIf Val(lblSundryCreditorsAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblSundryCreditors.Text & "','" & lblSundryCreditorsAmount.Text & "')", False)
            ElseIf Val(lblCashInHandAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblCashInHand.Text & "','" & lblCashInHandAmount.Text & "')", False)
            End If

            ' From here the left column carries the Assest-pair labels and the right column the
            ' remaining debit labels, then the Liabilities-pair labels, matching the two
            ' balance-sheet sums in Fill.
            If Val(lblSundryDebtorsAssestAmount.Text) <> "0" And Val(lblFixedAssestAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblSundryDebtorsAssest.Text & "','" & lblSundryDebtorsAssestAmount.Text & "','" & lblFixedAssest.Text & "','" & lblFixedAssestAmount.Text & "')", False)
            ElseIf Val(lblSundryDebtorsAssestAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblSundryDebtorsAssest.Text & "','" & lblSundryDebtorsAssestAmount.Text & "')", False)
            ElseIf Val(lblFixedAssestAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblFixedAssest.Text & "','" & lblFixedAssestAmount.Text & "')", False)
            End If


            ' Cash-in-hand asset-side amount pairs with the bank debit amount.
            If Val(lblCashInHandAssestAmount.Text) <> "0" And Val(lblBankAccountAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblCashInHandAssest.Text & "','" & lblCashInHandAssestAmount.Text & "','" & lblBankAccount.Text & "','" & lblBankAccountAmount.Text & "')", False)
            ElseIf Val(lblCashInHandAssestAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblCashInHandAssest.Text & "','" & lblCashInHandAssestAmount.Text & "')", False)
            ElseIf Val(lblBankAccountAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblBankAccount.Text & "','" & lblBankAccountAmount.Text & "')", False)
            End If

            ' Closing-stock asset-side amount pairs with the duties and taxes debit amount.
            If Val(lblClosingStockAssestAmount.Text) <> "0" And Val(lblDutiesAndTaxesAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblClosingStockAssest.Text & "','" & lblClosingStockAssestAmount.Text & "','" & lblDutiesAndTaxes.Text & "','" & lblDutiesAndTaxesAmount.Text & "')", False)
            ElseIf Val(lblClosingStockAssestAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblClosingStockAssest.Text & "','" & lblClosingStockAssestAmount.Text & "')", False)
            ElseIf Val(lblDutiesAndTaxesAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblDutiesAndTaxes.Text & "','" & lblDutiesAndTaxesAmount.Text & "')", False)
            End If


            ' Bank asset-side amount pairs with the creditors Liabilities-pair amount.
            If Val(lblBankAccountAssestAmount.Text) <> "0" And Val(lblSundryCreditorLablitiesAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblBankAccountAssest.Text & "','" & lblBankAccountAssestAmount.Text & "','" & lblSundryCreditorsLablities.Text & "','" & lblSundryCreditorLablitiesAmount.Text & "')", False)
            ElseIf Val(lblBankAccountAssestAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblBankAccountAssest.Text & "','" & lblBankAccountAssestAmount.Text & "')", False)
            ElseIf Val(lblSundryCreditorLablitiesAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblSundryCreditorsLablities.Text & "','" & lblSundryCreditorLablitiesAmount.Text & "')", False)
            End If


            ' Fixed-asset asset-side amount pairs with the loan Liabilities-pair amount.
            If Val(lblFixedAssestAssestAmount.Text) <> "0" And Val(lblLoanAccountLiabilitiesAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblFixedAssestAssest.Text & "','" & lblFixedAssestAssestAmount.Text & "','" & lblLoanAccountLiabilities.Text & "','" & lblLoanAccountLiabilitiesAmount.Text & "')", False)
            ElseIf Val(lblFixedAssestAssestAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblFixedAssestAssest.Text & "','" & lblFixedAssestAssestAmount.Text & "')", False)
            ElseIf Val(lblLoanAccountLiabilitiesAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblLoanAccountLiabilities.Text & "','" & lblLoanAccountLiabilitiesAmount.Text & "')", False)
            End If

            ' Duties asset-side amount pairs with the capital Liabilities-pair amount, closing the
            ' list of nine paired blocks.
            If Val(lblDutiesAndTaxesAssestAmount.Text) <> "0" And Val(lblCapitalAccountLiabilitiesAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblDutiesAndTaxesAssest.Text & "','" & lblDutiesAndTaxesAssestAmount.Text & "','" & lblCapitalAccountLiabilities.Text & "','" & lblCapitalAccountLiabilitiesAmount.Text & "')", False)
            ElseIf Val(lblDutiesAndTaxesAssestAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblDutiesAndTaxesAssest.Text & "','" & lblDutiesAndTaxesAssestAmount.Text & "')", False)
            ElseIf Val(lblCapitalAccountLiabilitiesAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblCapitalAccountLiabilities.Text & "','" & lblCapitalAccountLiabilitiesAmount.Text & "')", False)
            End If


            ' Three rows with an empty left caption and no amounts are written as spacing before
            ' the net-result row.
            getSQLResultReports("Insert into tblReports(T1) values('')", False)
            getSQLResultReports("Insert into tblReports(T1) values('')", False)
            getSQLResultReports("Insert into tblReports(T1) values('')", False)

            ' Fill leaves one of net profit and net loss at 0.00, so normally only one branch
            ' below runs. Profit goes in the left column and loss in the right, the same sides on
            ' which Fill added them.
            If Val(lblNetProfitAmount.Text) <> "0" And Val(lblNetLossAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1,T2,C2) values('" & lblNetProfit.Text & "','" & lblNetProfitAmount.Text & "','" & lblNetLoss.Text & "','" & lblNetLossAmount.Text & "')", False)
            ElseIf Val(lblNetProfitAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T1,C1) values('" & lblNetProfit.Text & "','" & lblNetProfitAmount.Text & "')", False)
            ElseIf Val(lblNetLossAmount.Text) <> "0" Then
                getSQLResultReports("Insert into tblReports(T2,C2) values('" & lblNetLoss.Text & "','" & lblNetLossAmount.Text & "')", False)
            End If


            ' The report object and viewer form are created here and receive their data from the
            ' dataset filled below.
            Dim objrpt As New CryBalanceSheet001()
            Dim frm As New frmReport()

            ' Listing both tables without a join condition pairs every tblReports row with every
            ' tblCompany row, so each report row carries the company columns.
            strQuery1 = "SELECT * FROM tblCompany, tblReports "
            strQuery2 = "SELECT * FROM tblCompany"

            Dim dstotal As New DataSet
            ' The combined query fills the QryReports table and the company-only query fills
            ' QryCompany, both through the conSoftReports connection.
            Report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoftReports)
            Report1.Fill(dstotal, "QryReports")
            Report1.Dispose()

            Report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoftReports)
            Report2.Fill(dstotal, "QryCompany")
            Report2.Dispose()
            dstotal.Dispose()

            ' The whole dataset is bound through the report's first table before the viewer is
            ' given the report.
            objrpt.Database.Tables(0).SetDataSource(dstotal)
            frm.CRV1.ReportSource = objrpt
            frm.CRV1.RefreshReport()
            ' The viewer is shown before PrintReport is called, so the user sees the report while
            ' printing starts.
            frm.Show()
            frm.CRV1.PrintReport()

        Catch ex As Exception
            ' An error in any insert stops the remaining inserts and the report, leaving
            ' tblReports holding only the rows written before it.
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
