' Builds an outstanding-dues report for debtor (sales) or creditor (purchase) accounts and shows
' it in a grid or prints it. cmdGo_Click empties tblReports and calls fillOutstanding, which
' selects accounts by group and filter. Each account then goes either to per-invoice manual
' matching or to automatic first-in-first-out allocation of its total receipts against its
' invoices, and each path inserts rows into tblReports. Fillgrid and Total read those rows back,
' and Print loads them with tblCompany into one of five report classes. The helpers take the
' current account from form-level fields that fillOutstanding sets first, so they only work inside
' its loop.
Imports System.Data.OleDb
Public Class frmOutstanding
    ''' <summary>
    ''' Form-level state shared between fillOutstanding and the three per-account helpers; amounts
    ''' such as Dr, Cr, RunBal and Bal are kept as strings and go through Val whenever they are
    ''' compared or combined.
    ''' </summary>
    Dim Var As String, AcGroup As String, AcGroupId As String, ContactNo As String, AccountNo As String, AccountName As String, InvNo As String, Dated As String, DueDate As String, PaybleAmount As String, AreaSl As String, Days As String, Dr As String, Cr As String, RunBal As String, Bal As String, NetPaybleAmount As String, Amt As String, AdjAmt As String, DuesAdjust As String, Address1 As String, CurrBalance As Decimal
    ''' <summary>
    ''' The accounts loop uses m while the helpers use i, so the inner invoice loops do not disturb
    ''' the outer position.
    ''' </summary>
    Dim m As Integer, n As Integer, i As Integer, j As Integer, rowcounter As Integer
    Dim PaidAmount As Decimal, TotalPaid As Decimal
    Dim reportdaStudent As OleDbDataAdapter
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' Doubles each single quote so that user or database text can sit inside a quoted SQL literal,
    ''' for example O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    Private Sub frmOutstanding_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The Company Wise filter is offered only when FirmName matches this one value; otherwise
        ' the list keeps whatever items the designer gave it.
        If FirmName = "NORTHWIND MEDICALS" Then
            cboCategory.Items.Add("Company Wise")
        End If
        cboCategory.Text = "All"
        dtpToday.Value = Today
        cboCategory.Focus()
    End Sub
    Private Sub fillOutstanding()
        Try
            ' FH5 is cleared first so a station or sales-man caption from an earlier run is not
            ' carried into this one. Print cross-joins tblCompany with tblReports, so this text
            ' reaches every printed row.
            getSQLResultReports("Update tblCompany set FH5=''", False)

            ' The radio buttons choose the account group, and that choice also decides later which
            ' helper runs for accounts that are not set to Manual.
            If rdoSales.Checked = True Then
                Where = " Groupp='" & "Sundry Debtors" & "' "
            Else
                Where = " Groupp='" & "Sundry Creditors" & "' "
            End If
            ' Company Wise adds nothing to this account filter; the company restriction is applied
            ' only in FillDuesAdjust, so it affects only Manual accounts.
            If cboCategory.Text = "Account Wise" Then
                Where = Where & " and AccountName='" & SqlText(cboName.Text) & "' "
            ElseIf cboCategory.Text = "Station Wise" Then
                Where = Where & " and Station='" & SqlText(cboName.Text) & "' "

                getSQLResultReports("Update tblCompany set FH5='Station : " & SqlText(cboName.Text) & "'", False)

            ElseIf cboCategory.Text = "Sales Man Wise" Then
                Where = Where & " and SalesMan='" & SqlText(cboName.Text) & "' "

                getSQLResultReports("Update tblCompany set FH5='Sales Man : " & SqlText(cboName.Text) & "'", False)

            End If

            ' Uses mytable2 because every helper overwrites mytable and mytable1 while this loop
            ' is still reading these rows.
            mytable2 = getSQLResult("Select AccountNo,AccountName,ContactNo1,AreaSl,Groupp,DuesAdjust,Address1 from tblAccountMaster where " & Where & "", False)
