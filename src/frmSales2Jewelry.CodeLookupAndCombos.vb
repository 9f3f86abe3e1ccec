' Looks up items and drives keyboard navigation on a jewelry sales form. Text typed in txtCode is
' tried first as a batch number, then as a product code. On a match, the product and batch records
' are loaded, the batch's current quantity is shown, and the quantity is set to 1. Both paths
' write the shared BatchId, ProductId, mytable and CurrQty fields. Combo boxes open their lists on
' focus, and Enter moves focus to the next field.
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

#Region " Combo Events "

    Private Sub txtCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.TextChanged
        ' Empty text does nothing, so the earlier lookup results stay in place.
        If (txtCode.Text <> "") Then

            ' The batch id is "B00" followed by the typed text, so "15" becomes "B0015". The batch
            ' check runs first, so a batch match wins over a product code match.
            BatchId = "B00" & txtCode.Text

            ' Doubling single quotes keeps a typed apostrophe inside the SQL string literal.
            If isidexist("select count(BatchId) from tblStockMaster where BatchId = '" & Replace(BatchId, "'", "''") & "'  ") = True Then

                mytable = getSQLResult("Select ProductId from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                ProductId = mytable.Rows(0).Item(0).ToString
                loadindividualProductId("select * from tblProductMaster where ProductId='" & Replace(ProductId, "'", "''") & "' ")
                loadindividualBatch("select * from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ")

                CurrentQtyBatchWiseNew()
                ' Shows CurrQty as it stands after CurrentQtyBatchWiseNew runs.
                txtCurrentQty.Text = CurrQty

                txtQty.Text = "1"
                txtQty.Focus()

            ElseIf isidexist("select count(ProductCode) from tblProductMaster where ProductCode = '" & Replace(txtCode.Text, "'", "''") & "'  ") = True Then

                loadindividualProductId("select * from tblProductMaster where ProductCode='" & Replace(txtCode.Text, "'", "''") & "' ")

                ' Uses ProductId as it stands after the load call above, and takes the highest
                ' BatchId for that product.
                mytable = getSQLResult("Select Max(BatchId) from tblStockMaster where ProductId= '" & Replace(ProductId, "'", "''") & "' ", False)
                BatchId = mytable.Rows(0).Item(0).ToString

                loadindividualBatch("select * from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ")

                CurrentQtyBatchWiseNew()
                txtCurrentQty.Text = CurrQty

                txtQty.Text = "1"
                txtQty.Focus()
            End If
        End If
    End Sub
#End Region

    Private Sub cboLess_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLess.GotFocus
        ' Opens the list as soon as the box gets focus, so it can be picked from the keyboard.
        cboLess.DroppedDown = True
    End Sub
    Private Sub cboLess_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLess.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            txtLessAmount.Focus()
        End If
    End Sub
    Private Sub cboAdd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAdd.GotFocus
        cboAdd.DroppedDown = True
    End Sub
    Private Sub cboAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAdd.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            txtAddAmount.Focus()
        End If
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ' Enter runs the same code as the search button.
            CmdSearch_Click(Me, e)
        End If
    End Sub

    Private Sub cboGroupp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroupp.GotFocus
        cboGroupp.DroppedDown = True
    End Sub

    Private Sub cboGroupp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroupp.KeyDown
        ' Enter moves forward to cboGodown, and the Left arrow moves back to cboMode.
        If e.KeyCode = Keys.Enter Then
            cboGodown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboMode.Focus()
        End If
    End Sub

    Private Sub cboGroupp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroupp.LostFocus
        ' LastBalance runs only while flagSubmit is True.
        If flagSubmit = True Then
            LastBalance()
        End If
    End Sub

End Class
