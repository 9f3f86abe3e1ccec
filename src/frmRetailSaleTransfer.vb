Imports System.Data.OleDb

''' <summary>
''' Opened by frmRetailSale (Transfer button). Lists an account's retail-sale entries that are not
''' yet transferred (tblRetailSale.Transfer='N'), the ones frmRetailSale counts as pending, and
''' marks them transferred (Transfer='Y'), which closes them out of the pending jars and amounts.
''' </summary>
Public Class frmRetailSaleTransfer

    ''' <summary>
    ''' Distinct lists each account once, and only accounts that still have at least one pending
    ''' entry.
    ''' </summary>
    Private Sub frmRetailSaleTransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombo(cboAccountName, conSoft, "Select distinct AccountName from tblRetailSale where Transfer='N' order by AccountName", "AccountName", "")
        cboAccountName.SelectedIndex = -1
        lblTotal.Text = ""
        lblMsg.Text = ""
    End Sub

    Private Sub fillgrid()
        Try
            ' Only product slots 1 and 2 of each entry are shown, but Payment is the whole entry's
            ' amount.
            Dim cmd As New OleDbCommand("select EntryNo,Dated,ProductName1,Qty1,ReturnQty1,ProductName2,Qty2,ReturnQty2,Payment,Remarks from tblRetailSale where AccountName=? and Transfer='N' order by EntryNo", conSoft)
            cmd.Parameters.AddWithValue("?", cboAccountName.Text)
            Dim da As New OleDbDataAdapter(cmd)
            mytable = New DataTable
            da.Fill(mytable)
            da.Dispose()
            cmd.Dispose()
            gridView.DataSource = mytable
            Dim setcolno() As Integer = {80, 80, 150, 50, 50, 150, 50, 50, 80, 150}
            SetGridColWidth(mytable, gridView, setcolno, "Ralridex")
            ' The Payment total covers only the pending rows listed, with Val reading empty cells
            ' as 0.
            Dim Payment As Decimal = 0
            For i = 0 To mytable.Rows.Count - 1
                Payment = Payment + Val(mytable.Rows(i).Item("Payment").ToString)
            Next
            lblTotal.Text = "Entries : " & mytable.Rows.Count & "   Payment : " & Format(Payment, "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Picking an account clears the last message and lists that account's pending entries.
    ''' </summary>
    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        lblMsg.Text = ""
        fillgrid()
    End Sub

    Private Sub cmdTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransfer.Click
        Try
            ' ExecuteNonQuery needs an open connection, while the adapter in fillgrid opens and
            ' closes it by itself.
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            ' One statement marks every pending entry of the account, and the Transfer='N' test
            ' leaves rows already transferred untouched, so a second click changes nothing.
            Dim cmd As New OleDbCommand("Update tblRetailSale set Transfer='Y' where AccountName=? and Transfer='N'", conSoft)
            cmd.Parameters.AddWithValue("?", cboAccountName.Text)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            ' After the update the reload lists no entries for this account, and the total reads
            ' "Entries : 0   Payment : 0.00".
            fillgrid()
            lblMsg.Text = "Transfer Successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