PB1:        For m = 0 To mytable2.Rows.Count - 1
                AccountNo = mytable2.Rows(m).Item(0).ToString
                AccountName = mytable2.Rows(m).Item(1).ToString
                ContactNo = mytable2.Rows(m).Item(2).ToString
                AreaSl = mytable2.Rows(m).Item(3).ToString
                AcGroup = mytable2.Rows(m).Item(4).ToString
                DuesAdjust = mytable2.Rows(m).Item(5).ToString
                Address1 = mytable2.Rows(m).Item(6).ToString

                ' Manual accounts are matched invoice by invoice against explicit adjustments; all
                ' other accounts have their total receipts spread over invoices in date order,
                ' using the debtor or the creditor rules.
                If DuesAdjust = "Manual" Then
                    FillDuesAdjust()
                ElseIf AcGroup = "Sundry Debtors" Then
                    fillOutStandingAutoAdjSales()
                Else
                    fillOutStandingAutoAdjPur()
                End If

                ' An empty or non-numeric area becomes 0, and Val plus invariant formatting gives
                ' a plain number that can go unquoted into N2. For example, "12abc" becomes 12.
                If AreaSl = "" Then AreaSl = "0"
                AreaSl = Val(AreaSl).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If ContactNo <> "" Then
                    ContactNo = "Mobile No. " & ContactNo
                End If
                ' This must run after the helper, because it stamps area and contact onto the rows
                ' the helper just inserted for this account. If the helper inserted nothing,
                ' nothing is updated.
                getSQLResultReports("Update tblReports set N2=" & AreaSl & ", T2='" & SqlText(ContactNo) & "' where T4='" & SqlText(AccountNo) & "'", False)

