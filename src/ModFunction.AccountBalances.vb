Imports System.Data.SqlClient
Imports System.Management
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ServiceProcess
Imports System.Security.Cryptography
Imports Microsoft.Office
Imports Word = Microsoft.Office.Interop.Word
Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Works out ledger balances from the company database: cash in hand, duties and taxes, the
''' purchase and sales accounts, and the balance of any single account. Each routine puts its summed
''' query results into the shared mytable through getSQLResult and returns its results only through
''' module fields. The group routines leave a net amount in Var1 or Var2, and CurrentBalance leaves
''' Dr, Cr, DrCr and CBalance. DutiesAndTaxes reads Var1, Var2, ODr and OCr as it finds them, so
''' whatever sets them must run first. The second and third sales tables count only when
''' CalculateSales2Stock or CalculateSales3Stock holds the text "True".
''' </summary>
Module ModFunction
    ''' <summary>
    ''' CurrentBalance reads AccountNo, AcSummaryWhere and CompanyNature, plus Groupp declared
    ''' below, and writes Dr and Cr. Amounts are kept as text and turned into numbers with Val
    ''' wherever they are added.
    ''' </summary>
    Public CompanyNature, AcSummaryWhere, AccountNo, Cr, Dr As String, DuesCr, DuesDr As String
    ''' <summary>
    ''' Var1 to Var5 are scratch values shared by every routine here, and each call overwrites them.
    ''' </summary>
    Public CashCr, CashDr, Disc, Interest, ChequeReturnCr, ChequeReturnDr, CN, DN, BankCharges, BankCr, BankDr, ODr, OCr As String, Groupp, CBalance, DrCr, DFLedger, CalculateSales2Stock, CalculateSales3Stock, Var1, Var2, Var3, Var4, Var5, Purchase, Sales As String
    ''' <summary>
    ''' Both fields belong to the whole module, so any later query replaces mytable, and
    ''' CurrentBalance's loops use j as their counter.
    ''' </summary>
    Public mytable As DataTable, j As Integer

    Public Sub CashInHand()
        ' A Sum without GROUP BY returns one row even when nothing matches, with null values, so
        ' Rows(0) exists and Val of the empty text adds 0.
        mytable = getSQLResult("select Sum(ODr),Sum(OCr) from tblGroupMaster where Name ='Cash In Hand' ", False)
        ' The opening debit of the Cash In Hand group starts Var4 and its opening credit starts
        ' Var3, and each later sum joins one of these two sides.
        Var4 = Format(Val(mytable.Rows(0)(0).ToString), "0.00") : Var3 = Format(Val(mytable.Rows(0)(1).ToString), "0.00")

        mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where Mode ='Cash' ", False)
        ' Cash-book debits go to Var3 and credits to Var4. Adding a number to formatted text gives
        ' a Double, so both values lose the two-decimal format until the next Format.
        Var3 = Val(Var3) + Format(Val(mytable.Rows(0)(0).ToString), "0.00") : Var4 = Val(Var4) + Format(Val(mytable.Rows(0)(1).ToString), "0.00")

        ' Interest on debtor entries joins Var4, and interest on creditor entries joins Var3 just
        ' below.
        mytable = getSQLResult("select Sum(Interest) from tblCashBook where Mode ='Cash' and AcGroup='Sundry Debtors' ", False)
        Var4 = Format(Val(Var4) + Val(mytable.Rows(0)(0).ToString), "0.00")

        mytable = getSQLResult("select Sum(Interest) from tblCashBook where Mode ='Cash' and AcGroup='Sundry Creditors' ", False)
        Var3 = Format(Val(Var3) + Val(mytable.Rows(0)(0).ToString), "0.00")

        ' Cash sales and sales discounts marked Cash Payment raise Var4, while freight added to
        ' sales raises Var3.
        mytable = getSQLResult("select Sum(PayableAmount) from tblSalesMaster where InvMode ='CASH' ", False)
        Var4 = Format(Val(Var4) + Val(mytable.Rows(0)(0).ToString), "0.00")

        mytable = getSQLResult("select Sum(AddAmt) from tblSalesMaster where AddAny='Freight'  ", False)
        Var3 = Format(Val(Var3) + Val(mytable.Rows(0)(0).ToString), "0.00")

        mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster where LessAny ='Cash Payment' ", False)
        Var4 = Format(Val(Var4) + Val(mytable.Rows(0)(0).ToString), "0.00")


        ' The same three sums run over the second sales table only when its flag is exactly
        ' "True". Any other value, empty included, leaves that table out.
        If CalculateSales2Stock = "True" Then
            mytable = getSQLResult("select Sum(PayableAmount) from tblSalesMaster2 where InvMode ='CASH' ", False)
            Var4 = Format(Val(Var4) + Val(mytable.Rows(0)(0).ToString), "0.00")

            mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster2 where LessAny ='Cash Payment' ", False)
            Var4 = Format(Val(Var4) + Val(mytable.Rows(0)(0).ToString), "0.00")

            mytable = getSQLResult("select Sum(AddAmt) from tblSalesMaster2 where AddAny='Freight'  ", False)
            Var3 = Format(Val(Var3) + Val(mytable.Rows(0)(0).ToString), "0.00")
        End If


        If CalculateSales3Stock = "True" Then
            mytable = getSQLResult("select Sum(PayableAmount) from tblSalesMaster3 where InvMode ='CASH' ", False)
            Var4 = Format(Val(Var4) + Val(mytable.Rows(0)(0).ToString), "0.00")

            mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster3 where LessAny ='Cash Payment' ", False)
            Var4 = Format(Val(Var4) + Val(mytable.Rows(0)(0).ToString), "0.00")

            mytable = getSQLResult("select Sum(AddAmt) from tblSalesMaster3 where AddAny='Freight'  ", False)
            Var3 = Format(Val(Var3) + Val(mytable.Rows(0)(0).ToString), "0.00")
        End If

        ' Cash purchases and their Cash Payment discounts raise Var3.
        mytable = getSQLResult("select Sum(PayableAmount) from tblPurchaseMaster where InvMode ='CASH' ", False)
        Var3 = Format(Val(Var3) + Val(mytable.Rows(0)(0).ToString), "0.00")

        mytable = getSQLResult("select Sum(LessAmt) from tblPurchaseMaster where LessAny ='Cash Payment' ", False)
        Var3 = Format(Val(Var3) + Val(mytable.Rows(0)(0).ToString), "0.00")
        ' With Var4 1500 and Var3 400, Var5 is "1100", so Var1 becomes "1100" and Var2 "0". With
        ' the sides swapped, Var5 is "-1100", and Mid from position 2 drops the sign so Var2
        ' becomes "1100". A zero difference takes the Else branch, and Mid of "0" from position 2
        ' leaves Var2 as empty text.
        Var5 = Val(Var4) - Val(Var3)
        If Val(Var5) > 0 Then
            Var2 = "0"
            Var1 = Var5
        Else
            Var2 = Mid(Var5, 2, Var5.Length)
            Var1 = "0"
        End If
    End Sub
    Public Sub DutiesAndTaxes()
        mytable = getSQLResult("select Sum(VatAmt) from tblPurchaseMaster ", False)
        ' Var3 starts from ODr and from the Var1 left by the routine that ran before, then adds
        ' VAT on purchases and credit notes. Var4 starts from OCr and Var2, then adds VAT on sales
        ' and debit notes.
        Var3 = Format(Val(ODr) + Val(Var1) + Val(mytable.Rows(0)(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(VatAmt) from tblCreditNoteMaster ", False)
        Var3 = Format(Val(Var3) + Val(mytable.Rows(0)(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(VatAmt) from tblSalesMaster ", False)
        Var4 = Format(Val(OCr) + Val(Var2) + Val(mytable.Rows(0)(0).ToString), "0.00")
        mytable = getSQLResult("select Sum(VatAmt) from tblDebitNoteMaster ", False)
        Var4 = Format(Val(Var4) + Val(mytable.Rows(0)(0).ToString), "0.00")

        If CalculateSales2Stock = "True" Then
            mytable = getSQLResult("select Sum(VatAmt) from tblSalesMaster2 ", False)
            Var4 = Format(Val(Var4) + Val(mytable.Rows(0)(0).ToString), "0.00")
        End If

        If CalculateSales3Stock = "True" Then
            mytable = getSQLResult("select Sum(VatAmt) from tblSalesMaster3 ", False)
            Var4 = Format(Val(Var4) + Val(mytable.Rows(0)(0).ToString), "0.00")
        End If

        ' Here a positive difference goes to Var2: Var4 900 and Var3 600 give Var2 "300" and Var1
        ' "0". A negative difference has its sign dropped into Var1, and zero leaves Var1 empty.
        Var5 = Val(Var4) - Val(Var3)
        If Val(Var5) > 0 Then
            Var1 = "0" : Var2 = Val(Var5)
        Else
            Var1 = Mid(Var5, 2, Var5.Length) : Var2 = "0"
        End If
    End Sub
    Private Sub PurchaseAc()

        ' Purchases net of special discount are compared with debit notes net of theirs. A
        ' positive difference goes to Var1, otherwise Var2 takes its negation.
        mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblPurchaseMaster ", False)
        Var3 = Format(Val(Val(mytable.Rows(0)(0).ToString) - Val(Val(mytable.Rows(0)(1).ToString))), "0.00")

        mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblDebitNoteMaster ", False)
        Var4 = Format(Val(Val(mytable.Rows(0)(0).ToString) - Val(Val(mytable.Rows(0)(1).ToString))), "0.00")

        Var5 = Val(Var3) - Val(Var4)
        If Val(Var5) > 0 Then
            Var2 = "0" : Var1 = Var5
        Else
            Var2 = -Val(Var5) : Var1 = "0"
        End If
    End Sub
    Private Sub SalesAc()
        ' Sales 5000 with special discount 200 and credit notes 300 give Var3 "4800.00" and Var4
        ' "300.00", so Var2 becomes "4500". A difference that is not positive goes to Var1 as its
        ' negation.
        mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblSalesMaster ", False)
        Var3 = Format(Val(Val(mytable.Rows(0)(0).ToString) - Val(Val(mytable.Rows(0)(1).ToString))), "0.00")
        If CalculateSales2Stock = "True" Then
            mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblSalesMaster2 ", False)
            Var3 = Format(Val(Val(Var3) + Val(mytable.Rows(0)(0).ToString) - Val(Val(mytable.Rows(0)(1).ToString))), "0.00")
        End If
        If CalculateSales3Stock = "True" Then
            mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblSalesMaster3 ", False)
            Var3 = Format(Val(Val(Var3) + Val(mytable.Rows(0)(0).ToString) - Val(Val(mytable.Rows(0)(1).ToString))), "0.00")
        End If

        mytable = getSQLResult("select Sum(Total),Sum(SplDiscAmt) from tblCreditNoteMaster ", False)
        Var4 = Format(Val(Val(mytable.Rows(0)(0).ToString) - Val(Val(mytable.Rows(0)(1).ToString))), "0.00")

        Var5 = Val(Var3) - Val(Var4)
        If Val(Var5) > 0 Then
            Var2 = Val(Var5) : Var1 = "0"
        Else
            Var2 = "0" : Var1 = -Val(Var5)
        End If
    End Sub
    ''' <summary>
    ''' The function returns Nothing on every path. The balance comes back only through Dr, Cr, DrCr
    ''' and CBalance.
    ''' </summary>
    Public Function CurrentBalance()
        Dim myString, GroupPrice As String

        ' Quotes in AccountNo are doubled before it is joined into SQL. AcSummaryWhere is appended
        ' unchanged after the account condition, so it must be empty or begin with a joining
        ' keyword such as and.
        mytable = getSQLResult("select Sum(ODr),Sum(OCr) from tblAccountMaster  where AccountNo='" & Replace(AccountNo, "'", "''") & "' ", False)
        ODr = mytable.Rows(0)(0).ToString : OCr = mytable.Rows(0)(1).ToString
        mytable = getSQLResult("select Sum(Credit),Sum(Debit) from tblDuesMaster where AccountNo ='" & Replace(AccountNo, "'", "''") & "' " & AcSummaryWhere & "", False) : DuesCr = Val(mytable.Rows(0)(0).ToString) : DuesDr = Val(mytable.Rows(0)(1).ToString)

        mytable = getSQLResult("select Sum(Credit),Sum(Debit),Sum(Disc),Sum(Interest) from tblCashBook where AcNo ='" & Replace(AccountNo, "'", "''") & "' " & AcSummaryWhere & " ", False)
        CashCr = Val(mytable.Rows(0)(0).ToString) : CashDr = Val(mytable.Rows(0)(1).ToString)
        Disc = Val(mytable.Rows(0)(2).ToString) : Interest = Val(mytable.Rows(0)(3).ToString)

        ' Salary rows whose EmployeeId equals the account number, and labour amounts, both add to
        ' CashCr.
        mytable = getSQLResult("select Sum(Total) from tblEmployeeSalary  where EmployeeId='" & Replace(AccountNo, "'", "''") & "' " & AcSummaryWhere & "", False)
        CashCr = Val(CashCr) + Val(mytable.Rows(0)(0).ToString)

        mytable = getSQLResult("select Sum(Amount) from tblLabor  where AccountNo='" & Replace(AccountNo, "'", "''") & "' " & AcSummaryWhere & "", False)
        CashCr = Val(CashCr) + Val(mytable.Rows(0)(0).ToString)

        mytable = getSQLResult("select Sum(Credit),Sum(Debit) from tblCashBook where AcNo ='" & Replace(AccountNo, "'", "''") & "' and ChequeReturn=True  " & AcSummaryWhere & "", False) : ChequeReturnCr = Val(mytable.Rows(0)(0).ToString) : ChequeReturnDr = Val(mytable.Rows(0)(1).ToString)

        mytable = getSQLResult("select Sum(PayableAmount) from tblDebitNoteMaster where AccountNo ='" & Replace(AccountNo, "'", "''") & "' and Adjust='Y' and AdjustType='Adjust in A/c'  " & AcSummaryWhere & "", False) : DN = Val(mytable.Rows(0)(0).ToString)
        mytable = getSQLResult("select Sum(PayableAmount) from tblCreditNoteMaster where AccountNo ='" & Replace(AccountNo, "'", "''") & "' and Adjust='Y' and AdjustType='Adjust in A/c'  " & AcSummaryWhere & "", False) : CN = Val(mytable.Rows(0)(0).ToString)

        ' For cash-book entries adjusted through this account as a bank, their debits become
        ' BankCr and their credits BankDr. For a Bank A/c, interest on debtor entries then adds to
        ' BankDr and interest on creditor entries to BankCr.
        mytable = getSQLResult("select Sum(Debit),Sum(Credit),Sum(BankCharges) from tblCashBook where AdjustBankNo ='" & Replace(AccountNo, "'", "''") & "'  " & AcSummaryWhere & "", False) : BankCr = Val(mytable.Rows(0)(0).ToString) : BankDr = Val(mytable.Rows(0)(1).ToString) : BankCharges = Val(mytable.Rows(0)(2).ToString)
        If Groupp = "Bank A/c" Then
            mytable = getSQLResult("select Sum(Interest) from tblCashBook where AcGroup ='Sundry Debtors' and AdjustBankNo ='" & Replace(AccountNo, "'", "''") & "' " & AcSummaryWhere, False) : Interest = Val(mytable.Rows(0)(0).ToString) : BankDr = Val(BankDr) + Interest
            mytable = getSQLResult("select Sum(Interest) from tblCashBook where AcGroup ='Sundry Creditors' and AdjustBankNo ='" & Replace(AccountNo, "'", "''") & "' " & AcSummaryWhere, False) : Interest = Val(mytable.Rows(0)(0).ToString) : BankCr = Val(BankCr) + Interest
        End If
        ' For a Stone Chips firm, an Indirect Expenses account builds GroupPrice from three sums:
        ' sales V1 where A1 names the account, purchase V1 where Transport names it, and sales V2
        ' where SalesMan names it. Only the last branch below uses GroupPrice, and DFLedger ends
        ' as "Sales" whenever this branch runs.
        If CompanyNature = "Stone Chips" And Groupp = "Indirect Expenses" Then
            mytable = getSQLResult("Select AccountName from tblAccountMaster where AccountNo='" & Replace(AccountNo, "'", "''") & "'", False) : myString = mytable.Rows(0)(0).ToString
            mytable = getSQLResult("Select V1 from tblSalesMaster where A1='" & Replace(myString, "'", "''") & "'", False)
            For j = 0 To mytable.Rows.Count - 1
                GroupPrice = Val(GroupPrice) + Val(mytable.Rows(j)(0).ToString)
            Next
            DFLedger = "Purchase"
            mytable = getSQLResult("Select V1 from tblPurchaseMaster where Transport='" & Replace(myString, "'", "''") & "'", False)
            For j = 0 To mytable.Rows.Count - 1
                GroupPrice = Val(GroupPrice) + Val(mytable.Rows(j)(0).ToString)
            Next
            DFLedger = "Sales"
            mytable = getSQLResult("Select V2 from tblSalesMaster where SalesMan='" & Replace(myString, "'", "''") & "'", False)
            For j = 0 To mytable.Rows.Count - 1
                GroupPrice = Val(GroupPrice) + Val(mytable.Rows(j)(0).ToString)
            Next
        End If

        ' For debtors, debits minus credits gives the balance, and the sign is read from the first
        ' character of the number turned into text. ODr 1000, DuesDr 500 and CashCr 1800 give
        ' "-300", so Cr becomes "300" and DrCr " Cr". Zero counts as Dr.
        If Groupp = "Sundry Debtors" Then
            CBalance = Val(Val(ODr) + Val(DuesDr) + Val(BankDr) + Val(ChequeReturnCr)) - Val(Val(Val(OCr) + Val(CashCr) + Val(BankCr) + Val(CN) + Val(Disc)))
            Var1 = Mid(CBalance, 1, 1)
            If Var1 = "-" Then
                CBalance = Mid(CBalance, 2, CBalance.Length) : Dr = "0" : Cr = CBalance : DrCr = " Cr"
            Else
                Dr = CBalance : Cr = "0" : DrCr = " Dr"
            End If

        ElseIf Groupp = "Duties and Taxes" Then
            ' Duties and Taxes and every other group take credits minus debits, so a positive
            ' result is Cr and zero counts as Cr. Only the other groups add GroupPrice.
            CBalance = Val(Val(OCr) + Val(DuesCr) + Val(CashCr) + Val(BankCr) + Val(ChequeReturnDr) + Val(BankCharges)) - Val(Val(Val(ODr) + Val(DuesDr) + CashDr) + Val(BankDr) + Val(DN) + Val(Disc))
            Var1 = Mid(CBalance, 1, 1)
            If Var1 = "-" Then
                CBalance = Mid(CBalance, 2, CBalance.Length)
                Dr = CBalance
                Cr = "0"
                DrCr = " Dr"
            Else
                Dr = "0"
                Cr = CBalance
                DrCr = " Cr"
            End If
        Else
            CBalance = Val(Val(OCr) + Val(DuesCr) + Val(CashCr) + Val(BankCr) + Val(ChequeReturnDr) + Val(BankCharges) + Val(GroupPrice)) - Val(Val(Val(ODr) + Val(DuesDr) + CashDr) + Val(BankDr) + Val(DN) + Val(Disc))
            Var1 = Mid(CBalance, 1, 1)
            If Var1 = "-" Then
                CBalance = Mid(CBalance, 2, CBalance.Length)
                Dr = CBalance
                Cr = "0"
                DrCr = " Dr"
            Else
                Dr = "0"
                Cr = CBalance
                DrCr = " Cr"
            End If
        End If
        ' Only CBalance is formatted here, while Dr and Cr keep the unformatted text: "300" gives
        ' CBalance "300.00" but Cr "300".
        CBalance = Format(Val(CBalance), "0.00")
        Return Nothing
    End Function

End Module
