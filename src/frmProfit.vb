Imports System.Data.OleDb
''' <summary>
''' The profit the sales lines of a period carry (tblSalesDetails.Profit, which the sales screens
''' work out from the sale and net rates), invoice by invoice or product by product.
''' </summary>
Public Class frmProfit

    ''' <summary>
    ''' The report starts invoice by invoice, covering the range from MDIForm2's financial-year
    ''' start to its current date.
    ''' </summary>
    Private Sub frmProfit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdoInvoiceWise.Checked = True
        dtpFrom.Value = MDIForm2.dtpFYear1.Value
        dtpTo.Value = MDIForm2.dtpToday.Value
    End Sub

    ''' <summary>
    ''' The Date parts of both pickers drop the time, and the &gt;= and &lt;= tests make both ends
    ''' of the range inclusive.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            Dim table As DataTable
            Dim ColumnWidth() As Integer
            If rdoProductWise.Checked Then
                table = ParamTable("Select ProductName,Sum(Qty) as [Qty],Sum(Amount) as [Amount],Sum(Profit) as [Profit] from tblSalesDetails where DeleteMode='N' and Dated>=? and Dated<=? group by ProductName order by ProductName", dtpFrom.Value.Date, dtpTo.Value.Date)
                ColumnWidth = New Integer() {300, 80, 120, 120}
            Else
                ' Rows are grouped per invoice, date and account, so each invoice gives one row
                ' with its summed amount and profit.
                table = ParamTable("Select InvNo,Dated,AccountName,Sum(Amount) as [Amount],Sum(Profit) as [Profit] from tblSalesDetails where DeleteMode='N' and Dated>=? and Dated<=? group by InvNo,Dated,AccountName order by Dated,InvNo", dtpFrom.Value.Date, dtpTo.Value.Date)
                ColumnWidth = New Integer() {90, 90, 300, 120, 120}
            End If
            ' The two modes return different column sets, four and five columns, so old table
            ' styles are cleared before the new table is bound.
            GridProfit.TableStyles.Clear()
            GridProfit.DataSource = table
            SetGridColWidth(table, GridProfit, ColumnWidth, "Profit")
            GridProfit.ReadOnly = True
            ' The totals are summed from the grid table itself. Val on an empty or null cell gives
            ' 0, and profits of 150.5 and 49.5 show as "200.00".
            Dim Amount, Profit As Decimal
            For Each r As DataRow In table.Rows
                Amount = Amount + Val(r("Amount").ToString)
                Profit = Profit + Val(r("Profit").ToString)
            Next
            lblAmount.Text = Format(Amount, "0.00")
            lblProfit.Text = Format(Profit, "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' A confirmation is asked only when ExitAlert is exactly "True", and the form closes only
        ' if the shared Answer is Yes.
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
    ''' The parameters are added by position in argument order, with Nothing sent as an empty
    ''' string.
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