SO1:
            Next m


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Nets every debit and credit for a debtor account. If credits fall short of debits, the
    ''' credit total is used up against invoices oldest first, and only invoices it does not fully
    ''' cover are written. If credits exceed debits, a single Advance row is written instead.
    ''' </summary>
    Private Sub fillOutStandingAutoAdjSales()
        Try
            ' The opening balance starts both totals: ODr goes to the debit side and OCr to the
            ' credit side.
            mytable = getSQLResult("select Sum(ODr),Sum(OCr) from tblAccountMaster  where AccountNo='" & SqlText(AccountNo) & "' ", False)
            Dr = mytable.Rows(0).Item(0).ToString
            Cr = mytable.Rows(0).Item(1).ToString

            mytable = getSQLResult("select Sum(Debit) from tblDuesMaster where AccountNo ='" & SqlText(AccountNo) & "' ", False)
            Dr = Val(Dr) + Val(mytable.Rows(0).Item(0).ToString)
            Dr = Val(Dr)

            ' Receipts (Credit) and discounts count as credit, and cash-book debits to the account
            ' count as debit.
            mytable = getSQLResult("select Sum(Credit),Sum(Debit),Sum(Disc) from tblCashBook where AcNo ='" & SqlText(AccountNo) & "' ", False)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(0).ToString)
            Dr = Val(Dr) + Val(mytable.Rows(0).Item(1).ToString)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(2).ToString)

            ' Bounced cheques were counted by the previous query, so their amounts are taken back
            ' out of both sides.
            mytable = getSQLResult("select Sum(Credit),Sum(Debit) from tblCashBook where AcNo ='" & SqlText(AccountNo) & "' and ChequeReturn=True ", False)
            Cr = Val(Cr) - Val(mytable.Rows(0).Item(0).ToString)
            Dr = Val(Dr) - Val(mytable.Rows(0).Item(1).ToString)

            ' Entries where this account appears as AdjustBankNo are counted the other way round:
            ' their Debit adds to Cr and their Credit adds to Dr.
            mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where AdjustBankNo ='" & SqlText(AccountNo) & "' ", False)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(0).ToString)
            Dr = Val(Dr) + Val(mytable.Rows(0).Item(1).ToString)

            ' Only credit notes marked for adjustment inside the account reduce what is owed.
            mytable = getSQLResult("select Sum(PayableAmount) from tblCreditNoteMaster where AccountNo ='" & SqlText(AccountNo) & "' and Adjust='Y' and AdjustType='Adjust in A/c'  ", False)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(0).ToString)

            ' When the totals are equal the account is settled and no row is written.
            If Val(Cr) = Val(Dr) Then
            ElseIf Val(Cr) < Val(Dr) Then
                ' RunBal is the credit still left to allocate, and Bal is the part of it that
                ' reaches the current invoice.
                RunBal = Val(Cr)
                Bal = Val(Cr)
                ' Rows are ordered by Holds, then date, then invoice number, which decides which
                ' invoices absorb the credit first.
                strQuery = "Select InvNo,Dated,DueDate,Debit,A1,A3 from tblDuesMaster where AccountNo='" & SqlText(AccountNo) & "' order by Holds,Dated ,InvNo "
                mytable = getSQLResult(strQuery, False)
PB3:            For i = 0 To mytable.Rows.Count - 1
                    InvNo = mytable.Rows(i).Item(0).ToString
                    ' dtpDate serves as a date holder: setting Text lets Value be read back for
                    ' the day count below.
                    dtpDate.Text = Format(CDate(mytable.Rows(i).Item(1).ToString), "dd-MMM-yyyy")
                    DueDate = mytable.Rows(i).Item(2).ToString
                    If DueDate <> "" Then DueDate = Format(CDate(DueDate), "dd-MMM-yyyy")
                    NetPaybleAmount = Format(CDec(mytable.Rows(i).Item(3).ToString), "0.00")
                    Var = mytable.Rows(i).Item(4).ToString & "-" & mytable.Rows(i).Item(5).ToString

                    ' Worked example: credit 1500 against invoices 1000, 800 and 700. After the
                    ' first invoice RunBal is 500, which still covers it, so Bal becomes 500 and
                    ' no row is written. The second drives RunBal to -300, so it is written as 800
                    ' payable, 500 paid, 300 balance, and Bal resets to 0. The third is written as
                    ' 700 payable, 0 paid, 700 balance.
                    RunBal = Val(RunBal) - Val(NetPaybleAmount)
                    If Val(RunBal) < 0 Then
                        If Bal = "" Then Bal = "0.00"
                        CurrBalance = Val(NetPaybleAmount) - Val(Bal)
                        ' Age in days runs from the invoice date to the date picked as today, not
                        ' the system clock.
                        Days = DateDiff(DateInterval.Day, dtpDate.Value, dtpToday.Value)
                        ' With no stored due date, the invoice date plus 30 days is shown.
                        If DueDate = "" Then
                            DueDate = Format(DateAdd(DateInterval.Day, 30, dtpDate.Value), "dd-MMM-yyyy")
                        End If

                        getSQLResultReports("Insert into tblReports(T4,T5,T1,T3, D1,D2, C1,C2,C3,N1) values('" & SqlText(AccountNo) & "','" & SqlText(AccountName) & ", " & SqlText(Address1) & "','" & SqlText(InvNo) & "','" & SqlText(Var) & "','" & dtpDate.Text & "','" & DueDate & "','" & NetPaybleAmount & "','" & Bal & "','" & CurrBalance & "'," & Days & ")", False)
                        ' Once an invoice has taken the last of the credit, every later uncovered
                        ' invoice shows nothing paid.
                        Bal = "0"
                    Else
                        Bal = Val(RunBal)
                    End If

SO3:            Next i

            ElseIf Val(Cr) > Val(Dr) Then
                ' The surplus credit goes into the Paid column (C2) while payable and balance stay
                ' at zero, so it raises the Paid total in Total.
                Cr = Val(Cr) - Val(Dr)
                getSQLResultReports("Insert into tblReports(T4,T5,T1,C1,C2,C3) values('" & SqlText(AccountNo) & "','" & SqlText(AccountName) & ", " & SqlText(Address1) & "','" & "Advance" & "','" & "0.00" & "','" & Cr & "','" & "0.00" & "')", False)
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Shows the rows built for this run in report order (area serial, then name, date and
    ''' invoice). Column totals are computed only when rows exist.
    ''' </summary>
    Private Sub Fillgrid()
        Try


            strQuery1 = "Select T5 as [AccountName],T3 as [Description],T1 as [InvNo], D1 as [Dated], D2 as [DueDate],N1 as [Days],C1 as [Payble],C2 as [Paid],C3 as[Balance] from tblReports order by N2,T5,D1,T1 "
            mytable = getSQLResultReports(strQuery1, False)
            If mytable.Rows.Count > 0 Then
                GridLegder.DataSource = mytable
                ' Nine widths for the nine selected columns, in the same order.
                Dim ColArray() As Integer = {200, 150, 60, 75, 75, 50, 75, 75, 75}

                SetGridColWidth(mytable, GridLegder, ColArray, "Arjun")
                GridLegder.ReadOnly = True
                GridLegder.Visible = True
                GridLegder.BringToFront()
                Total()
            Else
                MsgBox("No records found")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' The report table is emptied before validation, so a run stopped for a missing name
        ' leaves it empty.
        getSQLResultReports("delete from tblReports ", False)
        getSQLResultReports("Update tblCompany set FH5=''", False)

        If cboCategory.Text = "Account Wise" Then
            If cboName.Text = "" Then
                MsgBox("Please select Account Name.")
                Exit Sub
            End If
        ElseIf cboCategory.Text = "Station Wise" Then
            If cboName.Text = "" Then
                MsgBox("Please select Station Name.")
                Exit Sub
            End If
        ElseIf cboCategory.Text = "Company Wise" Then
            If cboName.Text = "" Then
                MsgBox("Please select Company Name.")
                Exit Sub
            End If
        ElseIf cboCategory.Text = "Sales Man Wise" Then
            If cboName.Text = "" Then
                MsgBox("Please select Sales Man Name.")
                Exit Sub
            End If
        End If
        fillOutstanding()
        Fillgrid()
        ' Writes the current firm name into tblCompany so the print query, which joins that table,
        ' can show it.
        getSQLResultReports("Update tblCompany set FirmName='" & SqlText(FirmName) & "'", False)
    End Sub
    ''' <summary>
    ''' Creditor version of the automatic allocation: the same first-in-first-out walk and Advance
    ''' row, but with the sides swapped so that Dr holds what is owed to the supplier and Cr holds
    ''' what has been paid.
    ''' </summary>
    Private Sub fillOutStandingAutoAdjPur()
        Try
            mytable = getSQLResult("select Sum(ODr),Sum(OCr) from tblAccountMaster  where AccountNo='" & SqlText(AccountNo) & "' ", False)
            ' The opening balance is reversed compared with debtors: ODr goes to Cr and OCr goes
            ' to Dr.
            Cr = mytable.Rows(0).Item(0).ToString   'Debtor Group A/c in Cr
            Dr = mytable.Rows(0).Item(1).ToString

            ' Purchase invoices are read from the Credit column of tblDuesMaster and form the
            ' amount owed.
            mytable = getSQLResult("select Sum(Credit) from tblDuesMaster where AccountNo ='" & SqlText(AccountNo) & "' ", False)
            Dr = Val(Dr) + Val(mytable.Rows(0).Item(0).ToString)


            ' Payments (Debit) and discounts count as paid, and cash-book credits add to what is
            ' owed.
            mytable = getSQLResult("select Sum(Debit),Sum(Credit),Sum(Disc) from tblCashBook where AcNo ='" & SqlText(AccountNo) & "' ", False)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(0).ToString)
            Dr = Val(Dr) + Val(mytable.Rows(0).Item(1).ToString)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(2).ToString)

            mytable = getSQLResult("select Sum(Credit),Sum(Debit) from tblCashBook where AcNo ='" & SqlText(AccountNo) & "' and ChequeReturn=True ", False)
            Dr = Val(Dr) - Val(mytable.Rows(0).Item(0).ToString)
            Cr = Val(Cr) - Val(mytable.Rows(0).Item(1).ToString)

            ' Debit notes marked for adjustment inside the account count as paid.
            mytable = getSQLResult("select Sum(PayableAmount) from tblDebitNoteMaster where AccountNo ='" & SqlText(AccountNo) & "' and Adjust='Y' and AdjustType='Adjust in A/c' ", False)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(0).ToString)

            ' AdjustBankNo entries are again counted opposite to this account's own cash-book
            ' entries.
            mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where AdjustBankNo ='" & SqlText(AccountNo) & "' ", False)
            Dr = Val(Dr) + Val(mytable.Rows(0).Item(0).ToString)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(1).ToString)

            If Val(Cr) = Val(Dr) Then
            ElseIf Val(Cr) < Val(Dr) Then
                RunBal = Val(Cr)
                Bal = Val(Cr)
                ' Unlike the debtor version, no A1/A3 description is read, so T3 is written as an
                ' empty string.
                mytable = getSQLResult("Select InvNo,Dated,DueDate,Credit from tblDuesMaster where AccountNo='" & SqlText(AccountNo) & "' order by Holds,Dated ,InvNo ", False)
