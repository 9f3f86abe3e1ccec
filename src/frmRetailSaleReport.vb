Imports System.Data.OleDb

''' <summary>
''' Opened by frmRetailSale (Reports button): the retail-sale entries of a period, for one account
''' or for all, with the jars delivered and received and the payments.
''' </summary>
Public Class frmRetailSaleReport

    Private Sub frmRetailSaleReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and Status<>'Close' order by AccountName", "AccountName", "")
        cboAccountName.SelectedIndex = -1
        lblTotal.Text = ""
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            ' An empty account box adds no filter, so the report covers every account in the date
            ' range.
            Dim Where As String = ""
            Dim cmd As New OleDbCommand()
            cmd.Connection = conSoft
            ' OleDb parameters are positional, so they must be added in the order of the ? marks
            ' in the query: From date, To date, then the optional account.
            cmd.Parameters.AddWithValue("?", dtpFrom.Text)
            cmd.Parameters.AddWithValue("?", dtpTo.Text)
            If cboAccountName.Text <> "" Then
                Where = " and AccountName=? "
                cmd.Parameters.AddWithValue("?", cboAccountName.Text)
            End If
            ' Qty and Received each add the five product slots of one entry, e.g. Qty1..Qty5 of
            ' 2,0,1,0,0 give Qty 3; both date bounds are inclusive.
            cmd.CommandText = "select EntryNo,Dated,AccountName,SalesMan,Qty1+Qty2+Qty3+Qty4+Qty5 as [Qty],ReturnQty1+ReturnQty2+ReturnQty3+ReturnQty4+ReturnQty5 as [Received],Payment,Transfer,Remarks from tblRetailSale where Dated >= ? and Dated <= ? " & Where & " order by Dated,EntryNo"
            Dim da As New OleDbDataAdapter(cmd)
            mytable = New DataTable
            da.Fill(mytable)
            da.Dispose()
            cmd.Dispose()
            gridView.DataSource = mytable
            ' The nine widths go to the nine selected columns in order, from EntryNo to Remarks.
            Dim setcolno() As Integer = {80, 80, 200, 120, 60, 70, 80, 60, 150}
            SetGridColWidth(mytable, gridView, setcolno, "Ralridex")
            ' The totals start at zero, and Val turns an empty cell into 0, so they add only the
            ' rows shown in the grid.
            Dim Qty, Received, Payment As Decimal
            For i = 0 To mytable.Rows.Count - 1
                Qty = Qty + Val(mytable.Rows(i).Item("Qty").ToString)
                Received = Received + Val(mytable.Rows(i).Item("Received").ToString)
                Payment = Payment + Val(mytable.Rows(i).Item("Payment").ToString)
            Next
            ' Only Payment gets two decimals; the jar counts are shown as they are.
            lblTotal.Text = "Total Sold : " & Qty & "   Received : " & Received & "   Payment : " & Format(Payment, "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
