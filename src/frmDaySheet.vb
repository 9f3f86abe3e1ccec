Imports System.Data.OleDb
''' <summary>
''' Every voucher of one day (sales, purchase, cash book, credit and debit notes) in tblReports,
''' with the day's debit and credit totals and its cash receipts and payments, counted as
''' CashInHand counts them.
''' </summary>
Public Class frmDaySheet

    ''' <summary>
    ''' The day starts as MDIForm2.dtpToday's value, and only its date part is used when Go is
    ''' pressed.
    ''' </summary>
    Private Sub frmDaySheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpDate.Value = MDIForm2.dtpToday.Value
    End Sub

    ''' <summary>
    ''' Rebuilds tblReports for the chosen date. Sales rows are debits and count as cash receipts
    ''' when their mode is "CASH"; purchases are credits and cash payments; cash book rows carry
    ''' both sides; credit notes are credits and debit notes are debits, with no cash effect. For
    ''' example, a CASH sale of 500 and a Cash-mode cash book row with Debit 200 show receipts
    ''' 500.00 and payments 200.00.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            Dim Dated As Date = dtpDate.Value.Date
            Dim CashReceipt, CashPayment As Decimal
            ' tblReports is emptied first so that each Go shows only one day. If a later step
            ' throws, the rows inserted so far stay and the grid is not refilled.
            getSQLResultReports("Delete from tblReports", False)
            Dim Sales As New List(Of String)
            Sales.Add("tblSalesMaster")
            ' The second and third sales tables join the list only when their settings are exactly
            ' "True".
            If CalculateSales2Stock = "True" Then Sales.Add("tblSalesMaster2")
            If CalculateSales3Stock = "True" Then Sales.Add("tblSalesMaster3")
            For Each tbl As String In Sales
                For Each r As DataRow In ParamTable("Select InvNo,AccountName,InvMode,PayableAmount from " & tbl & " where Dated=? order by InvNo", Dated).Rows
                    AddRow("Sales", r, Val(r(3).ToString), 0)
                    If r(2).ToString = "CASH" Then CashReceipt = CashReceipt + Val(r(3).ToString)
                Next
            Next
            For Each r As DataRow In ParamTable("Select InvNo,AccountName,InvMode,PayableAmount from tblPurchaseMaster where Dated=? order by InvNo", Dated).Rows
                AddRow("Purchase", r, 0, Val(r(3).ToString))
                If r(2).ToString = "CASH" Then CashPayment = CashPayment + Val(r(3).ToString)
            Next
            For Each r As DataRow In ParamTable("Select EntryNo,AcName,Mode,Debit,Credit from tblCashBook where Dated=? order by EntryNo", Dated).Rows
                AddRow("Cash Book", r, Val(r(3).ToString), Val(r(4).ToString))
                ' For Cash-mode cash book rows, the Debit column is added to payments and the
                ' Credit column to receipts.
                If r(2).ToString = "Cash" Then
                    CashPayment = CashPayment + Val(r(3).ToString)
                    CashReceipt = CashReceipt + Val(r(4).ToString)
                End If
            Next
            For Each r As DataRow In ParamTable("Select InvNo,AccountName,InvMode,PayableAmount from tblCreditNoteMaster where Dated=? order by InvNo", Dated).Rows
                AddRow("Credit Note", r, 0, Val(r(3).ToString))
            Next
            For Each r As DataRow In ParamTable("Select InvNo,AccountName,InvMode,PayableAmount from tblDebitNoteMaster where Dated=? order by InvNo", Dated).Rows
                AddRow("Debit Note", r, Val(r(3).ToString), 0)
            Next
            lblCashReceipt.Text = Format(CashReceipt, "0.00")
            lblCashPayment.Text = Format(CashPayment, "0.00")
            Fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens conSoftReports if it is closed and leaves it open. OleDb binds "?" markers by
    ''' position, so the six parameters must stay in the order of the column list.
    ''' </summary>
    Private Sub AddRow(ByVal Particulars As String, ByVal r As DataRow, ByVal Dr As Decimal, ByVal Cr As Decimal)
        If conSoftReports.State = ConnectionState.Closed Then conSoftReports.Open()
        Dim cmd As New OleDbCommand("Insert into tblReports(T1,T2,T3,T4,C1,C2) values(?,?,?,?,?,?)", conSoftReports)
        cmd.Parameters.AddWithValue("?", Particulars)
        cmd.Parameters.AddWithValue("?", r(0).ToString)
        cmd.Parameters.AddWithValue("?", r(1).ToString)
        cmd.Parameters.AddWithValue("?", r(2).ToString)
        cmd.Parameters.AddWithValue("?", Dr)
        cmd.Parameters.AddWithValue("?", Cr)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' The six widths match the six aliased columns in order. Sum over an empty table gives NULL,
    ''' which ToString turns into an empty string and Val into 0, so a day with no vouchers shows
    ''' 0.00 on both sides.
    ''' </summary>
    Private Sub Fillgrid()
        mytable = getSQLResultReports("Select T1 as [Particulars],T2 as [No],T3 as [Account],T4 as [Mode],C1 as [Debit],C2 as [Credit] from tblReports", False)
        GridDaySheet.DataSource = mytable
        Dim ColumnWidth() As Integer = {110, 90, 280, 80, 110, 110}
        SetGridColWidth(mytable, GridDaySheet, ColumnWidth, "DaySheet")
        GridDaySheet.ReadOnly = True
        mytable = getSQLResultReports("Select Sum(C1),Sum(C2) from tblReports", False)
        lblDr.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
        lblCr.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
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

    ''' <summary>
    ''' Each value is bound by position to the next "?" in the SQL, with Nothing sent as an empty
    ''' string. The query runs on conSoft, while AddRow writes through conSoftReports.
    ''' </summary>
    Private Function ParamTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using dd As New OleDbDataAdapter(sql, conSoft)
            For Each value As Object In values
                dd.SelectCommand.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
            Next
            dd.Fill(table)
        End Using
        Return table
    End Function
End Class
