' Validates a closing code and carries balances, stock and outstanding dues forward when a
' financial year is closed. The button handler checks a stored attempt counter and the code the
' user typed before it calls CloseFinancialYear. CloseStockAccount turns closing stock and account
' balances into opening figures. FillSalesOut and FillPurOut rebuild tblDues with one row per
' unpaid bill for each debtor or creditor, and AutoCodeDues supplies the next DuesId. The routines
' share form-level fields such as mytable, Var1 to Var6, AccountNo, AccountName and DuesId, so
' AccountNo and AccountName must be set before a dues routine runs.
Option Strict Off
Option Explicit On

Imports System.Data
Partial Public Class frmCloseFinancialYear
    Inherits System.Windows.Forms.Form

#Region "All Form Variable Constant Declarations"


#End Region

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click

        ' The attempt counter lives in tblCompany, so it persists between sessions, and only the
        ' first row is read.
        mytable = getSQLResult("Select CloseYearAttempt  from tblCompany ", False)

        If mytable.Rows.Count > 0 Then

            CloseYearAttempt = Val(mytable.Rows(0).Item(0).ToString)

        Else
            CloseYearAttempt = "0"
        End If

        ' A counter of 0 blocks any further attempt before the code is even checked, and an empty
        ' tblCompany is treated the same way.
        If Val(CloseYearAttempt) = "0" Then

            MsgBox("Sorry! You have entered three times wrong password.")
            Exit Sub

        End If


        txtSerialKey.Text = UCase(txtSerialKey.Text)

        ' Only codes of exactly 9 or 4 characters go on to decoding; other lengths do not use up
        ' an attempt.
        If txtSerialKey.TextLength <> "9" And txtSerialKey.TextLength <> "4" Then

            MsgBox("Please verify Closing Code")
            txtSerialKey.Focus()
            Exit Sub

        End If


        Var1 = UCase(txtSerialKey.Text)

        Var2 = "0"
        Var4 = ""
        Var5 = ""

        ' Each letter maps to one digit through the table below, and any other character becomes
        ' ".", so "EZP" decodes to "012"; a code holding an unmapped character can never match.
        For i = 1 To Var1.Length

            Var2 = Val(Var2) + 1
            Var3 = Mid(Var1, Var2, 1)

            If Var3 = "E" Then
                Var4 = "0"
            ElseIf Var3 = "Z" Then
                Var4 = "1"
            ElseIf Var3 = "P" Then
                Var4 = "2"
            ElseIf Var3 = "N" Then
                Var4 = "3"
            ElseIf Var3 = "Q" Then
                Var4 = "4"
            ElseIf Var3 = "T" Then
                Var4 = "5"
            ElseIf Var3 = "Y" Then
                Var4 = "6"
            ElseIf Var3 = "F" Then
                Var4 = "7"
            ElseIf Var3 = "S" Then
                Var4 = "8"
            ElseIf Var3 = "K" Then
                Var4 = "9"
            Else
                Var4 = "."

            End If
            Var5 = Var5 + Var4

        Next

        ' The decoded digits must equal the value built from RNo2 and FYear exactly, compared as
        ' text.
        Var1 = RNo2 + FYear
        If Var1 = Var5 Then
            CloseFinancialYear()
        Else

            ' Each wrong code lowers the counter by one and writes it back before the message, so
            ' the next click sees the reduced count.
            CloseYearAttempt = Val(CloseYearAttempt) - 1

            getSQLResult("Update tblCompany set CloseYearAttempt='" & CloseYearAttempt & "'", False)
            MsgBox("Closing Code invalid. You have only " & CloseYearAttempt & " chance.")
            txtSerialKey.Focus()
            Exit Sub

        End If

    End Sub

    Private Sub CloseStockAccount()

        'Updating Opening Quantity and Value
        If chkUpdateStock.Checked = True Then
            ' Opening stock is reset only when the user ticks chkUpdateStock, and the purchase
            ' fields are cleared so each batch reads as coming from the product master.
            getSQLResult("Update tblStockMaster set OpeningDate='" & dtpFYear1.Text & "',DetailsFrom='Product Master',PurNo='',SL=''", False)

            mytable = getSQLResult("Select BatchId,CQty,NetRate2 from tblStockMaster order by BatchId", False)
            For i = 0 To mytable.Rows.Count - 1

                Var1 = mytable.Rows(i).Item(0).ToString
                Var2 = mytable.Rows(i).Item(1).ToString
                ' Opening value is current quantity times NetRate2, rounded to two decimals, for
                ' example 10 x 12.5 gives "125.00".
                Var3 = Format(CDec(Val(mytable.Rows(i).Item(1).ToString) * Val(mytable.Rows(i).Item(2).ToString)), "0.00")

                getSQLResult("Update tblStockMaster set OpeningQty='" & Var2 & "',OpeningValue='" & Var3 & "' where BatchId='" & Replace(Var1, "'", "''") & "'", False)
            Next


        End If

        'Updating ODr and OCr in Account Master
        'Expeces To Updated to Zero

        mytable = getSQLResult("Select AccountNo,CDr,CCr from tblAccountMaster where Groupp<>'Sundry Debtors' and Groupp<>'Sundry Creditors' and Groupp<>'Indirect Expenses' order by AccountNo", False)
        ' For accounts outside debtors, creditors and indirect expenses, the closing debit and
        ' credit become the new opening debit and credit unchanged.
        For i = 0 To mytable.Rows.Count - 1

            Var1 = mytable.Rows(i).Item(0).ToString
            Var2 = mytable.Rows(i).Item(1).ToString
            Var3 = mytable.Rows(i).Item(2).ToString

            getSQLResult("Update tblAccountMaster set ODr='" & Var2 & "',OCr='" & Var3 & "' where AccountNo='" & Replace(Var1, "'", "''") & "'", False)
        Next

        ' Income and expense accounts start the new year at zero; this runs after the copy above
        ' so it overrides any carried value.
        getSQLResult("Update tblAccountMaster set ODr='0',OCr='0' where Groupp='Direct Expenses' or Groupp='Direct Income' or Groupp='Indirect Expenses' or Groupp='Indirect Income' ", False)
        mytable1 = getSQLResult("Select Name,ODr,OCr from tblGroupMaster where Groupp='Account' and Name<>'Opening Stock' and Name<>'Closing Stock' and Name<>'Purchase Accounts' and Name<>'Sales Accounts' and Name<>'Indirect Expenses' and Name<>'Indirect Income' and Name<>'' order by Name", False)

        For i = 0 To mytable1.Rows.Count - 1

            Groupp = mytable1.Rows(i).Item(0).ToString
            ODr = Val(mytable1.Rows(i).Item(1).ToString)
            OCr = Val(mytable1.Rows(i).Item(2).ToString)

            ' Group balances are rebuilt from the current totals of their member accounts rather
            ' than from the group's old figures.
            mytable = getSQLResult("select Sum(CDr),Sum(CCr) from tblAccountMaster where Groupp ='" & Replace(Groupp, "'", "''") & "' ", False)
            Var1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Var2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")


            ' These group-specific routines run after the member sums are read and before the net
            ' balance is stored.
            If Groupp = "Cash In Hand" Then
                Call CashInHand()
            ElseIf Groupp = "Duties and Taxes" Then
                Call DutiesAndTaxes()
            ElseIf Groupp = "Capital A/c" Then
                Call CapitalAccount()
            End If

            ' Debit and credit are netted to a single side: Dr 100.00 and Cr 250.00 give -150, so
            ' Mid drops the minus sign and OCr becomes "150" while ODr becomes "0".
            Var3 = Val(Var1) - Val(Var2)
            If Val(Var3) < 0 Then
                Var2 = Mid(Var3, 2, Var3.Length)
                Var1 = "0"
            Else
                Var2 = "0"
                Var1 = Var3
            End If
            getSQLResult("Update tblGroupMaster set ODr='" & Var1 & "', OCr='" & Var2 & "' where Name='" & Replace(Groupp, "'", "''") & "'", False)

        Next
        ' Trading and profit-and-loss groups are zeroed last, so they end at zero whatever the
        ' loop above stored.
        getSQLResult("Update tblGroupMaster set ODr='0', OCr='0' where Name='Opening Stock' or Name='Closing Stock' or Name='Purchase Accounts' or Name='Sales Accounts' or Groupp='Direct Expenses' or Groupp='Direct Income' or Groupp='Indirect Expenses' or Groupp='Indirect Income'", False)


    End Sub
    Private Sub FillDuesAdjust()

        Dim PID As String
        Dim pDrAmount As String
        Dim pCrAmount As String
        Dim CrAmount As String
        Dim miBalance As String


        ' Handles debtors whose dues are adjusted by hand, using the AccountNo and AccountName set
        ' by FillSalesOut; each invoice in tblDuesMaster is checked on its own.
        mytable2 = getSQLResult("Select InvNo,Debit,Credit,FYear,Dated,DueDate,A1,A2,A3 from tblDuesMaster where AccountNo ='" & Replace(AccountNo, "'", "''") & "' ", False)
        For i = 0 To mytable2.Rows.Count - 1


            PID = mytable2.Rows(i).Item(0).ToString
            pDrAmount = mytable2.Rows(i).Item(1).ToString
            pCrAmount = mytable2.Rows(i).Item(2).ToString

            FYearUpdate = mytable2.Rows(i).Item(3).ToString
            Dated = mytable2.Rows(i).Item(4).ToString
            DueDate = mytable2.Rows(i).Item(5).ToString

            Var3 = mytable2.Rows(i).Item(6).ToString
            Var4 = mytable2.Rows(i).Item(7).ToString
            Var5 = mytable2.Rows(i).Item(8).ToString

            ' Receipts count toward an invoice only when the cash book row names it in
            ' AdjustInvNo; the credit sum is what is used.
            mytable1 = getSQLResult("Select Sum(Debit),Sum(Credit) from tblCashBook where AcNo='" & Replace(AccountNo, "'", "''") & "' and AdjustInvNo='" & Replace(PID, "'", "''") & "'  ", False)
            miBalance = Val(mytable1.Rows(0).Item(0).ToString)
            CrAmount = Val(mytable1.Rows(0).Item(1).ToString)


            mytable1 = getSQLResult("Select Sum(Amount) from tblCashBookAdjust where AccountNo='" & Replace(AccountNo, "'", "''") & "' and InvNo='" & Replace(PID, "'", "''") & "'  ", False)

            ' Manual adjustments in tblCashBookAdjust are added to the receipts, for example 600
            ' received plus 150 adjusted gives 750.
            CrAmount = Val(CrAmount) + Val(mytable1.Rows(0).Item(0).ToString)


            ' Any invoice not exactly settled is carried forward, including one with a negative
            ' remainder when more was received than billed.
            If Val(pDrAmount) <> Val(CrAmount) Then

                ' With a 1000 invoice and 750 received, 250 is carried as a debit into year FYear2
                ' with 365 debit days and a product of 91250.
                var = Val(pDrAmount) - Val(CrAmount)
                ' AutoCodeDues overwrites mytable and Var1 and Var2, which is harmless here
                ' because this loop reads mytable2 and Var3 to Var5.
                Call AutoCodeDues()
                Var6 = Val(var) * 365

                strQuery = "Insert into tblDues(FYear,AccountNo,AccountName, DF,DuesId,InvNo, Dated, DueDate,Credit, Debit,OpDate,DrDays,DrProduct,CrDays,CrProduct,A1,A2,A3) values('" & FYear2 & "','" & Replace(AccountNo, "'", "''") & "','" & Replace(AccountName, "'", "''") & "','Sales','" & DuesId & "','" & Replace(PID, "'", "''") & "','" & Dated & "','" & DueDate & "','0.00','" & var & "','" & Dated & "','365','" & Var6 & "','0','0.00','" & Replace(Var3, "'", "''") & "','" & Replace(Var4, "'", "''") & "','" & Replace(Var5, "'", "''") & "')"
                getSQLResult(strQuery, False)

            End If
        Next
    End Sub

    Private Sub FillSalesOut()

        Try

            ' tblDues and tblCash are emptied first so the dues list is rebuilt from scratch
            ' rather than added to.
            getSQLResult("Delete from tblDues", False)
            getSQLResult("Delete from tblCash", False)


            mytable5 = getSQLResult("Select AccountNo,AccountName,DuesAdjust from tblAccountMaster where Groupp='Sundry Debtors' order by AccountNo ", False)
            For i As Integer = 0 To mytable5.Rows.Count - 1

                AccountNo = mytable5.Rows(i).Item(0).ToString
                AccountName = mytable5.Rows(i).Item(1).ToString
                Var1 = mytable5.Rows(i).Item(2).ToString
                ' The DuesAdjust setting of each debtor chooses manual, invoice-by-invoice
                ' matching or the automatic path.
                If Var1 = "Manual" Then
                    Call FillDuesAdjust()
                Else
                    fillOutStandingAutoAdjSales()
                End If


            Next


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Unlike FillSalesOut, this does not clear tblDues, so creditor rows are added to whatever is
    ''' already there.
    ''' </summary>
    Private Sub FillPurOut()

        Try

            strQuery = "Select AccountNo,AccountName from tblAccountMaster where Groupp='Sundry Creditors' order by AccountNo"
            mytable5 = getSQLResult(strQuery, False)
            For i As Integer = 0 To mytable5.Rows.Count - 1

                AccountNo = mytable5.Rows(i).Item(0).ToString
                AccountName = mytable5.Rows(i).Item(1).ToString
                Call fillOutStandingAutoAdjPur()

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillOutStandingAutoAdjPur()
        Dim DrAmount As String
        Dim CrAmount As String
        Dim InvAmount As String
        Dim ReturnAmount As String
        Dim x As String
        Dim CurrDebitBalance As String
        Dim InvBalance As String
        Dim CrProduct As String
        Try
            'Calculate out standing.. further from opening balance and than calculate from transaction till date.

            mytable = getSQLResult("select Sum(ODr),Sum(OCr) from tblAccountMaster  where AccountNo='" & Replace(AccountNo, "'", "''") & "' ", False)
            DrAmount = mytable.Rows(0).Item(0).ToString
            CrAmount = mytable.Rows(0).Item(1).ToString

            mytable = getSQLResult("select Sum(Credit) from tblDuesMaster where AccountNo ='" & Replace(AccountNo, "'", "''") & "' ", False)
            CrAmount = Val(CrAmount) + Val(mytable.Rows(0).Item(0).ToString)

            'Cash Book
            mytable = getSQLResult("select Sum(Debit),Sum(Credit),Sum(Disc) from tblCashBook where AcNo ='" & Replace(AccountNo, "'", "''") & "' ", False)
            ' Payments made and discounts received both reduce what is owed, so both go to the
            ' debit side.
            DrAmount = Val(DrAmount) + Val(mytable.Rows(0).Item(0).ToString)
            CrAmount = Val(CrAmount) + Val(mytable.Rows(0).Item(1).ToString)
            DrAmount = Val(DrAmount) + Val(mytable.Rows(0).Item(2).ToString)

            ' Returned-cheque rows are added here with sides swapped and subtracted below with
            ' sides unchanged, so the net effect moves each return's credit minus debit from the
            ' credit side to the debit side.
            mytable = getSQLResult("select Sum(Credit),Sum(Debit) from tblCashBook where AcNo ='" & Replace(AccountNo, "'", "''") & "' and ChequeReturn=True ", False)
            DrAmount = Val(DrAmount) + Val(mytable.Rows(0).Item(0).ToString)
            CrAmount = Val(CrAmount) + Val(mytable.Rows(0).Item(1).ToString)

            mytable = getSQLResult("select Sum(PayableAmount) from tblDebitNoteMaster where AccountNo ='" & Replace(AccountNo, "'", "''") & "' and Adjust='Y' and AdjustType='Adjust in A/c' ", False)
            DrAmount = Val(DrAmount) + Val(mytable.Rows(0).Item(0).ToString)

            ' Rows that name this account in AdjustBankNo are counted from the other side, with
            ' their debit as credit and their credit as debit.
            mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where AdjustBankNo ='" & Replace(AccountNo, "'", "''") & "' ", False)
            CrAmount = Val(CrAmount) + Val(mytable.Rows(0).Item(0).ToString)
            DrAmount = Val(DrAmount) + Val(mytable.Rows(0).Item(1).ToString)

            mytable = getSQLResult("select Sum(Credit),Sum(Debit) from tblCashBook where AcNo ='" & Replace(AccountNo, "'", "''") & "' and ChequeReturn=True ", False)
            CrAmount = Val(CrAmount) - Val(mytable.Rows(0).Item(0).ToString)
            DrAmount = Val(DrAmount) - Val(mytable.Rows(0).Item(1).ToString)

            ' The opening balance is cleared before the outcome is known, so a settled account
            ' ends at zero.
            getSQLResult("Update tblAccountMaster set ODr='0',OCr='0' where AccountNo='" & Replace(AccountNo, "'", "''") & "'", False)

            If Val(DrAmount) = Val(CrAmount) Then
                Exit Sub
            ElseIf Val(DrAmount) < Val(CrAmount) Then

                x = Val(DrAmount)
                InvAmount = Val(DrAmount)

                strQuery = "Select InvNo,Dated,DueDate,Credit,Company from tblDuesMaster where AccountNo='" & Replace(AccountNo, "'", "''") & "' order by Dated ,InvNo "
                mytable4 = getSQLResult(strQuery, False)

                j = mytable4.Rows.Count

                For i = 0 To j - 1

                    InvNo = mytable4.Rows(i).Item(0).ToString
                    Dated = mytable4.Rows(i).Item(1).ToString
                    DueDate = mytable4.Rows(i).Item(2).ToString
                    InvBalance = mytable4.Rows(i).Item(3).ToString
                    Company = mytable4.Rows(i).Item(4).ToString


                    ' A date that CDate cannot parse raises an error handled by the Catch below,
                    ' which ends processing for this account.
                    Dated = Format(CDate(Dated), "dd-MMM-yyyy")
                    If DueDate <> "" Then
                        DueDate = Format(CDate(DueDate), "dd-MMM-yyyy")
                    Else
                        DueDate = dtpFYear1.Text
                    End If

                    ' x is payments left after each bill; while it stays at or above zero the bill
                    ' is fully paid and InvAmount holds the remaining payment.
                    x = Val(x) - Val(InvBalance)
                    If Val(x) < 0 Then

                        If InvAmount = "" Then
                            InvAmount = "0.00"
                        End If

                        ' With payments of 1500 and bills of 1000, 800 and 400, the second bill
                        ' carries 800 - 500 = 300 and the third, after InvAmount is set to 0,
                        ' carries the full 400.
                        CurrBalance = Val(InvBalance) - Val(InvAmount)

                        CrProduct = Val(CurrBalance) * 365
                        Call AutoCodeDues()
                        strQuery = "Insert into tblDues(FYear,AccountNo,AccountName, DF,DuesId,InvNo, Dated, DueDate,Credit, Debit,OpDate,DrDays,DrProduct,CrDays,CrProduct,Company) values('" & FYear2 & "','" & Replace(AccountNo, "'", "''") & "','" & Replace(AccountName, "'", "''") & "','Purchase','" & DuesId & "','" & Replace(InvNo, "'", "''") & "','" & Dated & "','" & DueDate & "','" & CurrBalance & "','0.00','" & Dated & "','0','0.00','365','" & CrProduct & "','" & Replace(Company, "'", "''") & "')"
                        getSQLResult(strQuery, False)

                        InvAmount = "0"

                    Else
                        InvAmount = Val(x)
                    End If

                Next

            ElseIf Val(DrAmount) > Val(CrAmount) Then

                DrAmount = Val(DrAmount) - Val(CrAmount)
                Var1 = Val(DrAmount)
                Var2 = "0"
                getSQLResult("Update tblAccountMaster set ODr=' " & Var1 & " ',OCr='" & Var2 & "' where AccountNo='" & Replace(AccountNo, "'", "''") & "'", False)

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Function AutoCodeDues() As String

        Try

            ' The maximum is taken as text, which matches numeric order as long as each id has one
            ' letter and seven digits.
            mytable = getSQLResult("Select max(DuesId) from tblDues  ", False)
            DuesId = mytable.Rows(0).Item(0).ToString

            ' An empty table starts the series at D0000001.
            If DuesId = "" Then
                DuesId = "D0000001"
            Else
                Var1 = Mid(DuesId, 2, DuesId.Length)
                Var2 = Mid(DuesId, 1, 1)
                ' The first character is kept and the rest is incremented and padded to seven
                ' digits, so D0000041 becomes D0000042; the result is left in the DuesId field for
                ' the caller's insert.
                DuesId = Var2 & Format(CInt(Val(CDbl(Var1) + 1)), "0000000")
            End If
        Catch
            ' A suffix that is not numeric makes CDbl fail, and DuesId then keeps the maximum
            ' value read above.
            MsgBox(Err.Description)
        End Try
    End Function

End Class
