' Runs the batch section of the product form: the Add, Modify, Ok and Cancel buttons that create,
' edit and delete a product's stock batches, plus keyboard movement between the batch fields. Add
' and Modify only arm the batch panel and set one of two mode flags. Ok validates the entry,
' derives the margin and, with auto batching on, the batch number, then calls SubmitBatch and
' refills the batch grid. Enter in a field moves focus to the next visible field whose stop
' setting is "True" and falls through to Ok when none is left, while Up moves backward. Every
' permission and option setting is a string compared with "True".
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Add sets this and clears flagUpdateBatch, and Modify does the reverse, so at most one of the
    ''' two is True after either button.
    ''' </summary>
    Dim flagInsertBatch As Boolean
    Dim flagUpdateBatch As Boolean
    ''' <summary>
    ''' Needs the ProductBatchNew permission; without it only the permission message is shown and
    ''' the form is left unchanged.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        lblMsg.Text = ""
        If ProductBatchNew = "True" Then
            ' Disabling Add, Modify and Cancel while enabling Ok holds the form in one pending
            ' entry until Ok finishes it.
            cmdAdd.Enabled = False
            cmdModify.Enabled = False
            cmdCancel.Enabled = False
            cmdOk.Enabled = True
            flagInsertBatch = True
            flagUpdateBatch = False
            ReadOnlyPanel2(False)
            EnabledTruePanel2(True)
            ClearTextBatch()
            ' Default batch number; when AutoBatch is "True", Ok overwrites it with a generated
            ' number.
            txtBatchNo1.Text = "1"
            ' The opening date defaults to the date shown on the main form's today picker.
            dtpOpDate2.Value = MDIForm2.dtpToday.Text
            ' With auto batching the batch number is not typed, so focus skips to the first
            ' visible stop field in the same order the Enter handlers use; if none qualifies,
            ' focus stays where it was.
            If AutoBatch = "True" Then
                If txtBatchNo2.Visible And ProdStopBatch = "True" Then
                    txtBatchNo2.Focus()
                ElseIf dtpEXP.Visible And ProdStopEXP = "True" Then
                    dtpEXP.Focus()
                ElseIf txtMRP.Visible And ProdStopMRP = "True" Then
                    txtMRP.Focus()
                ElseIf txtSalesRateA.Visible And ProdStopSRateA = "True" Then
                    txtSalesRateA.Focus()
                ElseIf txtSalesRateB.Visible And ProdStopSRateB = "True" Then
                    txtSalesRateB.Focus()
                ElseIf txtSalesRateC.Visible And ProdStopSRateC = "True" Then
                    txtSalesRateC.Focus()
                ElseIf txtPurchaseRate.Visible And ProdStopPurchaseRate = "True" Then
                    txtPurchaseRate.Focus()
                ElseIf txtOpeningQty.Visible And ProdStopOpQty = "True" Then
                    txtOpeningQty.Focus()
                ElseIf dtpOpDate2.Visible And ProdStopOpeningDate2 = "True" Then
                    dtpOpDate2.Focus()
                ElseIf cboGodown.Visible And ProdStopGodown = "True" Then
                    cboGodown.Focus()

                End If
            Else
                ' With manual batching, entry starts at the batch number.
                txtBatchNo1.Focus()
            End If
        Else
            Call MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Arms the panel the same way as Add but for an update, and does not clear the fields, so the
    ''' loaded batch values are edited in place.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        lblMsg.Text = ""
        If ProductBatchUpdate = "True" Then
            'Do Nothing
        Else
            Call MsgPermision()
            Exit Sub
        End If
        ' Takes the search box out of the tab order while editing; nothing in these handlers
        ' restores it.
        cboSearch.TabStop = False
        cmdAdd.Enabled = False
        cmdModify.Enabled = False
        cmdCancel.Enabled = False
        cmdOk.Enabled = True
        flagInsertBatch = False
        flagUpdateBatch = True
        ReadOnlyPanel2(False)
        EnabledTruePanel2(True)
        txtBatchNo1.Focus()
    End Sub
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' The key handlers call this method directly, which bypasses the button's own Enabled
        ' state, so the check is repeated here.
        If cmdOk.Enabled = False Then
            MsgBox("Invalid Update")
            Exit Sub
        End If
        ' Opening quantity is required; an empty box only moves focus back to it, with no message.
        If txtOpeningQty.Text = "" Then
            txtOpeningQty.Focus()
            Exit Sub
        Else
            ' Rejects a leading point, as in ".5", and the next check rejects a trailing one, as
            ' in "5."; points inside the number and other characters are not checked here.
            Var2 = Mid(txtOpeningQty.Text, 1, 1)
            If Var2 = "." Then
                MsgBox("Invalid Qty")
                txtOpeningQty.Focus()
                Exit Sub
            End If
            Var2 = Mid(txtOpeningQty.Text, txtOpeningQty.TextLength, 1)
            If Var2 = "." Then
                MsgBox("Invalid Qty")
                txtOpeningQty.Focus()
                Exit Sub
            End If
        End If
        Dim decMaezine As Decimal
        ' NetRate runs before the margin is computed and before anything is saved.
        NetRate()
        ' Margin is (MRP − rate A) × 100 / MRP; for example MRP 120 and rate A 90 give 30 × 100 /
        ' 120 = 25.00. A zero MRP gives "0.00" instead of dividing by zero.
        If (Val(txtMRP.Text) <> "0") Then
            decMaezine = Val(txtMRP.Text) - Val(txtSalesRateA.Text)
            decMaezine = Val(decMaezine * 100) / Val(txtMRP.Text)
            txtMarzine.Text = Format(decMaezine, "0.00")
        Else
            txtMarzine.Text = "0.00"
        End If
        ' Batch text is uppercased before saving so that stored numbers compare consistently.
        txtBatchInInv.Text = UCase(txtBatchInInv.Text)
        txtBatchNo1.Text = StrConv(txtBatchNo1.Text, VbStrConv.Uppercase)
        txtBatchNo2.Text = StrConv(txtBatchNo2.Text, VbStrConv.Uppercase)
        txtC1.Text = StrConv(txtC1.Text, VbStrConv.Uppercase)

        ' A blank in-invoice flag defaults to "Y".
        If txtBatchInInv.Text = "" Then
            txtBatchInInv.Text = "Y"
        End If

        ' A batch needs a product id on the form, and the next checks also require a batch number
        ' when auto batching is off and a matching row in tblProductMaster.
        If txtId.Text = "" Then
            MsgBox("You can`t add batch without product.")
            cmdNew.Focus()
            Exit Sub
        End If
        If (txtBatchNo1.Text = "" And AutoBatch = "False") Then
            MsgBox("Please enter BatchNo.")
            txtBatchNo1.Focus()
            Exit Sub
        End If
        ' Single quotes are doubled so the id stays inside the SQL string literal.
        If Not (isidexist("select count(ProductId) from tblProductMaster where   ProductId = '" & Replace(txtId.Text, "'", "''") & "' ")) Then
            MsgBox("You can`t save this batch without Product.")
            cmdNew.Focus()
            Exit Sub
        End If
        ' Auto numbering: if the product has no batch yet it gets "00001"; if a batch with the
        ' same sales rate A exists, its number is reused; otherwise the number is the current
        ' maximum plus one.
        If AutoBatch = "True" Then
            If Not isidexist("select count(BatchNo1) from tblStockMaster where  ProductId= '" & Replace(txtId.Text, "'", "''") & "' ") Then
                txtBatchNo1.Text = "00001"
            ElseIf isidexist("select count(BatchNo1) from tblStockMaster where ProductId= '" & Replace(txtId.Text, "'", "''") & "' and SRateA=" & Str(Val(txtSalesRateA.Text)) & " ") Then
                ' The first row that matches on product and rate A supplies the reused number.
                mytable = getSQLResult("Select BatchNo1 from tblStockMaster where ProductId= '" & Replace(txtId.Text, "'", "''") & "' and SRateA=" & Str(Val(txtSalesRateA.Text)), False)
                If mytable.Rows.Count > 0 Then
                    txtBatchNo1.Text = mytable.Rows(0).Item(0).ToString
                Else
                    strQuery = "Select max(BatchNo1) from tblStockMaster where ProductId= '" & Replace(txtId.Text, "'", "''") & "' "
                    mytable = getSQLResult(strQuery, False)
                    ' Val reads the leading number of the maximum and the result is padded to five
                    ' digits; for example "00007" becomes 7 + 1, giving "00008". The maximum is
                    ' taken over the stored values as they are.
                    txtBatchNo1.Text = Format(CInt(Val(mytable.Rows(0).Item(0).ToString) + 1), "00000")
                End If
            Else
                strQuery = "Select max(BatchNo1) from tblStockMaster where ProductId= '" & Replace(txtId.Text, "'", "''") & "' "
                mytable = getSQLResult(strQuery, False)
                ' A product whose maximum cannot be read as a number gives Val 0, so its next
                ' batch becomes "00001".
                txtBatchNo1.Text = Format(CInt(Val(mytable.Rows(0).Item(0).ToString) + 1), "00000")
            End If
        End If
        ' Fields are formatted before SubmitBatch saves them, and the grid is refilled only after
        ' the save.
        txtFormat()
        SubmitBatch()
        fillgridbatch()
        ' Where focus goes next depends on the company type setting.
        If CompanyNature = "Textile Wholesale / Distributor" Then
            cboSearchBatchNo.Focus()
        Else
            cboSearch.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Cancel deletes the current batch rather than abandoning an edit, and it needs the
    ''' ProductBatchDelete permission.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        lblMsg.Text = ""
        If ProductBatchDelete = "True" Then
            'DoNothing
        Else
            Call MsgPermision()
            Exit Sub
        End If
        ' BatchId is shared state set outside this handler. The four checks cover sales, purchase,
        ' credit note and debit note details, and the first one that finds a use stops the delete.
        If isidexist("select count(BatchId) from tblSalesDetails where  BatchId = '" & Replace(BatchId, "'", "''") & "' ") Then
            MsgBox("This is used Batch.")
            Exit Sub
        End If
        If isidexist("select count(BatchId) from tblPurchaseDetails where BatchId = '" & Replace(BatchId, "'", "''") & "' ") Then
            MsgBox("This is used Batch.")
            Exit Sub
        End If
        If isidexist("select count(BatchId) from tblCreditNoteDetails where   BatchId = '" & Replace(BatchId, "'", "''") & "' ") Then
            MsgBox("This is used Batch.")
            Exit Sub
        End If
        If isidexist("select count(BatchId) from tblDebitNoteDetails where   BatchId = '" & Replace(BatchId, "'", "''") & "' ") Then
            MsgBox("This is used Batch.")
            Exit Sub
        End If
        ' Reached only when none of the four checks reported a use of the batch.
        Call DeleteBatch()
    End Sub

    ''' <summary>
    ''' Plays a batch or lot prompt depending on the label text, and only when background music is
    ''' on; a missing audio file is skipped without a message.
    ''' </summary>
    Private Sub txtBatchNo1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBatchNo1.GotFocus
        If BackgroundMusic = "True" Then
            If lblBatchNo.Text = "Batch No" Then
                Var1 = Application.StartupPath & "\Files\Audio\BatchNoT.mp3"
            Else
                Var1 = Application.StartupPath & "\Files\Audio\LotNoT.mp3"
            End If
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter uppercases the batch number, then moves to the first visible stop field in entry
    ''' order, and submits through Ok when no field qualifies.
    ''' </summary>
    Private Sub txtBatchNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBatchNo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBatchNo1.Text = UCase(txtBatchNo1.Text)
            If txtBatchNo2.Visible And ProdStopBatch = "True" Then
                txtBatchNo2.Focus()
            ElseIf dtpEXP.Visible And ProdStopEXP = "True" Then
                dtpEXP.Focus()
            ElseIf txtMRP.Visible And ProdStopMRP = "True" Then
                txtMRP.Focus()
            ElseIf txtSalesRateA.Visible And ProdStopSRateA = "True" Then
                txtSalesRateA.Focus()
            ElseIf txtSalesRateB.Visible And ProdStopSRateB = "True" Then
                txtSalesRateB.Focus()
            ElseIf txtSalesRateC.Visible And ProdStopSRateC = "True" Then
                txtSalesRateC.Focus()
            ElseIf txtPurchaseRate.Visible And ProdStopPurchaseRate = "True" Then
                txtPurchaseRate.Focus()
            ElseIf txtOpeningQty.Visible And ProdStopOpQty = "True" Then
                txtOpeningQty.Focus()
            ElseIf dtpOpDate2.Visible And ProdStopOpeningDate2 = "True" Then
                dtpOpDate2.Focus()
            ElseIf cboGodown.Visible And ProdStopGodown = "True" Then
                cboGodown.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other chains, this one includes CST, excise and surcharge and leaves out the
    ''' opening date. Up always returns to the first batch number.
    ''' </summary>
    Private Sub dtpEXP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Enter) Then
            If txtMRP.Visible And ProdStopMRP = "True" Then
                txtMRP.Focus()
            ElseIf txtSalesRateA.Visible And ProdStopSRateA = "True" Then
                txtSalesRateA.Focus()
            ElseIf txtSalesRateB.Visible And ProdStopSRateB = "True" Then
                txtSalesRateB.Focus()
            ElseIf txtSalesRateC.Visible And ProdStopSRateC = "True" Then
                txtSalesRateC.Focus()
            ElseIf txtPurchaseRate.Visible And ProdStopPurchaseRate = "True" Then
                txtPurchaseRate.Focus()
            ElseIf txtOpeningQty.Visible And ProdStopOpQty = "True" Then
                txtOpeningQty.Focus()
            ElseIf txtCst.Visible And ProdStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible And ProdStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible And ProdStopSurcharge = "True" Then
                txtSurcharge.Focus()
            ElseIf cboGodown.Visible And ProdStopGodown = "True" Then
                cboGodown.Focus()
            Else
                Call cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Up Then
            txtBatchNo1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Plays the MRP prompt when background music is on and the audio file exists.
    ''' </summary>
    Private Sub txtMRP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMRP.GotFocus
        'sound play
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\MRPT.mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' nonNumberEntered is reset on every key and set True for anything but an unshifted top-row
    ''' digit, a numpad digit, Backspace or a decimal key, so Enter and the arrow keys set it too.
    ''' This handler only records the flag and does not block the key itself.
    ''' </summary>
    Private Sub txtMrp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMRP.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9) Or e.Shift Then
            If (e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' For the "Medicine Retail" company type, Enter copies MRP into sales rate A before
            ' focus moves on.
            If CompanyNature = "Medicine Retail" Then
                txtSalesRateA.Text = txtMRP.Text
            End If
            If txtSalesRateA.Visible And ProdStopSRateA = "True" Then
                txtSalesRateA.Focus()
            ElseIf txtSalesRateB.Visible And ProdStopSRateB = "True" Then
                txtSalesRateB.Focus()
            ElseIf txtSalesRateC.Visible And ProdStopSRateC = "True" Then
                txtSalesRateC.Focus()
            ElseIf txtPurchaseRate.Visible And ProdStopPurchaseRate = "True" Then
                txtPurchaseRate.Focus()
            ElseIf txtOpeningQty.Visible And ProdStopOpQty = "True" Then
                txtOpeningQty.Focus()
            ElseIf dtpOpDate2.Visible And ProdStopOpeningDate2 = "True" Then
                dtpOpDate2.Focus()
            ElseIf cboGodown.Visible And ProdStopGodown = "True" Then
                cboGodown.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up steps back to expiry, then the second batch number, and finally the first batch
        ' number, taking the first of these that is visible and marked as a stop.
        If e.KeyCode = Keys.Up Then
            If dtpEXP.Visible And ProdStopEXP = "True" Then
                dtpEXP.Focus()
            ElseIf txtBatchNo2.Visible And ProdStopBatch = "True" Then
                txtBatchNo2.Focus()
            Else
                txtBatchNo1.Focus()
            End If
        End If
    End Sub
    Private Sub txtSalesRateA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalesRateA.GotFocus
        'sound play'
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\SalesRateT.mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same digit filter as the MRP box.
    ''' </summary>
    Private Sub txtSalesRateA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSalesRateA.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9) Or e.Shift Then
            If (e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If txtSalesRateB.Visible And ProdStopSRateB = "True" Then
                ' Rate B is filled from rate A only when it is empty, so a value already typed
                ' there is kept.
                If txtSalesRateB.Text = "" Then
                    txtSalesRateB.Text = txtSalesRateA.Text
                End If
                txtSalesRateB.Focus()
            ElseIf txtSalesRateC.Visible And ProdStopSRateC = "True" Then
                txtSalesRateC.Focus()
            ElseIf txtPurchaseRate.Visible And ProdStopPurchaseRate = "True" Then
                txtPurchaseRate.Focus()
            ElseIf txtOpeningQty.Visible And ProdStopOpQty = "True" Then
                txtOpeningQty.Focus()
            ElseIf dtpOpDate2.Visible And ProdStopOpeningDate2 = "True" Then
                dtpOpDate2.Focus()
            ElseIf cboGodown.Visible And ProdStopGodown = "True" Then
                cboGodown.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        ' F8 turns an inclusive rate into an exclusive one. With GST on this is rate × 100 / (100
        ' + GST + cess); for example 118 with GST 18 and no cess gives 11800 / 118 = 100.00.
        If e.KeyCode = Keys.F8 Then
            If GST = "True" Then
                txtSalesRateA.Text = Format(CDec(Val(txtSalesRateA.Text) * 100 / (Val(100) + Val(txtGST.Text) + Val(txtCess.Text))), "0.00")
            Else
                ' Without GST, RateInclusive works on the shared VatPlan and InclusiveRate values,
                ' and the result is written back only if it is not empty.
                VatPlan = cboSalesVAT.Text
                InclusiveRate = Val(txtSalesRateA.Text)
                RateInclusive()
                If Not InclusiveRate = "" Then
                    txtSalesRateA.Text = Format(CDec(InclusiveRate), "0.00")
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtMRP.Visible And ProdStopMRP = "True" Then
                txtMRP.Focus()
            ElseIf dtpEXP.Visible And ProdStopEXP = "True" Then
                dtpEXP.Focus()
            ElseIf txtBatchNo2.Visible And ProdStopBatch = "True" Then
                txtBatchNo2.Focus()
            Else
                txtBatchNo1.Focus()
            End If
        End If
    End Sub
End Class
