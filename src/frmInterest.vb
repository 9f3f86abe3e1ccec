' Builds an interest statement for one debtor or creditor account over the chosen date range.
' cmdGo checks the rate and grace days, empties the tblReports scratch table and resolves
' AccountNo from the chosen name. It then calls Opening, which adds an opening-balance row, and
' fillLedger2, which copies the period's dues and cash book rows into tblReports, shows them in
' the grid and runs Total, Interest and Print in that order. The steps share the AccountNo field,
' the reused mytable and the two link labels, which Total fills and Interest reads.
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Public Class frmInterest
    Dim strQuery As String
    Dim strQuery1 As String
    Dim rowcounter As Integer
    Dim mytable, mytable2, mytable3 As DataTable
    Dim var As String
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim flagCrAmount As Boolean = False
    Dim flagDrAmount As Boolean = False
    Dim FlagcomboInvNo As Boolean = False
    Dim reportdaStudent As OleDbDataAdapter
    Private FullPaid, DuplicateValue, AcGroup, DrAmt, CrAmt As String
    Private AccountNo As String
    Private AccountName As String
    ''' <summary>
    ''' Row buffers shared by Opening and fillLedger2; each loop pass overwrites them before
    ''' building its insert.
    ''' </summary>
    Private InvNo, Dated, DrAmount, CrAmount As String
    Private NetPaybleAmount As String
    ''' <summary>
    ''' The list is refilled on every focus, so switching between the debtor and creditor radio
    ''' buttons takes effect the next time the combo is entered. If neither button is checked, the
    ''' old items stay.
    ''' </summary>
    Private Sub cboAcName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        If rdoDebtor.Checked = True Then
            ModFunction.FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and  DeleteMode='N' order by AccountName ", "AccountName", "")
        ElseIf rdoCreditor.Checked = True Then
            ModFunction.FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' order by AccountName ", "AccountName", "")
        End If
        cboAcName.DroppedDown = True
    End Sub
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        If txtInterest.Text = "" Then
            MsgBox("Please enter Rate of Interest.")
            txtInterest.Focus()
            Exit Sub
        End If
        If txtGDays.Text = "" Then
            MsgBox("Please enter Grace Days.")
            txtGDays.Focus()
            Exit Sub
        End If
        ' Every later step reads or sums all of tblReports, so rows left from an earlier run would
        ' be counted again.
        getSQLResultReports("Delete from tblReports ", False)

        ' An unknown name leaves AccountNo empty, so the account queries that follow match no rows
        ' and the report has only zero totals.
        mytable = getSQLResult("Select AccountNo from tblAccountMaster where AccountName='" & cboAcName.Text.Replace("'", "''") & "'", False)
        If mytable.Rows.Count > 0 Then
            AccountNo = mytable.Rows(0).Item(0).ToString
        Else
            AccountNo = ""
        End If

        ' The firm name is stored before fillLedger2, which prints the report from tblCompany.
        getSQLResultReports("Update tblCompany set FirmName='" & FirmName.Replace("'", "''") & "'", False)
        Opening()
        fillLedger2()

    End Sub
    Private Sub Opening()
        Try
            Dim OpDebit, OpCredit, DrAcBalance, CrAcBalance, TotalDrDays, TotalCrDays As String
            ' The opening date is the day before From, so the opening sums cover everything up to
            ' that day and the period queries can start at From with >=.
            dtpOpDate1.Value = DateAdd(DateInterval.Day, -1, dtpFrom.Value)
            strQuery = "select Sum(Debit),Sum(Credit) from tblDuesMaster  where AccountNo='" & AccountNo.Replace("'", "''") & "' and Dated <= # " & dtpOpDate1.Text & "#"
            mytable = getSQLResult(strQuery, False)
            ' An empty match makes Sum return null, whose ToString is empty, and Val of an empty
            ' string is 0.
            OpDebit = Val(mytable.Rows(0).Item(0).ToString)
            OpCredit = Val(mytable.Rows(0).Item(1).ToString)

            strQuery = "select Sum(Debit),Sum(Credit) from tblCashBook  where AcNo='" & AccountNo.Replace("'", "''") & "' and  Dated <= # " & dtpOpDate1.Text & "#"
            mytable = getSQLResult(strQuery, False)
            OpDebit = Val(OpDebit) + Val(mytable.Rows(0).Item(0).ToString)
            OpCredit = Val(OpCredit) + Val(mytable.Rows(0).Item(1).ToString)
            ' The net balance is moved to a single side. For example, debits 1500 and credits 2000
            ' give "-500"; Mid drops the leading minus sign, so OpCredit becomes "500" and OpDebit
            ' becomes "0".
            DrAcBalance = Val(OpDebit) - Val(OpCredit)
            If Val(DrAcBalance) < "0" Then
                OpCredit = Mid(DrAcBalance, 2, DrAcBalance.Length)
                OpDebit = "0"
            Else
                OpDebit = DrAcBalance
                OpCredit = "0"
            End If

            DrAmount = OpDebit
            CrAmount = OpCredit

            ' The opening balance is treated as outstanding for a whole year, so its product is
            ' amount times 365. A 500 credit gives 182500.
            TotalDrDays = Val(DrAmount) * 365
            TotalCrDays = Val(CrAmount) * 365

            ' No opening row is written when both sides are zero. The ".Op" narration marks the
            ' row, which is dated at From.
            If Val(DrAmount) <> "0" Or Val(CrAmount) <> "0" Then
                strQuery = "Insert into tblReports(D1, T9,  C1,T2,C2,C3,T3,C4) values('" & dtpFrom.Text & "','.Op','" & DrAmount & "','365','" & TotalDrDays & "','" & CrAmount & "','365','" & TotalCrDays & "')"
                getSQLResultReports(strQuery, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub fillLedger2()
        Try
            Dim xTR As String
            Dim CrDays, DrDays, DrProd, CrProd As String

            gridLedger.DataSource = Nothing
            ' Days and product values are copied as already stored in tblDuesMaster and are not
            ' computed here.
            strQuery = "Select Dated,InvNo,Debit ,DrDays,DrProduct,Credit ,CrDays,CrProduct from tblDuesMaster where AccountNo='" & AccountNo.Replace("'", "''") & "'  and  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "# order by Dated  "
            mytable = getSQLResult(strQuery, False)
            For i = 0 To mytable.Rows.Count - 1
                ' The date is stored as dd-MMM-yyyy text, which is the form the grid and the
                ' report read back from D1.
                Dated = Format(CDate(mytable.Rows(i).Item(0).ToString), "dd-MMM-yyyy")
                InvNo = mytable.Rows(i).Item(1).ToString
                DrAmount = mytable.Rows(i).Item(2).ToString
                DrDays = mytable.Rows(i).Item(3).ToString
                DrProd = mytable.Rows(i).Item(4).ToString
                CrAmount = mytable.Rows(i).Item(5).ToString
                CrDays = mytable.Rows(i).Item(6).ToString
                CrProd = mytable.Rows(i).Item(7).ToString
                getSQLResultReports("Insert into tblReports(D1,T9,C1,T1,C2,C3,T2,C4) values('" & Dated & "','" & InvNo.Replace("'", "''") & "','" & DrAmount.Replace("'", "''") & "','" & DrDays.Replace("'", "''") & "','" & DrProd.Replace("'", "''") & "','" & CrAmount.Replace("'", "''") & "','" & CrDays.Replace("'", "''") & "','" & CrProd.Replace("'", "''") & "')", False)
            Next
            ' Cash book rows use EntryNo in the narration column T9, in the place of an invoice
            ' number.
            strQuery = "Select Dated,EntryNo,Debit,DrDays,DrProduct,Credit ,CrDays,CrProduct from tblCashBook where AcNo='" & AccountNo.Replace("'", "''") & "'  and  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "# order by Dated"
            mytable = getSQLResult(strQuery, False)
            For i = 0 To mytable.Rows.Count - 1
                Dated = Format(CDate(mytable.Rows(i).Item(0).ToString), "dd-MMM-yyyy")
                InvNo = mytable.Rows(i).Item(1).ToString
                DrAmount = mytable.Rows(i).Item(2).ToString
                DrDays = mytable.Rows(i).Item(3).ToString
                DrProd = mytable.Rows(i).Item(4).ToString
                CrAmount = mytable.Rows(i).Item(5).ToString
                CrDays = mytable.Rows(i).Item(6).ToString
                CrProd = mytable.Rows(i).Item(7).ToString
                getSQLResultReports("Insert into tblReports(D1,T9,C1,T1,C2,C3,T2,C4) values('" & Dated & "','" & InvNo.Replace("'", "''") & "','" & DrAmount.Replace("'", "''") & "','" & DrDays.Replace("'", "''") & "','" & DrProd.Replace("'", "''") & "','" & CrAmount.Replace("'", "''") & "','" & CrDays.Replace("'", "''") & "','" & CrProd.Replace("'", "''") & "')", False)
            Next
            ' Rows from both sources are read back under ledger headings and ordered by D1 and
            ' then T9.
            xTR = "Select D1 as [Dated],T9 as [Narration], C1 as[DrAmount], T1 as [DrDays], C2 as [DrProd], C3 as [CrAmount],T2 as [CrDays],C4 as [CrProd] from tblReports order by D1,T9"
            Dim dt As Object = New System.Data.DataTable
            dt = getSQLResultReports(xTR, False)
            gridLedger.DataSource = dt
            ' One width for each of the eight selected columns, in query order.
            Dim arr() As Integer = {80, 80, 90, 50, 100, 90, 50, 100}
            ModFunction.SetGridColWidth(dt, gridLedger, arr, "Ralridex")
            gridLedger.ReadOnly = True
            ' The order matters. Total fills the labels that Interest reads, and Interest writes
            ' the summary columns that Print reads from tblReports.
            Total()
            Interest()
            Print()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Total()
        Try

            ' C2 holds debit products and C4 holds credit products, so both labels show product
            ' totals rather than plain amounts.
            mytable = getSQLResultReports("select Sum(C2),Sum(C4) from tblReports  ", False)
            LnkPaybleAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            LnkPaidAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Interest()
        ' A failing statement is skipped and the next one runs, so its variable keeps its earlier
        ' value or stays Nothing.
        On Error Resume Next
        Dim NetSales As String
        Dim NetPurchase As String
        Dim AvgRate, AvgRate1 As String
        Dim CreditNote As String
        Dim DebitNote As String
        Dim Balance As String
        Dim OSAmt As String
        Dim AvgBal As String
        Dim Rate As String
        Dim AvgInterest As String
        Dim ActualInterest As String
        mytable = getSQLResult("select Sum(PayableAmount) from tblSalesMaster where InvMode='CREDIT' and AccountNo='" & AccountNo.Replace("'", "''") & "' ", False)
        NetSales = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        mytable = getSQLResult("select Sum(PayableAmount) from tblPurchaseMaster where InvMode='CREDIT' and AccountNo='" & AccountNo.Replace("'", "''") & "' ", False)
        ' NetSales adds the account's credit purchases to its credit sales.
        NetSales = Format(CDec(Val(NetSales) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        mytable = getSQLResult("select Sum(PayableAmount) from tblCreditNoteMaster where AdjustType='Adjust in A/c'  and AccountNo='" & AccountNo.Replace("'", "''") & "' ", False)
        CreditNote = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        mytable = getSQLResult("select Sum(PayableAmount) from tblDebitNoteMaster where AdjustType='Adjust in A/c'  and AccountNo='" & AccountNo.Replace("'", "''") & "' ", False)
        DebitNote = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        ' Balance is NetSales less both note totals. Only CreditNote is also written to the
        ' report.
        Balance = Val(NetSales) - Val(CreditNote) - Val(DebitNote)
        ' Outstanding product is debit minus credit for a debtor and the reverse for a creditor.
        If rdoDebtor.Checked = True Then
            OSAmt = Format(CDec(Val(LnkPaybleAmount.Text) - Val(LnkPaidAmount.Text)), "0.00")
        Else
            OSAmt = Format(CDec(Val(LnkPaidAmount.Text) - Val(LnkPaybleAmount.Text)), "0.00")
        End If
        ' Worked example: OSAmt 365000 gives AvgBal 1000.00. At a rate of 12 this gives
        ' AvgInterest 120.00. With NetSales 50000 and 15 grace days, Rate is 50000*12/100/365*15 =
        ' 246.58, so ActualInterest is -126.58.
        AvgBal = Format(CDec(Val(OSAmt) / 365), "0.00")
        AvgInterest = Format(CDec(Val(AvgBal) * Val(txtInterest.Text) / 100), "0.00")
        Rate = Format(CDec(Val(NetSales * Val(txtInterest.Text) / 100 / 365) * Val(txtGDays.Text)), "0.00")
        ActualInterest = Format(CDec(Val(AvgInterest) - Val(Rate)), "0.00")
        ' AvgRate is AvgInterest over one day's interest on NetSales; in the example, 120 / 16.44
        ' gives 7.30. If NetSales is 0 the division is not finite and CDec fails, so AvgRate stays
        ' Nothing. Nothing compares equal to "", so the next line sets it to "0".
        AvgRate = Format(CDec(Val(AvgInterest) / Val(NetSales * Val(txtInterest.Text) / 100 / 365)), "0.00")

        If AvgRate = "" Then AvgRate = "0"
        mytable = getSQLResult("Select Address1 from tblAccountMaster where AccountNo='" & AccountNo.Replace("'", "''") & "'", False)
        ' The label combines the combo text with Address1. If no row is found, the statement is
        ' skipped and AccountName keeps its previous value.
        AccountName = cboAcName.Text & ", " & mytable.Rows(0).Item(0).ToString

        ' With no Where clause, every tblReports row gets the same summary values, so the report
        ' can print them beside any ledger row. N1 is numeric and is left unquoted.
        strQuery = "Update tblReports set C5='" & NetSales & "',C6='" & CreditNote & "',C7='" & Balance & "' ,C8='" & OSAmt & "',C9='" & AvgBal & "',T8='" & AvgInterest & "',T3='" & Rate & "',T4='" & ActualInterest & "',T5='" & AccountName.Replace("'", "''") & "',T6='" & AvgRate & "',T7='" & txtInterest.Text.Replace("'", "''") & "',N1=" & Val(txtGDays.Text) & " "
        getSQLResultReports(strQuery, False)

        ' AccountNo is reused to hold the period caption for tblCompany.FH1. cmdGo looks up the
        ' account number again before the next run, so the caption does not reach a later query.
        AccountNo = "Period from " & dtpFrom.Text & " to " & dtpTo.Text
        getSQLResultReports("Update tblCompany set FH1='" & AccountNo.Replace("'", "''") & "'", False)
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as text. When it is "True", MsgExitWindow is expected to set
        ' Answer before the check.
        If ExitAlert = "True" Then
            ModFunction.MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    Private Sub cboAcName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAcName.KeyDown
        ' Enter moves on to Go; Left goes back to the grace days box.
        If e.KeyCode = Keys.Enter Then
            cmdGo.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtGDays.Focus()
        End If
    End Sub
    Private Sub cboAcName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.SelectedIndexChanged
        ' Selecting an account sets AccountNo at once, and cmdGo resolves it again from the name
        ' when the report is run.
        loadindividualAccount("Select * from tblAccountMaster where AccountName = '" & cboAcName.Text.Replace("'", "''") & "'")
    End Sub
    ''' <summary>
    ''' Only the first matching row is used; if none matches, AccountNo is empty. Errors are
    ''' reported through Err.Description instead of an exception object.
    ''' </summary>
    Private Sub loadindividualAccount(ByVal strsql As String)
        Try
            Dim adp As OleDbDataAdapter
            Dim dlist As DataSet
            Dim dr As DataRow
            dlist = New DataSet
            dlist.Clear()
            adp = New OleDbDataAdapter(strsql, conSoft)
            adp.Fill(dlist, "tblAccountMaster")
            If dlist.Tables("tblAccountMaster").Rows.Count > 0 Then
                dr = dlist.Tables("tblAccountMaster").Rows(0)
                AccountNo = dr.Item("AccountNo").ToString
            Else
                AccountNo = ""
            End If
            adp.Dispose()
            dlist.Dispose()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Reprints whatever tblReports currently holds, without computing it again.
        Print()
    End Sub
    Private Sub Print()
        Try
            Dim rptDoc1 As CryInterest001
            Dim frm1 As frmReport
            rptDoc1 = New CryInterest001
            frm1 = New frmReport
            Dim ds As DataSet
            ' The unjoined FROM pairs every tblCompany row with every tblReports row, so the
            ' company heading fields are available on each ledger line.
            strQuery1 = "SELECT * FROM tblCompany, tblReports order by D1,T9"
            strQuery2 = "SELECT * FROM tblCompany"

            ds = New DataSet
            report1 = New OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(ds, "QryReports")
            report1.Dispose()
            report2 = New OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()
            ds.Dispose()
            ' The report's first table gets the whole DataSet, which holds both QryReports and
            ' QryCompany.
            rptDoc1.Database.Tables(0).SetDataSource(ds)
            frm1.CRV1.ReportSource = rptDoc1
            frm1.CRV1.RefreshReport()
            ' The viewer is shown and the report is also sent straight to the printer.
            frm1.Show()
            frm1.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmInterest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdoDebtor.Checked = True
        AccountNo = ""
        ' The range defaults to the financial year set on MDIForm2.
        dtpFrom.Value = MDIForm2.dtpFYear1.Value
        dtpTo.Value = MDIForm2.dtpFYear2.Value
        txtInterest.Focus()
    End Sub

    Private Sub txtInterest_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInterest.KeyDown
        nonNumberEntered = False
        ' Allowed keys are top-row digits without Shift, keypad digits, Backspace (8), keypad
        ' decimal and period. For example, Shift+5 is flagged, because Shift fails the first test
        ' and 53 is outside 96 to 105.
        If Not ((e.KeyCode >= 48 AndAlso e.KeyCode <= 57)) OrElse e.Shift Then
            If Not ((e.KeyCode >= 96 AndAlso e.KeyCode <= 105)) Then
                If e.KeyCode <> 8 AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            txtGDays.Focus()
        End If
    End Sub

    Private Sub txtInterest_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInterest.KeyPress
        ' KeyPress follows KeyDown for the same key, so the flag set there decides whether the
        ' character is dropped.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtGDays_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGDays.KeyDown
        nonNumberEntered = False
        ' This is the same filter as the rate box, so a decimal point can still be typed. Interest
        ' reads the value with Val, and N1 stores Val of it.
        If Not ((e.KeyCode >= 48 AndAlso e.KeyCode <= 57)) OrElse e.Shift Then
            If Not ((e.KeyCode >= 96 AndAlso e.KeyCode <= 105)) Then
                If e.KeyCode <> 8 AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' Enter moves on to the account combo; Up goes back to the rate box.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            cboAcName.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtInterest.Focus()
        End If
    End Sub

    Private Sub txtGDays_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGDays.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
End Class