PB2:            For i = 0 To mytable.Rows.Count - 1
                    InvNo = mytable.Rows(i).Item(0).ToString
                    dtpDate.Text = Format(CDate(mytable.Rows(i).Item(1).ToString), "dd-MMM-yyyy")
                    DueDate = mytable.Rows(i).Item(2).ToString
                    If DueDate <> "" Then DueDate = Format(CDate(DueDate), "dd-MMM-yyyy")
                    NetPaybleAmount = Format(CDec(mytable.Rows(i).Item(3).ToString), "0.00")

                    RunBal = Val(RunBal) - Val(NetPaybleAmount)
                    If Val(RunBal) < 0 Then
                        If Bal = "" Then Bal = "0.00"
                        CurrBalance = Val(NetPaybleAmount) - Val(Bal)
                        Days = DateDiff(DateInterval.Day, dtpDate.Value, dtpToday.Value)
                        If DueDate = "" Then
                            DueDate = Format(DateAdd(DateInterval.Day, 30, dtpDate.Value), "dd-MMM-yyyy")
                        End If

                        getSQLResultReports("Insert into tblReports(T4,T5,T1, D1,D2, C1,C2,C3,N1,T3) values('" & SqlText(AccountNo) & "','" & SqlText(AccountName) & ", " & SqlText(Address1) & "','" & SqlText(InvNo) & "','" & dtpDate.Text & "','" & DueDate & "','" & NetPaybleAmount & "','" & Bal & "','" & CurrBalance & "'," & Days & ",'')", False)
                        Bal = "0"
                    Else
                        Bal = Val(RunBal)
                    End If

