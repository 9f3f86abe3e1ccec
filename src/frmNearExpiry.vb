Imports System.Data.OleDb

''' <summary>
''' Opened by frmSales1 (txtQty_GotFocus) for the medicine business types: lists the batches in
''' stock that expire within two months, the span after which frmSales1 shows the expiry in red.
''' </summary>
Public Class frmNearExpiry

    Private Sub frmNearExpiry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim cmd As New OleDbCommand("SELECT ProductName,BatchNo1,Exp,CQty from tblStockMaster where Exp<=? and CQty<>0 order by Exp,ProductName,BatchId", conSoft)
            cmd.Parameters.AddWithValue("?", Format(DateAdd(DateInterval.Month, 2, Today), "dd-MMM-yy"))
            Dim da As New OleDbDataAdapter(cmd)
            mytable = New DataTable
            da.Fill(mytable)
            da.Dispose()
            cmd.Dispose()
            gridNearExpiry.DataSource = mytable
            Dim setcolno() As Integer = {250, 100, 100, 80}
            SetGridColWidth(mytable, gridNearExpiry, setcolno, "Ralridex")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
