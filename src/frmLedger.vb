Imports System.Data.OleDb
''' <summary>
''' The ledger of one account for a period: the opening balance, then every bill (tblDuesMaster),
''' cash-book entry (tblCashBook, with its discount; for a bank, the cheques adjusted in it) and
''' credit or debit note adjusted in the account, with the running balance. The rows are kept in
''' tblLedger, which CryLedger001 prints.
''' </summary>
Public Class frmLedger
    ''' <summary>
    ''' Filled by cmdGo_Click from the chosen account's tblAccountMaster row. Entries reads
    ''' AccountNo and Groupp, and InsertLedger writes AccountNo, AccountName and Station into every
    ''' tblLedger row.
    ''' </summary>
    Private AccountNo, AccountName, Groupp, Station As String

    Private Sub frmLedger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The period defaults to run from the financial year's start date, read from MDIForm2, up
        ' to today's date.
        dtpFrom.Value = MDIForm2.dtpFYear1.Value
        dtpTo.Value = MDIForm2.dtpToday.Value
    End Sub

    Private Sub cboAcName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        ' The list is reloaded each time the box gains focus, so accounts added since the last
        ' load appear. It lists only accounts whose DeleteMode is 'N', in name order.
        FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster where DeleteMode='N' order by AccountName", "AccountName", "")
    End Sub

    Private Sub cboAcName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAcName.KeyDown
        If e.KeyCode = Keys.Enter Then dtpFrom.Focus()
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        If cboAcName.Text = "" Then
            MsgBox("Please select Account Name")
            cboAcName.Focus()
            Exit Sub
        End If
        ' The name is looked up again because the combo text can be typed. If several accounts
        ' share the name, the first row returned is used.
        Dim acc As DataTable = ParamTable("Select AccountNo,AccountName,Groupp,ODr,OCr,Station from tblAccountMaster where AccountName=?", cboAcName.Text)
        If acc.Rows.Count = 0 Then
            MsgBox("Invalid Account Name")
            cboAcName.Focus()
            Exit Sub
        End If
        AccountNo = acc.Rows(0).Item("AccountNo").ToString
        AccountName = acc.Rows(0).Item("AccountName").ToString
        Groupp = acc.Rows(0).Item("Groupp").ToString
        Station = acc.Rows(0).Item("Station").ToString
        Try
            ' tblLedger holds only the latest ledger. Clearing it first keeps rows from an earlier
            ' run out of the grid and the printed report, which both read the whole table.
            ExecuteWithParameters("Delete from tblLedger")
            ' Every entry of the account, in date order; those before the period make the opening.
            Dim rows As DataTable = Entries()
            ' Val turns a blank or non-numeric opening amount into 0.
            Dim OpDr As Decimal = Val(acc.Rows(0).Item("ODr").ToString)
            Dim OpCr As Decimal = Val(acc.Rows(0).Item("OCr").ToString)
            ' Entries dated before the From date fold into the opening totals. For example, ODr
            ' 1000 with an earlier bill of 500 Dr and an earlier receipt of 300 Cr gives OpDr 1500
            ' and OpCr 300.
            For Each r As DataRow In rows.Select("Dated < #" & Format(dtpFrom.Value.Date, "MM/dd/yyyy") & "#")
                OpDr = OpDr + r("Dr") : OpCr = OpCr + r("Cr")
            Next
            ' A positive balance is Dr and a negative one is Cr. With the totals above, 1500 - 300
            ' = 1200 Dr.
            Dim Balance As Decimal = OpDr - OpCr
            Dim Sl As Integer = 1
            ' The opening row takes serial 1 and the From date. A negative balance goes to Cr as a
            ' positive amount, and a zero balance shows 0 on both sides.
            InsertLedger(Sl, dtpFrom.Value.Date, "", "Opening Balance", IIf(Balance > 0, Balance, 0), IIf(Balance < 0, -Balance, 0), Balance)
            ' Within the period, entries are sorted by date, then Kind (bills 1, cash book 2,
            ' credit notes 3, debit notes 4), then No compared as text. The running balance
            ' follows this order.
            For Each r As DataRow In rows.Select("Dated >= #" & Format(dtpFrom.Value.Date, "MM/dd/yyyy") & "# and Dated <= #" & Format(dtpTo.Value.Date, "MM/dd/yyyy") & "#", "Dated, Kind, No")
                Sl = Sl + 1
                ' Starting from 1200, a row with Dr 0 and Cr 200 gives 1000, which is stored as
                ' "1000.00 Dr".
                Balance = Balance + r("Dr") - r("Cr")
                InsertLedger(Sl, r("Dated"), r("No").ToString, r("Narration").ToString, r("Dr"), r("Cr"), Balance)
            Next
            Fillgrid()
        Catch ex As Exception
            ' Rows inserted before a failure stay in tblLedger, and only the message is shown.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The account's bills, cash-book entries and adjusted notes, one row each, with Dr and Cr.
    ''' </summary>
    Private Function Entries() As DataTable
        ' Kind exists only to order entries that fall on the same date.
        Dim rows As New DataTable
        rows.Columns.Add("Dated", GetType(Date))
        rows.Columns.Add("Kind", GetType(Integer))
        rows.Columns.Add("No", GetType(String))
        rows.Columns.Add("Narration", GetType(String))
        rows.Columns.Add("Dr", GetType(Decimal))
        rows.Columns.Add("Cr", GetType(Decimal))
        For Each r As DataRow In ParamTable("Select Dated,InvNo,DF,Debit,Credit from tblDuesMaster where AccountNo=?", AccountNo).Rows
            AddEntry(rows, r(0), 1, r(1).ToString, r(2).ToString, r(3), r(4))
        Next
        For Each r As DataRow In ParamTable("Select Dated,EntryNo,Mode,Debit,Credit,Disc,Remarks1 from tblCashBook where AcNo=?", AccountNo).Rows
            AddEntry(rows, r(0), 2, r(1).ToString, Trim(r(2).ToString & " " & r(6).ToString), r(3), r(4))
            ' The cash-book discount counts as a credit for Sundry Debtors and as a debit for the
            ' other groups, as the A/c summaries count it.
            If Val(r(5).ToString) <> 0 Then
                If Groupp = "Sundry Debtors" Then
                    AddEntry(rows, r(0), 2, r(1).ToString, "Discount", 0, r(5))
                Else
                    AddEntry(rows, r(0), 2, r(1).ToString, "Discount", r(5), 0)
                End If
            End If
        Next
        ' A bank's side of the cheque entries adjusted in it: the entry's credit is the bank's debit,
        ' its debit and bank charges the bank's credit, as CurrentBalance counts them.
        For Each r As DataRow In ParamTable("Select Dated,EntryNo,Mode,Credit,Debit,BankCharges,AcName,Remarks1 from tblCashBook where AdjustBankNo=?", AccountNo).Rows
            AddEntry(rows, r(0), 2, r(1).ToString, Trim(r(2).ToString & " " & r(6).ToString & " " & r(7).ToString), r(3), Val(r(4).ToString) + Val(r(5).ToString))
        Next
        For Each r As DataRow In ParamTable("Select Dated,InvNo,PayableAmount from tblCreditNoteMaster where AccountNo=? and Adjust='Y' and AdjustType='Adjust in A/c'", AccountNo).Rows
            AddEntry(rows, r(0), 3, r(1).ToString, "Credit Note", 0, r(2))
        Next
        For Each r As DataRow In ParamTable("Select Dated,InvNo,PayableAmount from tblDebitNoteMaster where AccountNo=? and Adjust='Y' and AdjustType='Adjust in A/c'", AccountNo).Rows
            AddEntry(rows, r(0), 4, r(1).ToString, "Debit Note", r(2), 0)
        Next
        Return rows
    End Function

    Private Sub AddEntry(ByVal rows As DataTable, ByVal Dated As Object, ByVal Kind As Integer, ByVal No As String, ByVal Narration As String, ByVal Dr As Object, ByVal Cr As Object)
        ' Rows whose date IsDate rejects are dropped from both the opening and the period. This
        ' includes a null date, whose ToString is empty.
        If Not IsDate(Dated.ToString) Then Exit Sub
        ' The time of day is cut off so the From and To filters compare whole days. Val makes null
        ' or blank amounts 0.
        rows.Rows.Add(CDate(Dated.ToString).Date, Kind, No, Narration, CDec(Val(Dr.ToString)), CDec(Val(Cr.ToString)))
    End Sub

    Private Sub InsertLedger(ByVal Sl As Integer, ByVal Dated As Date, ByVal InvNo As String, ByVal Narration As String, ByVal Dr As Decimal, ByVal Cr As Decimal, ByVal Balance As Decimal)
        ' The sign becomes a suffix: -250 gives "250.00 Cr", and 0 gives "0.00 Dr".
        Dim CurrBalance As String = Format(Math.Abs(Balance), "0.00") & IIf(Balance < 0, " Cr", " Dr")
        ' AreaSL stores the serial padded to five digits, for example 7 becomes "00007", so
        ' sorting it as text keeps entry order. Dates and amounts are stored as formatted text.
        ExecuteWithParameters("Insert into tblLedger(AccountNo,AccountName,Station,AreaSL,InvNo,Dated,Narration,DrAmount,CrAmount,CurrBalance) values(?,?,?,?,?,?,?,?,?,?)", _
                              AccountNo, AccountName, Station, Format(Sl, "00000"), InvNo, Format(Dated, "dd-MMM-yy"), Narration, Format(Dr, "0.00"), Format(Cr, "0.00"), CurrBalance)
    End Sub

    Private Sub Fillgrid()
        ' Ordering by AreaSL shows the rows in the order InsertLedger wrote them.
        mytable = ParamTable("Select Dated,InvNo,Narration,DrAmount as [Debit],CrAmount as [Credit],CurrBalance as [Balance] from tblLedger order by AreaSL")
        GridLedger.DataSource = mytable
        Dim ColumnWidth() As Integer = {90, 90, 300, 110, 110, 130}
        SetGridColWidth(mytable, GridLedger, ColumnWidth, "Ledger")
        GridLedger.ReadOnly = True
        ' The totals include the opening row, so Dr minus Cr equals the last running balance. For
        ' example, opening 1200 Dr plus one Cr 200 entry gives 1200 and 200, shown as "1000.00
        ' Dr".
        Dim Dr, Cr As Decimal
        For Each r As DataRow In mytable.Rows
            Dr = Dr + Val(r("Debit").ToString)
            Cr = Cr + Val(r("Credit").ToString)
        Next
        lblDr.Text = Format(Dr, "0.00")
        lblCr.Text = Format(Cr, "0.00")
        lblBalance.Text = Format(Math.Abs(Dr - Cr), "0.00") & IIf(Dr - Cr < 0, " Cr", " Dr")
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            Dim objRpt As New CryLedger001
            Dim objfrm As New frmReport
            Dim ds As New DataSet
            ' The cross join repeats each tblLedger row once per tblCompany row, so a single
            ' company row gives each ledger row once.
            report1 = New OleDbDataAdapter("SELECT * FROM tblCompany, tblLedger order by Station,AreaSl,InvNo", conSoft)
            report1.Fill(ds, "QryLedger")
            report1.Dispose()
            report2 = New OleDbDataAdapter("SELECT * FROM tblCompany", conSoft)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()
            ds.Dispose()
            objRpt.Database.Tables(0).SetDataSource(ds)
            objfrm.CRV1.ReportSource = objRpt
            objfrm.CRV1.RefreshReport()
            objfrm.Show()
            ' The report is shown and also sent straight to the printer.
            objfrm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared with the text "True". When it matches, the form closes only if
        ' Answer is Yes after MsgExitWindow.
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

    Private Function ParamTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        ' OleDb parameters are positional, so values must come in the order of the ? marks.
        ' Nothing is sent as an empty string. Fill opens a closed connection and closes it again.
        Using dd As New OleDbDataAdapter(sql, conSoft)
            For Each value As Object In values
                dd.SelectCommand.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
            Next
            dd.Fill(table)
        End Using
        Return table
    End Function

    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        ' The connection is opened if closed and left open afterwards, unlike ParamTable's Fill.
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDbCommand(sql, conSoft)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
        cmd.ExecuteNonQuery()
    End Sub
End Class