SO2:            Next i

            ElseIf Val(Cr) > Val(Dr) Then
                Cr = Val(Cr) - Val(Dr)
                getSQLResultReports("Insert into tblReports(T4,T5,T1,C1,C2,C3) values('" & SqlText(AccountNo) & "','" & SqlText(AccountName) & ", " & SqlText(Address1) & "','" & "Advance" & "','" & "0.00" & "','" & Cr & "','" & "0.00" & "')", False)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Handles Manual accounts invoice by invoice. For each dues row it totals the cash-book
    ''' entries tagged with that invoice number, plus tblCashBookAdjust amounts. An invoice whose
    ''' adjustments exactly equal its amount is marked FullPaid in tblDuesMaster; any other invoice
    ''' is written to tblReports with its remaining balance.
    ''' </summary>
    Private Sub FillDuesAdjust()
        Dim strAmount As String, strDueAmount As String, strInvNo As String, strAdjustAmount As String, strAdjustAmount1 As String
        If cboCategory.Text = "Company Wise" Then
            ' Under Company Wise, only dues rows for the chosen company are read.
            mytable = getSQLResult("Select InvNo,Debit,Credit,FYear,Dated,DueDate,A1,A3 from tblDuesMaster where AccountNo ='" & SqlText(AccountNo) & "' and Company='" & SqlText(cboName.Text) & "' ", False)
        Else
            mytable = getSQLResult("Select InvNo,Debit,Credit,FYear,Dated,DueDate,A1,A3 from tblDuesMaster where AccountNo ='" & SqlText(AccountNo) & "' ", False)
        End If

