' Runs the product form's maintenance actions and moves focus between its entry fields from the
' keyboard. cmdStockUpdate_Click reads the action chosen in cboSelect and runs SQL text through
' getSQLResult. That text is built from the form's text boxes and from the shared BatchId,
' ProductId, Var1 and Var2 fields, which its loops overwrite row by row; BatchId is put back
' afterwards. The KeyDown handlers walk one fixed field order: Enter moves forward, and Up or Left
' moves backward, each going to the first control that is visible and whose ProdStop setting
' equals "True". When Enter finds no later stop, the handler calls CmdSave_Click, so Enter on the
' last enabled field saves the product.
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so a value stays inside its quoted SQL literal, e.g. Baby's Oil
    ''' becomes Baby''s Oil; every user value and BatchId below goes through it before being joined
    ''' into SQL.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub cmdStockUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStockUpdate.Click
        ' BatchId is captured before any branch runs, because the Stock, Negative and Repair
        ' branches assign it once per row.
        Dim SavedBatchId As String = BatchId

        If cboSelect.Text = "Stock Update" Then
            ' Every batch row with this product name is reset to FullSale 'N' before the loop
            ' recomputes quantities. Rows are matched by the name text, not by txtId.
            getSQLResult("Update tblStockMaster set FullSale='N' where ProductName='" & SqlText(txtName.Text) & "'", False)
            mytable5 = getSQLResult("Select BatchNo1,BatchId,ProductId from tblStockMaster where ProductName='" & SqlText(txtName.Text) & "'", False)
            Dim CleanStock As String
            ' One pass per batch row returned; an empty result runs zero passes and goes straight
            ' to the restore and message.
            For P As Integer = 0 To CInt(mytable5.Rows.Count) - 1
                CleanStock = mytable5.Rows(P)(0).ToString()
                BatchId = mytable5.Rows(P)(1).ToString()
                ProductId = mytable5.Rows(P)(2).ToString()
                ' CurrentQtyBatchWiseNew is called with no arguments, once per batch, right after
                ' BatchId and ProductId have been set from that row.
                Call CurrentQtyBatchWiseNew()

            Next

        ElseIf cboSelect.Text = "Batch Update" Then
            ' The same pair of batch numbers is written to the stock master and to each detail
            ' table, so every record that shares this BatchId and the product id in txtId shows
            ' the same batch. BatchId here is the form's current batch, not one looked up in this
            ' branch.
            getSQLResult("update tblStockMaster set BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "'  where BatchId='" & SqlText(BatchId) & "' and ProductId='" & SqlText(txtId.Text) & "'", False)
            getSQLResult("update tblSalesDetails set BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "'  where BatchId='" & SqlText(BatchId) & "' and ProductId='" & SqlText(txtId.Text) & "'", False)
            getSQLResult("update tblSalesDetails2 set BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "'  where BatchId='" & SqlText(BatchId) & "' and ProductId='" & SqlText(txtId.Text) & "'", False)
            getSQLResult("update tblSalesDetails3 set BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "'  where BatchId='" & SqlText(BatchId) & "' and ProductId='" & SqlText(txtId.Text) & "'", False)
            getSQLResult("update tblPurchaseDetails set BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "'  where BatchId='" & SqlText(BatchId) & "' and ProductId='" & SqlText(txtId.Text) & "'", False)
            getSQLResult("update tblCreditNoteDetails set BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "'  where BatchId='" & SqlText(BatchId) & "' and ProductId='" & SqlText(txtId.Text) & "'", False)
            getSQLResult("update tblDebitNoteDetails set BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "'  where BatchId='" & SqlText(BatchId) & "' and ProductId='" & SqlText(txtId.Text) & "'", False)
            ' tblAdjustment is updated through a single BatchNo column, which receives BatchNo1
            ' only.
            getSQLResult("update tblAdjustment set BatchNo='" & SqlText(txtBatchNo1.Text) & "'  where BatchId='" & SqlText(BatchId) & "' and ProductId='" & SqlText(txtId.Text) & "'", False)
        ElseIf cboSelect.Text = "NetRate Update" Then
            ' The purchase rate text is stored in NetRate2 as a quoted literal, only for the
            ' current BatchId and the product id in txtId.
            getSQLResult("update tblStockMaster set NetRate2='" & SqlText(txtPurchaseRate.Text) & "'  where BatchId='" & SqlText(BatchId) & "' and ProductId='" & SqlText(txtId.Text) & "'", False)
        ElseIf cboSelect.Text = "Negative All Batch Lock" Then
            ' UpdateStock runs first so the CQty values read next come after it has run. The query
            ' that follows is not limited to this product: every stock row with a negative CQty is
            ' processed.
            Call UpdateStock()
            mytable = getSQLResult("Select BatchId,CQty,OpeningQty from tblStockMaster where CQty<0", False)
            For i = 0 To CInt(mytable.Rows.Count) - 1
                BatchId = mytable.Rows(i)(0).ToString()
                Var1 = mytable.Rows(i)(1).ToString()
                ' Mid from position 2 drops the first character, the minus sign, e.g. CQty "-5"
                ' becomes "5". A length past the end of the string is allowed by Mid.
                Var1 = Mid(Var1, 2, Var1.Length)
                ' The opening quantity is raised by the shortfall so the batch no longer runs
                ' negative, e.g. OpeningQty "10" and CQty "-5" give Var2 "15". Val returns 0 for
                ' text that does not start with a number.
                Var2 = CStr(Val(mytable.Rows(i)(2).ToString()) + Val(Var1))
                ' The row is matched by BatchId alone and marked FullSale 'Y' along with the new
                ' opening quantity.
                getSQLResult("Update tblStockMaster set OpeningQty='" & SqlText(Var2) & "',FullSale='Y' where BatchId='" & SqlText(BatchId) & "'", False)
            Next

        ElseIf cboSelect.Text = "Repair" Then
            ' Repair relinks each purchase line of this product to a stock batch by matching the
            ' batch number text in BatchNo1.
            mytable1 = getSQLResult("Select BatchNo1,Id from tblPurchaseDetails where ProductId='" & SqlText(txtId.Text) & "'", False)
            For i = 0 To CInt(mytable1.Rows.Count) - 1
                Var1 = mytable1.Rows(i)(0).ToString()
                Var2 = mytable1.Rows(i)(1).ToString()
                mytable = getSQLResult("Select BatchId from tblStockMaster where ProductId='" & SqlText(txtId.Text) & "' and BatchNo1='" & SqlText(Var1) & "'", False)
                If mytable.Rows.Count > 0 Then
                    ' When several stock rows share the batch number, the first row returned
                    ' supplies the BatchId.
                    BatchId = mytable.Rows(0)(0).ToString()
                Else
                    ' With no matching stock row, the purchase line's BatchId is set to an empty
                    ' string rather than left as it was.
                    BatchId = ""
                End If
                ' Var2 holds the purchase line's Id and is joined into the SQL without quotes, so
                ' the match is on the numeric value.
                getSQLResult("Update tblPurchaseDetails set BatchId='" & SqlText(BatchId) & "' where Id=" & Var2 & "", False)
            Next
        Else
            ' With no recognised action selected, nothing is written. The handler returns before
            ' the restore, and BatchId has not been changed on this path.
            MsgBox("Please select")
            cboSelect.Focus()
            Exit Sub
        End If
        ' The loops above reuse BatchId, so the batch shown on screen is put back.
        BatchId = SavedBatchId
        ' Shown after whichever branch ran has issued all of its statements.
        MsgBox("Update successfully.")
    End Sub

    ''' <summary>
    ''' Enter moves forward from the commodity field. The fields are checked in form order and the
    ''' first one that is both visible and has its ProdStop flag set to "True" gets focus. For
    ''' example, if cboCategory is hidden but txtCode is visible with ProdStopCode "True", Enter
    ''' lands on txtCode.
    ''' </summary>
    Private Sub txtCommodity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCommodity.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboCategory.Visible = True And ProdStopCategory = "True" Then
                cboCategory.Focus()
            ElseIf txtCode.Visible = True And ProdStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboComposition.Visible = True And ProdStopComposition = "True" Then
                cboComposition.Focus()
            ElseIf cboUnit.Visible = True And ProdStopUnit = "True" Then
                cboUnit.Focus()
            ElseIf txtPacking.Visible = True And ProdStopPacking = "True" Then
                txtPacking.Focus()
            ElseIf cboRackNo.Visible = True And ProdStopRackNo = "True" Then
                cboRackNo.Focus()
            ElseIf cboHighlight.Visible = True And ProdStopHighlight = "True" Then
                cboHighlight.Focus()
            ElseIf cboSalesVAT.Visible = True And ProdStopSalesVAT = "True" Then
                cboSalesVAT.Focus()
            ElseIf cboPurchaseVAT.Visible = True And ProdStopPurchaseVAT = "True" Then
                cboPurchaseVAT.Focus()
            ElseIf txtCBPack.Visible = True And ProdStopCBPack = "True" Then
                txtCBPack.Focus()
            ElseIf txtMinimumQty.Visible = True And ProdStopMinQty = "True" Then
                txtMinimumQty.Focus()
            ElseIf txtMaximumQty.Visible = True And ProdStopMaxQty = "True" Then
                txtMaximumQty.Focus()
            ElseIf cboAllowInInv.Visible = True And ProdStopAllowInInv = "True" Then
                cboAllowInInv.Focus()
            ElseIf cboDiscAllow.Visible = True And ProdStopDiscountAllow = "True" Then
                cboDiscAllow.Focus()
            ElseIf txtMinimumMarzine.Visible = True And ProdStopMinMarzine = "True" Then
                txtMinimumMarzine.Focus()
            ElseIf cboStatus.Visible = True And ProdStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf dtpOpDate.Visible = True And ProdStopOpeningDate = "True" Then
                dtpOpDate.Focus()
            Else
                ' No later stop is enabled, so Enter saves. The KeyEventArgs is passed on as the
                ' click's EventArgs.
                Call CmdSave_Click(Me, e)
            End If
        End If
        ' Up walks backward through the fields that come before the commodity field, ending at
        ' txtName, which is always reachable.
        If e.KeyCode = Keys.Up Then
            If cboHSNCode.Visible = True And ProdStopHSNCode = "True" Then
                cboHSNCode.Focus()
            ElseIf txtCess.Visible = True And ProdStopCess = "True" Then
                txtCess.Focus()
            ElseIf txtGST.Visible = True And ProdStopGST = "True" Then
                txtGST.Focus()
            Else
                txtName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The category field uses the same forward chain, starting one field later than the commodity
    ''' field's chain.
    ''' </summary>
    Private Sub cboCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCategory.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCode.Visible = True And ProdStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboComposition.Visible = True And ProdStopComposition = "True" Then
                cboComposition.Focus()
            ElseIf cboUnit.Visible = True And ProdStopUnit = "True" Then
                cboUnit.Focus()
            ElseIf txtPacking.Visible = True And ProdStopPacking = "True" Then
                txtPacking.Focus()
            ElseIf cboRackNo.Visible = True And ProdStopRackNo = "True" Then
                cboRackNo.Focus()
            ElseIf cboHighlight.Visible = True And ProdStopHighlight = "True" Then
                cboHighlight.Focus()
            ElseIf cboSalesVAT.Visible = True And ProdStopSalesVAT = "True" Then
                cboSalesVAT.Focus()
            ElseIf cboPurchaseVAT.Visible = True And ProdStopPurchaseVAT = "True" Then
                cboPurchaseVAT.Focus()
            ElseIf txtCBPack.Visible = True And ProdStopCBPack = "True" Then
                txtCBPack.Focus()
            ElseIf txtMinimumQty.Visible = True And ProdStopMinQty = "True" Then
                txtMinimumQty.Focus()
            ElseIf txtMaximumQty.Visible = True And ProdStopMaxQty = "True" Then
                txtMaximumQty.Focus()
            ElseIf cboAllowInInv.Visible = True And ProdStopAllowInInv = "True" Then
                cboAllowInInv.Focus()
            ElseIf cboDiscAllow.Visible = True And ProdStopDiscountAllow = "True" Then
                cboDiscAllow.Focus()
            ElseIf txtMinimumMarzine.Visible = True And ProdStopMinMarzine = "True" Then
                txtMinimumMarzine.Focus()
            ElseIf cboStatus.Visible = True And ProdStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf dtpOpDate.Visible = True And ProdStopOpeningDate = "True" Then
                dtpOpDate.Focus()
            Else
                Call CmdSave_Click(Me, e)
            End If
        End If
        ' Left, not Up, moves backward from this combo. It tries txtCommodity first, then the
        ' earlier fields, and falls back to txtName.
        If e.KeyCode = Keys.Left Then
            If txtCommodity.Visible = True And ProdStopCommodity = "True" Then
                txtCommodity.Focus()
            ElseIf cboHSNCode.Visible = True And ProdStopHSNCode = "True" Then
                cboHSNCode.Focus()
            ElseIf txtCess.Visible = True And ProdStopCess = "True" Then
                txtCess.Focus()
            ElseIf txtGST.Visible = True And ProdStopGST = "True" Then
                txtGST.Focus()
            Else
                txtName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter from the status field can only reach the opening date, or it saves the product.
    ''' </summary>
    Private Sub cboStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStatus.KeyDown
        If e.KeyCode = Keys.Enter Then
            If dtpOpDate.Visible = True And ProdStopOpeningDate = "True" Then
                dtpOpDate.Focus()
            Else
                Call CmdSave_Click(Me, e)
            End If
        End If
        ' Left checks every earlier field in reverse order, so hidden or disabled fields are
        ' skipped until an enabled one or txtName is reached.
        If e.KeyCode = Keys.Left Then
            If txtMinimumMarzine.Visible = True And ProdStopMinMarzine = "True" Then
                txtMinimumMarzine.Focus()
            ElseIf cboDiscAllow.Visible = True And ProdStopDiscountAllow = "True" Then
                cboDiscAllow.Focus()
            ElseIf cboAllowInInv.Visible = True And ProdStopAllowInInv = "True" Then
                cboAllowInInv.Focus()
            ElseIf txtMaximumQty.Visible = True And ProdStopMaxQty = "True" Then
                txtMaximumQty.Focus()
            ElseIf txtMinimumQty.Visible = True And ProdStopMinQty = "True" Then
                txtMinimumQty.Focus()
            ElseIf txtCBPack.Visible = True And ProdStopCBPack = "True" Then
                txtCBPack.Focus()
            ElseIf cboPurchaseVAT.Visible = True And ProdStopPurchaseVAT = "True" Then
                cboPurchaseVAT.Focus()
            ElseIf cboSalesVAT.Visible = True And ProdStopSalesVAT = "True" Then
                cboSalesVAT.Focus()
            ElseIf cboHighlight.Visible = True And ProdStopHighlight = "True" Then
                cboHighlight.Focus()
            ElseIf cboRackNo.Visible = True And ProdStopRackNo = "True" Then
                cboRackNo.Focus()
            ElseIf txtPacking.Visible = True And ProdStopPacking = "True" Then
                txtPacking.Focus()
            ElseIf cboUnit.Visible = True And ProdStopUnit = "True" Then
                cboUnit.Focus()
            ElseIf cboComposition.Visible = True And ProdStopComposition = "True" Then
                cboComposition.Focus()
            ElseIf txtCode.Visible = True And ProdStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboCategory.Visible = True And ProdStopCategory = "True" Then
                cboCategory.Focus()
            ElseIf txtCommodity.Visible = True And ProdStopCommodity = "True" Then
                txtCommodity.Focus()
            ElseIf cboHSNCode.Visible = True And ProdStopHSNCode = "True" Then
                cboHSNCode.Focus()
            ElseIf txtCess.Visible = True And ProdStopCess = "True" Then
                txtCess.Focus()
            ElseIf txtGST.Visible = True And ProdStopGST = "True" Then
                txtGST.Focus()
            Else
                txtName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The opening date is the last field in the chain, so Enter here always saves, whatever the
    ''' ProdStop settings are.
    ''' </summary>
    Private Sub dtpOpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpOpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CmdSave_Click(Me, e)
        End If
        ' Up repeats the status field's backward walk, but it starts with cboStatus itself.
        If e.KeyCode = Keys.Up Then
            If cboStatus.Visible = True And ProdStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf txtMinimumMarzine.Visible = True And ProdStopMinMarzine = "True" Then
                txtMinimumMarzine.Focus()
            ElseIf cboDiscAllow.Visible = True And ProdStopDiscountAllow = "True" Then
                cboDiscAllow.Focus()
            ElseIf cboAllowInInv.Visible = True And ProdStopAllowInInv = "True" Then
                cboAllowInInv.Focus()
            ElseIf txtMaximumQty.Visible = True And ProdStopMaxQty = "True" Then
                txtMaximumQty.Focus()
            ElseIf txtMinimumQty.Visible = True And ProdStopMinQty = "True" Then
                txtMinimumQty.Focus()
            ElseIf txtCBPack.Visible = True And ProdStopCBPack = "True" Then
                txtCBPack.Focus()
            ElseIf cboPurchaseVAT.Visible = True And ProdStopPurchaseVAT = "True" Then
                cboPurchaseVAT.Focus()
            ElseIf cboSalesVAT.Visible = True And ProdStopSalesVAT = "True" Then
                cboSalesVAT.Focus()
            ElseIf cboHighlight.Visible = True And ProdStopHighlight = "True" Then
                cboHighlight.Focus()
            ElseIf cboRackNo.Visible = True And ProdStopRackNo = "True" Then
                cboRackNo.Focus()
            ElseIf txtPacking.Visible = True And ProdStopPacking = "True" Then
                txtPacking.Focus()
            ElseIf cboUnit.Visible = True And ProdStopUnit = "True" Then
                cboUnit.Focus()
            ElseIf cboComposition.Visible = True And ProdStopComposition = "True" Then
                cboComposition.Focus()
            ElseIf txtCode.Visible = True And ProdStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboCategory.Visible = True And ProdStopCategory = "True" Then
                cboCategory.Focus()
            ElseIf txtCommodity.Visible = True And ProdStopCommodity = "True" Then
                txtCommodity.Focus()
            ElseIf cboHSNCode.Visible = True And ProdStopHSNCode = "True" Then
                cboHSNCode.Focus()
            ElseIf txtCess.Visible = True And ProdStopCess = "True" Then
                txtCess.Focus()
            ElseIf txtGST.Visible = True And ProdStopGST = "True" Then
                txtGST.Focus()
            Else
                txtName.Focus()
            End If
        End If
    End Sub

End Class
