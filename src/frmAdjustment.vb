Imports System.Data.OleDb
''' <summary>
''' Stock adjustment: a shortage, damage or surplus quantity of one batch on a date, kept in
''' tblAdjustment, which the stock routines (CurrentQtyNew, CurrentQtyBatchWiseNew) take off or
''' add to the batch's stock.
''' </summary>
Public Class frmAdjustment
    ''' <summary>
    ''' Set only by LoadProduct. It is empty when no product matched the name, and cmdSave refuses
    ''' to save while it stays empty.
    ''' </summary>
    Private ProductId As String

    Private Sub frmAdjustment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The date starts at the main window's dtpToday value, not at the system clock.
        dtpDated.Value = MDIForm2.dtpToday.Value
        lblMsg.Text = ""
        fillgrid()
    End Sub

    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        ' The list is rebuilt each time the box gets focus, so products added elsewhere appear;
        ' only rows with DeleteMode 'N' are offered.
        FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where DeleteMode='N' order by ProductName", "ProductName", "")
    End Sub

    Private Sub cboProductName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProductName.SelectedIndexChanged
        LoadProduct()
    End Sub

    ''' <summary>
    ''' The product's id and the batch numbers of its stock.
    ''' </summary>
    Private Sub LoadProduct()
        ' Cleared first, so a name that matches no product leaves ProductId and the batch list
        ' empty instead of keeping the previous product's.
        ProductId = ""
        cboBatchNo.Items.Clear()
        Dim table As DataTable = ParamTable("Select ProductId from tblProductMaster where ProductName=?", cboProductName.Text)
        If table.Rows.Count = 0 Then Exit Sub
        ProductId = table.Rows(0).Item(0).ToString
        For Each r As DataRow In ParamTable("Select BatchNo1 from tblStockMaster where ProductId=? order by BatchNo1", ProductId).Rows
            cboBatchNo.Items.Add(r(0).ToString)
        Next
        ' A product with a single batch gets it selected at once; with several, the user picks
        ' one.
        If cboBatchNo.Items.Count = 1 Then cboBatchNo.SelectedIndex = 0
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        lblMsg.Text = ""
        If AdjustmentNew <> "True" Then
            MsgPermision()
            Exit Sub
        End If
        ' A name typed rather than picked never raises SelectedIndexChanged, so the lookup is
        ' tried again here before the check.
        If ProductId = "" Then LoadProduct()
        If ProductId = "" Then
            MsgBox("Please select Product")
            cboProductName.Focus()
            Exit Sub
        End If
        ' The batch must belong to this product: the same batch number under another product is
        ' not accepted.
        Dim batch As DataTable = ParamTable("Select BatchId from tblStockMaster where ProductId=? and BatchNo1=?", ProductId, cboBatchNo.Text)
        If batch.Rows.Count = 0 Then
            MsgBox("Please select Batch No")
            cboBatchNo.Focus()
            Exit Sub
        End If
        ' Only these three exact category texts pass, spelling included.
        If cboCategory.Text <> "Sortage" And cboCategory.Text <> "Damage" And cboCategory.Text <> "Surplus" Then
            MsgBox("Please select Category")
            cboCategory.Focus()
            Exit Sub
        End If
        ' Val reads the leading number. A blank box or letters give 0 and are refused; "5kg" gives
        ' 5 and is saved as 5.
        If Val(txtQty.Text) <= 0 Then
            MsgBox("Invalid Qty")
            txtQty.Focus()
            Exit Sub
        End If
        Try
            ' BatchId and ModFunction.ProductId are shared values. CurrentQtyBatchWiseNew is
            ' called without arguments, so both are set before the call.
            BatchId = batch.Rows(0).Item(0).ToString
            ' Parameters bind by position, so the values follow the column order of the insert.
            ExecuteWithParameters("Insert into tblAdjustment(AdjNo,Dated,ProductId,ProductName,BatchId,BatchNo,Category,Qty) values(?,?,?,?,?,?,?,?)", _
                                  AutoCode(), dtpDated.Text, ProductId, cboProductName.Text, BatchId, cboBatchNo.Text, cboCategory.Text, Val(txtQty.Text))
            ' The batch's current quantity (tblStockMaster.CQty) follows the adjustment at once.
            ModFunction.ProductId = ProductId
            ' Both stock-date values are emptied before each call from this form, here and in
            ' cmdDelete.
            StockOnDate = "" : StockOnDateOp = ""
            CurrentQtyBatchWiseNew()
            ' Only the quantity is cleared, so product, batch and category stay for the next
            ' entry.
            txtQty.Text = ""
            fillgrid()
            lblMsg.Text = "Save Successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        lblMsg.Text = ""
        If AdjustmentDelete <> "True" Then
            MsgPermision()
            Exit Sub
        End If
        If gridAdjustment.VisibleRowCount = 0 Then Exit Sub
        ' Column 0 of the grid is AdjNo, because fillgrid selects it first.
        Dim rw As Integer = gridAdjustment.CurrentRowIndex
        Dim AdjNo As String = gridAdjustment.Item(rw, 0).ToString
        If DeleteAlert = "True" Then
            If MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        End If
        Try
            ' Product and batch are read before the delete, since afterwards there is no row left
            ' to find them by. The batch's stock is then worked out again without the removed
            ' adjustment.
            Dim adj As DataTable = ParamTable("Select ProductId,BatchId from tblAdjustment where AdjNo=?", AdjNo)
            ExecuteWithParameters("Delete from tblAdjustment where AdjNo=?", AdjNo)
            If adj.Rows.Count > 0 Then
                ModFunction.ProductId = adj.Rows(0).Item(0).ToString
                BatchId = adj.Rows(0).Item(1).ToString
                StockOnDate = "" : StockOnDateOp = ""
                CurrentQtyBatchWiseNew()
            End If
            fillgrid()
            lblMsg.Text = "Delete successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The next adjustment number: A0000001 for the first, then the highest plus one.
    ''' </summary>
    Private Function AutoCode() As String
        ' Taking max over text works because the digits are zero-padded to seven. For example,
        ' A0000041 gives "0000041" from position 2, plus one is 42, so the result is A0000042; the
        ' first letter is kept as found.
        Dim table As DataTable = ParamTable("Select max(AdjNo) from tblAdjustment")
        Dim AdjNo As String = table.Rows(0).Item(0).ToString
        If AdjNo = "" Then Return "A0000001"
        Return Mid(AdjNo, 1, 1) & Format(CInt(Val(Mid(AdjNo, 2, AdjNo.Length)) + 1), "0000000")
    End Function

    Private Sub fillgrid()
        Try
            ' Newest first. The six widths below follow these six columns.
            mytable = ParamTable("Select AdjNo,Dated,ProductName,BatchNo,Category,Qty from tblAdjustment order by AdjNo desc")
            gridAdjustment.DataSource = mytable
            Dim ColumnWidth() As Integer = {90, 90, 280, 100, 100, 80}
            SetGridColWidth(mytable, gridAdjustment, ColumnWidth, "Adjustment")
            gridAdjustment.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Answer is the shared result that MsgExitWindow leaves behind; the form closes only on
        ' Yes.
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
    ''' OleDb binds ? markers by position, so the parameter name "?" plays no part and the values
    ''' must follow the markers in order. A Nothing value is sent as an empty string, and Fill opens
    ''' and closes the connection itself when it is closed.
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

    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        ' The connection is opened if needed and left open after the command.
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDbCommand(sql, conSoft)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
        cmd.ExecuteNonQuery()
    End Sub
End Class