' Debtor invoices use the Debit column and creditor invoices use the Credit column, but both are
' read here and only the one matching AcGroup is used.
PB1:    For i = 0 To mytable.Rows.Count - 1
            strInvNo = mytable.Rows(i).Item(0).ToString
            strAmount = mytable.Rows(i).Item(1).ToString
            strDueAmount = mytable.Rows(i).Item(2).ToString
            FYearUpdate = mytable.Rows(i).Item(3).ToString
            ' The date is assigned unformatted and is parsed by the picker itself.
            dtpDate.Text = mytable.Rows(i).Item(4).ToString
            DueDate = mytable.Rows(i).Item(5).ToString
            Var1 = mytable.Rows(i).Item(6).ToString & "-" & mytable.Rows(i).Item(7).ToString


            ' Only cash-book rows tied to this invoice through AdjustInvNo count here; their Debit
            ' and Credit sums are kept apart so the side matching the group can be used.
            mytable1 = getSQLResult("Select Sum(Debit),Sum(Credit) from tblCashBook where AcNo='" & SqlText(AccountNo) & "' and AdjustInvNo='" & SqlText(strInvNo) & "'  ", False)
            strAdjustAmount = Val(mytable1.Rows(0).Item(0).ToString)
            strAdjustAmount1 = Val(mytable1.Rows(0).Item(1).ToString)

            mytable1 = getSQLResult("Select Sum(Amount) from tblCashBookAdjust where AccountNo='" & SqlText(AccountNo) & "' and InvNo='" & SqlText(strInvNo) & "'  ", False)

            ' tblCashBookAdjust amounts join the receipt side for debtors and the payment side for
            ' creditors.
            If AcGroup = "Sundry Debtors" Then
                strAdjustAmount1 = Val(strAdjustAmount1) + Val(mytable1.Rows(0).Item(0).ToString)
            Else
                strAdjustAmount = Val(strAdjustAmount) + Val(mytable1.Rows(0).Item(0).ToString)
            End If

            If AcGroup = "Sundry Debtors" Then
                ' Only an exact match counts as fully paid. For example, a debit of 1000 with 400
                ' and 100 adjusted leaves 500, which is written out; adjustments larger than the
                ' amount produce a row with a negative balance.
                If Val(strAmount) = Val(strAdjustAmount1) Then
                    getSQLResult("Update tblDuesMaster set FullPaid='Y' where AccountNo='" & SqlText(AccountNo) & "' and InvNo='" & SqlText(strInvNo) & "' and FYear='" & SqlText(FYearUpdate) & "' ", False)
                Else
                    Var = Val(strAmount) - Val(strAdjustAmount1)
                    Days = DateDiff(DateInterval.Day, dtpDate.Value, dtpToday.Value)
                    If DueDate = "" Then
                        DueDate = Format(DateAdd(DateInterval.Day, 30, dtpDate.Value), "dd-MMM-yyyy")
                    End If

                    getSQLResultReports("Insert into tblReports(T4,T5,T1,T3, D1,D2, C1,C2,C3,N1) values('" & SqlText(AccountNo) & "','" & SqlText(AccountName) & ", " & SqlText(Address1) & "','" & SqlText(strInvNo) & "','" & SqlText(Var1) & "','" & dtpDate.Text & "','" & DueDate & "','" & strAmount & "','" & strAdjustAmount1 & "','" & Var & "'," & Days & ")", False)
                End If

            ElseIf AcGroup = "Sundry Creditors" Then
                If Val(strDueAmount) = Val(strAdjustAmount) Then
                    getSQLResult("Update tblDuesMaster set FullPaid='Y' where AccountNo='" & SqlText(AccountNo) & "' and InvNo='" & SqlText(strInvNo) & "' and FYear='" & SqlText(FYearUpdate) & "' ", False)
                Else
                    Var = Val(strDueAmount) - Val(strAdjustAmount)
                    Days = DateDiff(DateInterval.Day, dtpDate.Value, dtpToday.Value)
                    If DueDate = "" Then
                        DueDate = Format(DateAdd(DateInterval.Day, 30, dtpDate.Value), "dd-MMM-yyyy")
                    End If

                    getSQLResultReports("Insert into tblReports(T4,T5,T1,T3, D1,D2, C1,C2,C3,N1) values('" & SqlText(AccountNo) & "','" & SqlText(AccountName) & ", " & SqlText(Address1) & "','" & SqlText(strInvNo) & "','" & SqlText(Var1) & "','" & dtpDate.Text & "','" & DueDate & "','" & strDueAmount & "','" & strAdjustAmount & "','" & Var & "'," & Days & ")", False)
                End If
            End If

