Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class frmGSTReconciliation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings the party details of the period's documents in line with the account master, as
    ''' frmAccountMaster does for one account when it is saved: the GSTIN goes into Tin/GSTIN, the
    ''' state and state code follow the account, and sales get their return type again (b2b with a
    ''' GSTIN; without one b2cl above 250000 and b2cs otherwise, as the sales screens decide it).
    ''' </summary>
    Friend Sub UpdateGSTIN()
        Try
            ' Keyed by AccountNo as text, so a duplicate AccountNo keeps the last row read; each
            ' row holds AccountNo, GSTIN, State and StateCode in items 0 to 3.
            Dim Accounts As New Dictionary(Of String, DataRow)
            For Each Row As DataRow In getSQLResult("select AccountNo,GSTIN,State,StateCode from tblAccountMaster", False).Rows
                Accounts(Row.Item(0).ToString) = Row
            Next
            ' Only the date part of each picker is used, and both ends of the range are inclusive
            ' in the queries below.
            Dim Date1 As Date = DtpDate1.Value.Date
            Dim Date2 As Date = dtpDate2.Value.Date
            ' The suffix picks the table pair, so the loop covers tblSalesMaster, tblSalesMaster2
            ' and tblSalesMaster3 with their matching detail tables.
            For Each Book As String In New String() {"", "2", "3"}
                For Each Row As DataRow In TableWithValues("select InvNo,AccountNo,VatOnAmt from tblSalesMaster" & Book & " where Dated>=? and Dated<=?", Date1, Date2).Rows
                    ' Invoices whose account is not in the master are left as they are.
                    If Accounts.ContainsKey(Row.Item(1).ToString) Then
                        Dim Account As DataRow = Accounts(Row.Item(1).ToString)
                        Dim PartyGSTIN As String = Account.Item(1).ToString
                        Dim Kind As String = "b2b"
                        If PartyGSTIN = "" Then
                            ' Val reads VatOnAmt, so 300000 gives b2cl while exactly 250000 gives
                            ' b2cs, because the test is strictly greater than.
                            If Val(Row.Item(2).ToString) > 250000 Then Kind = "b2cl" Else Kind = "b2cs"
                        End If
                        ' These updates match on InvNo across the whole table, not only on rows
                        ' inside the date range.
                        RunWithValues("Update tblSalesMaster" & Book & " set Tin=?,ReturnType=? where InvNo=?", PartyGSTIN, Kind, Row.Item(0).ToString)
                        RunWithValues("Update tblSalesDetails" & Book & " set GSTIN=?,ReturnType=? where InvNo=?", PartyGSTIN, Kind, Row.Item(0).ToString)
                        ' An empty state code in the master leaves the invoice's State and
                        ' StateCode as they were.
                        If Account.Item(3).ToString <> "" Then
                            RunWithValues("Update tblSalesMaster" & Book & " set State=?,StateCode=? where InvNo=?", Account.Item(2).ToString, Account.Item(3).ToString, Row.Item(0).ToString)
                            RunWithValues("Update tblSalesDetails" & Book & " set StateCode=? where InvNo=?", Account.Item(3).ToString, Row.Item(0).ToString)
                        End If
                    End If
                Next
            Next
            ' Here the updates run per account over the date range rather than per document, so
            ' each account in the master costs up to six updates whether or not it has documents.
            For Each Account As DataRow In Accounts.Values
                For Each Table As String In New String() {"tblPurchaseMaster", "tblCreditNoteMaster", "tblDebitNoteMaster"}
                    RunWithValues("Update " & Table & " set Tin=? where AccountNo=? and Dated>=? and Dated<=?", Account.Item(1).ToString, Account.Item(0).ToString, Date1, Date2)
                    If Account.Item(3).ToString <> "" Then
                        RunWithValues("Update " & Table & " set State=?,StateCode=? where AccountNo=? and Dated>=? and Dated<=?", Account.Item(2).ToString, Account.Item(3).ToString, Account.Item(0).ToString, Date1, Date2)
                    End If
                Next
            Next
            ' The flag is set only when every update has finished; an error skips it, and the
            ' updates already run stay in place.
            FlagGSTIN = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' HSN-code reconciliation for the period: for each code of the HSN/SAC master, what came in
    ''' (purchases) against what went out (sales of both sales tables, in the chosen sales book),
    ''' quantity, taxable value and tax (IGST + CGST + SGST), and the tax left to pay. Shown in
    ''' gridLedger from tblReports.
    ''' </summary>
    Private Sub HSN()
        Try
            ' Old report rows are cleared first, so the grid shows only this run.
            getSQLResultReports("Delete from tblReports", False)
            Dim Book As String = ""
            ' OleDb binds ? by position, so this extra placeholder's value must be added after the
            ' code and the two dates.
            If cboDetailsFrom.Text <> "All" Then Book = " and DetailsFrom=?"
            Dim Date1 As Date = DtpDate1.Value.Date
            Dim Date2 As Date = dtpDate2.Value.Date
            For Each Code As DataRow In getSQLResult("select Name,C1 from tblGeneralMaster where Groupp='HSN Code' or Groupp='SAC Code' order by Name", False).Rows
                ' Sum over no rows gives nulls, whose text is empty, so Val turns them into 0
                ' below.
                Dim Purchase As DataRow = TableWithValues("Select Sum(Qty),Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblPurchaseDetails where HSNCode=? and Dated>=? and Dated<=?", Code.Item(0).ToString, Date1, Date2).Rows(0)
                ' Index 0 is quantity, 1 the taxable value and 2 to 4 the three tax parts, summed
                ' over both sales tables.
                Dim Sales(4) As Double
                For Each Table As String In New String() {"tblSalesDetails", "tblSalesDetails3"}
                    Dim Values As New List(Of Object) From {Code.Item(0).ToString, Date1, Date2}
                    If Book <> "" Then Values.Add(cboDetailsFrom.Text)
                    Dim Sale As DataRow = TableWithValues("Select Sum(Qty),Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from " & Table & " where HSNCode=? and Dated>=? and Dated<=?" & Book, Values.ToArray).Rows(0)
                    For k = 0 To 4
                        Sales(k) = Sales(k) + Val(Sale.Item(k).ToString)
                    Next
                Next
                Dim PurchaseTax As Double = Val(Purchase.Item(2).ToString) + Val(Purchase.Item(3).ToString) + Val(Purchase.Item(4).ToString)
                Dim SalesTax As Double = Sales(2) + Sales(3) + Sales(4)
                ' A code is listed only when it has a quantity or a taxable value on either side;
                ' tax alone does not add a row.
                If Val(Purchase.Item(0).ToString) <> 0 Or Val(Purchase.Item(1).ToString) <> 0 Or Sales(0) <> 0 Or Sales(1) <> 0 Then
                    Using Cmd As New OleDbCommand("Insert into tblReports(T1,T2,C1,C2,C3,C4,C5,C6,C7) values(?,?,?,?,?,?,?,?,?)", conSoftReports)
                        ' Values must follow the order T1 to C7. For example, a purchase tax of
                        ' 900 and a sales tax of 1500 give 600 in C7.
                        For Each Value As Object In New Object() {Code.Item(0).ToString, Code.Item(1).ToString, Val(Purchase.Item(0).ToString), Val(Purchase.Item(1).ToString), PurchaseTax, Sales(0), Sales(1), SalesTax, SalesTax - PurchaseTax}
                            Cmd.Parameters.AddWithValue("?", Value)
                        Next
                        Cmd.ExecuteNonQuery()
                    End Using
                End If
            Next
            ' The column aliases become the grid headings.
            gridLedger.DataSource = getSQLResultReports("Select T1 as [HSN Code],T2 as [Description],C1 as [Purchase Qty],C2 as [Purchase Taxable],C3 as [Purchase Tax],C4 as [Sales Qty],C5 as [Sales Taxable],C6 as [Sales Tax],C7 as [Tax Payable] from tblReports order by SL", False)
            gridLedger.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the rows GSTR1_Type2 / GSTR2_Type2 left in tblReports, under the heading they set in
    ''' tblComPany, through the GST report in the report window (as frmGSTSummary prints).
    ''' </summary>
    Private Sub Print()
        Try
            Dim RepDoc As New CryGST001
            Dim FrmReport As New frmReport
            Dim Ds As New DataSet
            ' With no join condition, each tblReports row is paired with every tblCompany row, and
            ' both results go into one DataSet under the names the report reads.
            report1 = New OleDbDataAdapter("SELECT * FROM tblCompany, tblReports order by SL", conSoftReports)
            report1.Fill(Ds, "QryReports")
            report1.Dispose()
            report2 = New OleDbDataAdapter("SELECT * FROM tblCompany", conSoftReports)
            report2.Fill(Ds, "QryCompany")
            report2.Dispose()
            ' Only the report's first table is given the data set.
            RepDoc.Database.Tables(0).SetDataSource(Ds)
            With FrmReport
                .CRV1.ReportSource = RepDoc
                .CRV1.RefreshReport()
                ' The window is shown before PrintReport is called on its viewer.
                .Show()
                .CRV1.PrintReport()
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.GotFocus
        ' Opening the list on focus lets the user pick a type without clicking the arrow.
        cboType.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Runs a select on conSoft with Values bound in order to the ? placeholders; callers that read
    ''' Rows(0) rely on their aggregate queries always returning one row.
    ''' </summary>
    Private Function TableWithValues(ByVal Sql As String, ByVal ParamArray Values() As Object) As DataTable
        Dim Table As New DataTable
        Using Adapter As New OleDbDataAdapter(Sql, conSoft)
            For Each Value As Object In Values
                Adapter.SelectCommand.Parameters.AddWithValue("?", Value)
            Next
            Adapter.Fill(Table)
        End Using
        Return Table
    End Function

    ''' <summary>
    ''' Binds Values the same way for statements with no result, so their count and order must match
    ''' the placeholders.
    ''' </summary>
    Private Sub RunWithValues(ByVal Sql As String, ByVal ParamArray Values() As Object)
        Using Cmd As New OleDbCommand(Sql, conSoft)
            For Each Value As Object In Values
                Cmd.Parameters.AddWithValue("?", Value)
            Next
            Cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
