' Adds keyboard navigation, Excel export, batch closing and bulk re-save handlers to the product
' form. Enter and Up move focus through data-entry fields and onto confirm or save actions,
' skipping fields that are hidden or whose ProdStop setting is not "True". The handlers share
' form-wide variables such as Var1, strQuery, objDT, ExcelFileName, ProductId, BatchId and
' CurrQty, so each routine sets them before use. The Cess box's KeyDown flags non-numeric keys and
' its KeyPress then drops them.
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    Dim z As Integer

    ''' <summary>
    ''' Each field is a candidate only if it is visible and its ProdStop setting is the string
    ''' "True". Enter and Up are tested separately, so only one branch acts for a given key.
    ''' </summary>
    Private Sub dtpOpDate2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpOpDate2.KeyDown
        ' Enter goes to the godown box when that stop applies; otherwise the entry is confirmed
        ' straight away through cmdOk_Click.
        If e.KeyCode = Keys.Enter Then
            If cboGodown.Visible = True And ProdStopGodown = "True" Then
                cboGodown.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If

        ' Up walks the fields in reverse entry order and stops at the first candidate. txtBatchNo1
        ' is the fallback, so focus always lands somewhere.
        If e.KeyCode = Keys.Up Then
            If txtOpeningQty.Visible = True And ProdStopOpQty = "True" Then
                txtOpeningQty.Focus()
            ElseIf txtPurchaseRate.Visible = True And ProdStopPurchaseRate = "True" Then
                txtPurchaseRate.Focus()
            ElseIf txtSalesRateC.Visible = True And ProdStopSRateC = "True" Then
                txtSalesRateC.Focus()
            ElseIf txtSalesRateB.Visible = True And ProdStopSRateB = "True" Then
                txtSalesRateB.Focus()
            ElseIf txtSalesRateA.Visible = True And ProdStopSRateA = "True" Then
                txtSalesRateA.Focus()
            ElseIf txtMRP.Visible = True And ProdStopMRP = "True" Then
                txtMRP.Focus()
            ElseIf dtpEXP.Visible = True And ProdStopEXP = "True" Then
                dtpEXP.Focus()
            ElseIf txtBatchNo2.Visible = True And ProdStopBatch = "True" Then
                txtBatchNo2.Focus()
            Else
                txtBatchNo1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports only the columns used for GST, cess and HSN review, for products that are neither
    ''' deleted nor closed.
    ''' </summary>
    Private Sub cmdExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        ' Hyphens replace colons in the time because Windows file names cannot contain colons. The
        ' timestamp gives each export a distinct file name down to the second.
        Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
        strQuery = "select  Company,ProductName,GST,Cess,HSNCode,Status,CBPack from tblProductMaster  where DeleteMode='N' and Status<>'Close' order by ProductName"
        objDT = getSQLResult(strQuery, False)
        ExcelFileName = AppPath + "\Export\Product List on " + Var1 + ".xlsx"
        ' ExportToExcelNew is given only the table; the target path reaches it through the shared
        ' ExcelFileName set just above.
        ExportToExcelNew(objDT)

        MsgBox("Export successfully.")
        ' Process.Start on an .xlsx path opens the file in whatever program Windows associates
        ' with that extension.
        System.Diagnostics.Process.Start(ExcelFileName)
    End Sub
    ''' <summary>
    ''' UpdateStock runs first, so the stock figures are refreshed before every product column is
    ''' exported.
    ''' </summary>
    Private Sub cmdExcel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExcel2.Click
        UpdateStock()
        Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
        strQuery = "select * from tblProductMaster where DeleteMode='N' and Status<>'Close' order by ProductName"

        objDT = getSQLResult(strQuery, False)
        ExcelFileName = AppPath + "\Export\Product List on " + Var1 + ".xlsx"
        ExportToExcelNew(objDT)

        MsgBox("Export successfully.")
        System.Diagnostics.Process.Start(ExcelFileName)
    End Sub

    ''' <summary>
    ''' Same flow as cmdExcel2_Click, but it exports the open batch rows from tblStockMaster instead
    ''' of product rows.
    ''' </summary>
    Private Sub cmdExcel3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExcel3.Click
        UpdateStock()
        Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
        strQuery = "select * from tblStockMaster where DeleteMode='N' and Status<>'Close' order by ProductName"

        objDT = getSQLResult(strQuery, False)
        ExcelFileName = AppPath + "\Export\Product List on " + Var1 + ".xlsx"
        ExportToExcelNew(objDT)

        MsgBox("Export successfully.")
        System.Diagnostics.Process.Start(ExcelFileName)
    End Sub

    ''' <summary>
    ''' Closes a product by fixing each batch's opening quantity against its current stock, marking
    ''' every batch FullSale='Y' and setting the product's Status to 'Close'.
    ''' </summary>
    Private Sub LockAllBatch()
        Dim Var2 As String
        Dim SavedBatchId As String = BatchId
        lblMsg.Text = ""
        ' Single quotes in the id are doubled so they stay inside the SQL string literal.
        mytable2 = getSQLResult("Select BatchId,OpeningQty from tblStockMaster where ProductId='" & txtId.Text.Replace("'", "''") & "'", False)
        ProductId = txtId.Text
        ' The loop sets BatchId to each batch before calling CurrentQtyBatchWiseNew, then reads
        ' CurrQty right after that call.
        For z = 0 To mytable2.Rows.Count - 1
            BatchId = mytable2.Rows(z).Item(0).ToString
            Var2 = mytable2.Rows(z).Item(1).ToString
            CurrentQtyBatchWiseNew()
            ' Both nonzero cases subtract the current quantity from the opening quantity. For
            ' example, opening 10 with current 4 gives 6, and opening 10 with current -2 gives 12.
            ' A current quantity of zero leaves the opening quantity at 10.
            If Val(CurrQty) > 0 Then
                Var1 = Val(Var2) - Val(CurrQty)
            ElseIf Val(CurrQty) < 0 Then
                Var1 = Val(Var2) - Val(CurrQty)
            Else
                Var1 = Val(Var2)
            End If

            getSQLResult("Update tblStockMaster set OpeningQty='" & Var1 & "',FullSale='Y'  where BatchId='" & BatchId.Replace("'", "''") & "'", False)

        Next
        ' The loop above reuses BatchId, so the batch shown on screen is put back.
        BatchId = SavedBatchId
        ' The product is closed only after every batch row has been rewritten.
        getSQLResult("Update tblProductMaster set Status='Close' where ProductId='" & txtId.Text.Replace("'", "''") & "'", False)
        lblMsg.Text = "Completed"
    End Sub

    ''' <summary>
    ''' Re-saves every product. There is no DeleteMode or Status filter, so deleted and closed
    ''' products are included.
    ''' </summary>
    Private Sub cmdBulkUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBulkUpdate.Click
        mytable5 = getSQLResult("Select ProductId from tblProductMaster order by ProductId", False)
        For j = 0 To mytable5.Rows.Count - 1
            ProductId = mytable5.Rows(j).Item(0).ToString
            ' Each product is loaded into the form and its batch grid before the update and save
            ' handlers run, so those handlers act on that product's data.
            load("select * from tblProductMaster where ProductId='" & ProductId.Replace("'", "''") & "' ")
            fillgridbatch()
            CmdUpdate_Click(Me, e)
            CmdSave_Click(Me, e)

        Next
        MsgBox("Success")
    End Sub



    ''' <summary>
    ''' txtC1 to txtC10 form a chain: Enter moves forward and Up moves back.
    ''' </summary>
    Private Sub txtC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtC2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            ' Up from the first field closes Panel5 and returns to txtCBPack.
            Panel5.Visible = False
            txtCBPack.Focus()
        End If
    End Sub

    Private Sub txtC2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtC3.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtC1.Focus()
        End If
    End Sub

    Private Sub txtC3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC3.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtC4.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtC2.Focus()
        End If
    End Sub

    Private Sub txtC4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC4.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtC5.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtC3.Focus()
        End If
    End Sub

    Private Sub txtC5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC5.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtC6.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtC4.Focus()
        End If
    End Sub

    Private Sub txtC6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC6.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtC7.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtC5.Focus()
        End If
    End Sub

    Private Sub txtC7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC7.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtC8.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtC6.Focus()
        End If
    End Sub

    Private Sub txtC8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC8.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtC9.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtC7.Focus()
        End If
    End Sub

    Private Sub txtC9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC9.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtC10.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtC8.Focus()
        End If
    End Sub

    Private Sub txtC10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC10.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the last field closes Panel5 and saves the record.
            Panel5.Visible = False
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtC9.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Up from the first SC field goes back to txtOpeningQty.
    ''' </summary>
    Private Sub txtSC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSC1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSC2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtOpeningQty.Focus()
        End If
    End Sub

    Private Sub txtSC2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSC2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSC3.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSC1.Focus()
        End If
    End Sub

    Private Sub txtSC3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSC3.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSC4.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSC2.Focus()
        End If
    End Sub

    Private Sub txtSC4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSC4.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpSC5.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSC3.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on the date ends the SC chain by confirming through cmdOk_Click.
    ''' </summary>
    Private Sub dtpSC5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpSC5.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtSC4.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Allowed keys are top-row digits without Shift, numpad digits, Backspace, the numpad decimal
    ''' key and the period key. Shift plus a digit is flagged because the D0–D9 key codes lie below
    ''' the numpad range.
    ''' </summary>
    Private Sub txtCess2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCess2.KeyDown
        nonNumberEntered = False

        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' Enter is also flagged, so its character is dropped in KeyPress, and focus moves to the
        ' HSN box.
        If e.KeyCode = Keys.Enter Then
            cboHSNCode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' KeyPress fires after KeyDown for the same key, so it uses the flag KeyDown has just set.
    ''' </summary>
    Private Sub txtCess2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCess2.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Opening the list on focus lets keyboard users pick an item without pressing a key first.
    ''' </summary>
    Private Sub cboSelect_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelect.GotFocus
        cboSelect.DroppedDown = True
    End Sub

End Class