SO1:
        Next i
    End Sub
    ''' <summary>
    ''' Sums payable, paid and balance over all report rows; Val turns an empty sum into 0, so an
    ''' empty table shows 0.00.
    ''' </summary>
    Private Sub Total()
        Try
            mytable = getSQLResultReports("select Sum(C1),Sum(C2),Sum(C3) from tblReports ", False)
            LnkPaybleAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            LnkPaidAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            LnkBalance.Text = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            LnkPaybleAmount.Visible = True
            LnkPaidAmount.Visible = True
            LnkBalance.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as the string "True"; when it is set, the form closes only if the
        ' confirmation leaves Answer at Yes.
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

    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboName.GotFocus
        ' Opening the list on focus lets the user pick a name without clicking the arrow.
        cboName.DroppedDown = True
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Pages and DF are set before LoadPrintingSetting, which then fills PrintNo1 to PrintNo3.
        Pages = "Outstanding"
        DF = ""
        LoadPrintingSetting()

        ' If only the first format is configured it is used without asking. Otherwise the user is
        ' prompted with the list, and an empty reply falls back to the first format.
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


        Print()
    End Sub
    Private Sub Print()
        Try
            Dim rptClass As New CryOutstanding001
            Dim rptClass2 As New CryOutstanding002
            Dim rptClass3 As New CryOutstanding003
            Dim rptClass4 As New CryOutstanding004
            Dim rptClass5 As New CryOutstanding005
            Dim MyDataSet As System.Data.DataSet
            Dim frm As New frmReport

            ' Only for this firm name is a from-date asked for; an empty reply prints everything.
            If FirmName = "EASTGATE SUPPLIES" Then
                Var1 = InputBox("Please enter Dues From date (dd/MM/yyyy")
            Else
                Var1 = ""
            End If
            If Var1 = "" Then
                ' tblCompany is joined without a condition, so each report row carries the company
                ' columns, including FH5 and FirmName.
                strQuery1 = "SELECT * FROM tblCompany, tblReports order by N2,T5,D1,T1 "
            Else
                ' The entered date is reformatted and placed between # marks as a date literal, so
                ' only rows with D1 on or after it are printed.
                Var1 = Format(CDate(Var1), "dd-MMM-yy")
                strQuery1 = "SELECT * FROM tblCompany, tblReports  where D1>=#" & Var1 & "# order by N2,T5,D1,T1 "
            End If

            strQuery2 = "SELECT * FROM tblCompany"

            MyDataSet = New System.Data.DataSet


            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(MyDataSet, "QryReports")
            report1.Dispose()

            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(MyDataSet, "QryCompany")
            report2.Dispose()
            MyDataSet.Dispose()

            ' Any PrintNo other than 2 to 5, including a value typed freely at the prompt, uses
            ' the first report class.
            If PrintNo = "5" Then
                rptClass5.Database.Tables(0).SetDataSource(MyDataSet)
                frm.CRV1.ReportSource = rptClass5
            ElseIf PrintNo = "4" Then
                rptClass4.Database.Tables(0).SetDataSource(MyDataSet)
                frm.CRV1.ReportSource = rptClass4
            ElseIf PrintNo = "3" Then
                rptClass3.Database.Tables(0).SetDataSource(MyDataSet)
                frm.CRV1.ReportSource = rptClass3
            ElseIf PrintNo = "2" Then
                rptClass2.Database.Tables(0).SetDataSource(MyDataSet)
                frm.CRV1.ReportSource = rptClass2
            Else
                rptClass.Database.Tables(0).SetDataSource(MyDataSet)
                frm.CRV1.ReportSource = rptClass
            End If

            frm.CRV1.RefreshReport()
            frm.Show()
            ' The report is shown and also sent straight to the printer.
            frm.CRV1.PrintReport()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Changing between sales and purchase reloads the account list so it holds only accounts of
    ''' the selected group.
    ''' </summary>
    Private Sub rdoSales_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSales.Click
        FillComboAccount()
    End Sub

    Private Sub rdoPurchase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPurchase.Click
        FillComboAccount()
    End Sub
    Private Sub FillComboAccount()

        If cboCategory.Text = "Account Wise" Then
            ' When SecurityAlert is "Yes", accounts with status Hide are left out as well as
            ' closed ones.
            If SecurityAlert = "Yes" Then
                If rdoSales.Checked = True Then
                    FillCombo(cboName, conSoft, "Select AccountName from tblAccountMaster where Groupp='" & "Sundry Debtors" & "' and Status<>'" & "Hide" & "' and Status<>'" & "Close" & "' order by AccountName", "AccountName", "")
                Else
                    FillCombo(cboName, conSoft, "Select AccountName from tblAccountMaster where Groupp='" & "Sundry Creditors" & "' and Status<>'" & "Hide" & "' and Status<>'" & "Close" & "' order by AccountName", "AccountName", "")
                End If
            Else

                If rdoSales.Checked = True Then
                    FillCombo(cboName, conSoft, "Select AccountName from tblAccountMaster where Groupp='" & "Sundry Debtors" & "' and Status<>'" & "Close" & "' order by AccountName", "AccountName", "")
                Else
                    FillCombo(cboName, conSoft, "Select AccountName from tblAccountMaster where Groupp='" & "Sundry Creditors" & "' and Status<>'" & "Close" & "' order by AccountName", "AccountName", "")
                End If
            End If
            cboName.Visible = True
            lblName.Visible = True
            lblName.Text = "A/c Name"
            ' The name is cleared so a choice from the previous category is not carried into the
            ' new filter.
            cboName.Text = ""
        ElseIf cboCategory.Text = "Station Wise" Then
            FillCombo(cboName, conSoft, "Select Name from tblGeneralMaster where Groupp='" & "Station" & "' order by Name", "Name", "")
            cboName.Visible = True
            lblName.Visible = True
            lblName.Text = "Station Name"
            cboName.Text = ""
        ElseIf cboCategory.Text = "Sales Man Wise" Then
            FillCombo(cboName, conSoft, "Select Name from tblGeneralMaster where Groupp='" & "Sales Man" & "' order by Name", "Name", "")
            cboName.Visible = True
            lblName.Visible = True
            lblName.Text = "Sales Man Name"
            cboName.Text = ""
        ElseIf cboCategory.Text = "Company Wise" Then
            FillCombo(cboName, conSoft, "Select Name from tblGeneralMaster where Groupp='" & "Company" & "' order by Name", "Name", "")
            cboName.Visible = True
            lblName.Visible = True
            lblName.Text = "Company Name"
            cboName.Text = ""
        Else
            cboName.Visible = False
            lblName.Visible = False
        End If
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cboCategory.DroppedDown = True
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        UpdateAccount()
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        ' Reloads the name list whenever the category changes, so it always matches the filter
        ' cmdGo_Click checks.
        FillComboAccount()
    End Sub
End Class
