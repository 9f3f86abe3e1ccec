Imports System.Data.OleDb
''' <summary>
''' The sales or purchase lines of a period, of one account or of all, with their quantity and
''' amount totals.
''' </summary>
Public Class frmDetails

    ''' <summary>
    ''' The defaults are sales lines from the financial year start on MDIForm2 up to its today date.
    ''' </summary>
    Private Sub frmDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdoSales.Checked = True
        dtpFrom.Value = MDIForm2.dtpFYear1.Value
        dtpTo.Value = MDIForm2.dtpToday.Value
    End Sub

    Private Sub cboAcName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        ' The list is refilled each time the box gets focus, so accounts added meanwhile appear.
        ' Only accounts with DeleteMode 'N' are listed.
        FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster where DeleteMode='N' order by AccountName", "AccountName", "")
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            ' Purchase lines are read when rdoPurchase is checked and sales lines otherwise, so
            ' both tables must have every column named below.
            Dim tbl As String = IIf(rdoPurchase.Checked, "tblPurchaseDetails", "tblSalesDetails")
            ' Both date ends are inclusive, and only the date part of each picker is bound.
            Dim sql As String = "Select Dated,InvNo,AccountName,ProductName,BatchNo1 as [BatchNo],Qty,Free,Rate,Amount from " & tbl & " where DeleteMode='N' and Dated>=? and Dated<=?"
            Dim table As DataTable
            ' An empty account box lists every account. Otherwise a third ? filters on
            ' AccountName, and the values are passed in the same order as the question marks.
            If cboAcName.Text = "" Then
                table = ParamTable(sql & " order by Dated,InvNo,Sl", dtpFrom.Value.Date, dtpTo.Value.Date)
            Else
                table = ParamTable(sql & " and AccountName=? order by Dated,InvNo,Sl", dtpFrom.Value.Date, dtpTo.Value.Date, cboAcName.Text)
            End If
            GridDetails.DataSource = table
            ' There are nine widths, one per selected column, in select order.
            Dim ColumnWidth() As Integer = {80, 80, 220, 220, 80, 60, 50, 80, 100}
            SetGridColWidth(table, GridDetails, ColumnWidth, "Details")
            GridDetails.ReadOnly = True
            Dim Qty, Amount As Decimal
            For Each r As DataRow In table.Rows
                ' The quantity total counts free units too: a row with Qty 10 and Free 2 adds 12.
                ' Val turns an empty cell into 0.
                Qty = Qty + Val(r("Qty").ToString) + Val(r("Free").ToString)
                Amount = Amount + Val(r("Amount").ToString)
            Next
            lblQty.Text = Qty.ToString
            ' The amount is shown with two decimals, so 1234.5 shows as 1234.50.
            lblAmount.Text = Format(Amount, "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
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
    ''' One positional ? parameter is added per value, in order, and Nothing is sent as an empty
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
