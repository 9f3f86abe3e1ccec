' Handles keyboard flow, numeric entry and lookups for the tax fields of the product form: the
' sales and purchase VAT plans, HSN code, GST, cess and the batch search box. The Enter handlers
' share one pattern: they walk a fixed list of later fields and focus the first one that is both
' visible and switched on by its ProdStop setting string equal to "True". If none qualifies, they
' call CmdSave_Click, so pressing Enter can save the record. The GST and cess boxes filter keys in
' two steps. KeyDown records in the shared nonNumberEntered flag whether the key is allowed, and
' KeyPress, which fires after it, drops the character. The lookups run text queries through
' getSQLResult or FillCombo and write the results into the shared mytable field or the combo.
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    Private Sub cboSalesVAT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSalesVAT.SelectedIndexChanged
        ' Doubling each single quote keeps a plan name such as O'Neil inside the quoted literal.
        ' Only the first matching row's Description is shown.
        mytable = getSQLResult("Select Description from tblVATMaster where VATPlan='" & Replace(cboSalesVAT.Text, "'", "''") & "'", False)
        If mytable.Rows.Count > 0 Then
            lblMsg2.Text = mytable.Rows(0).Item(0).ToString
            lblMsg2.BringToFront()
        Else
            ' An unknown plan clears the label, so no text from an earlier plan stays on screen.
            lblMsg2.Text = ""
        End If
    End Sub

    Private Sub cboPurchaseVAT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPurchaseVAT.SelectedIndexChanged
        ' Same lookup as the sales VAT handler, writing to the same lblMsg2, so the label shows
        ' whichever VAT combo changed last.
        mytable = getSQLResult("Select Description from tblVATMaster where VATPlan='" & Replace(cboPurchaseVAT.Text, "'", "''") & "'", False)
        If mytable.Rows.Count > 0 Then
            lblMsg2.Text = mytable.Rows(0).Item(0).ToString
            lblMsg2.BringToFront()
        Else
            lblMsg2.Text = ""
        End If
    End Sub

    Private Sub txtId_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId.GotFocus
        ' While cmdNew is enabled, the id box passes focus straight to that button, so the user
        ' cannot type into it by tabbing.
        If cmdNew.Enabled Then cmdNew.Focus()
    End Sub

    Private Sub PicControlRoom_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicControlRoom.Click
        ' The permission is held as the string "True", not a Boolean. Any other value, including
        ' an empty one, shows the permission message instead of the form.
        If ProductControlRoom = "True" Then
            frmProductControl.MdiParent = MDIForm2
            frmProductControl.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub PicRefresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRefresh.Click
        ' Calls the form's Load handler directly to reload the form in place, passing on this
        ' click's event arguments.
        frmProduct_Load(Me, e)
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cboCategory.DroppedDown = True
    End Sub

    Private Sub cboHSNCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHSNCode.GotFocus
        ' The audio cue plays only when the setting is "True" and the file exists under the
        ' startup folder. A missing file is skipped without error.
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\" & "HSNCodeS.mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        ' The list is rebuilt from the database on every focus, so HSN and SAC entries added
        ' elsewhere appear without reopening the form. Both groups are merged into one list sorted
        ' by name.
        FillCombo(cboHSNCode, conSoft, "select Name from tblGeneralMaster where Groupp = 'HSN Code' or Groupp = 'SAC Code' order by Name ", "Name", "")
        cboHSNCode.DroppedDown = True
    End Sub

    Private Sub cboHSNCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboHSNCode.KeyDown
        ' Enter moves forward through the field order below, and Left moves back toward the GST,
        ' cess and name boxes.
        If e.KeyCode = Keys.Enter Then
            ' Both sides of And are always evaluated. A field is skipped when it is hidden or when
            ' its ProdStop setting is anything other than "True".
            If txtCommodity.Visible = True And ProdStopCommodity = "True" Then
                txtCommodity.Focus()

            ElseIf cboCategory.Visible = True And ProdStopCategory = "True" Then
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
                ' No later field qualified, so Enter saves the product through the Save button's
                ' handler.
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then

            ' Going back goes to cess first, then GST, then the name box, which is the reverse of
            ' the forward order in the GST and cess handlers.
            If txtCess.Visible = True And ProdStopCess = "True" Then
                txtCess.Focus()
            ElseIf txtGST.Visible = True And ProdStopGST = "True" Then
                txtGST.Focus()
            Else
                txtName.Focus()
            End If

        End If
    End Sub

    Private Sub cboHSNCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHSNCode.SelectedIndexChanged
        ' The lookup matches on Name alone, not on Groupp. If an HSN and a SAC entry share a name,
        ' the first row returned supplies the commodity text.
        mytable = getSQLResult("Select C1 from tblGeneralMaster where Name='" & Replace(cboHSNCode.Text, "'", "''") & "'", False)
        If mytable.Rows.Count > 0 Then
            txtCommodity.Text = mytable.Rows(0).Item(0).ToString
        Else
            ' When no row matches, the commodity box is cleared so it never keeps the description
            ' of the previous code.
            txtCommodity.Text = ""
        End If
    End Sub

    Private Sub txtCess_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCess.KeyDown
        ' The flag is reset on every key, so each keystroke is judged on its own. txtGST uses the
        ' same field.
        nonNumberEntered = False
        ' Example: D5 without Shift leaves the flag False. The letter A is outside both digit
        ' ranges and is not Back, Decimal or 190, so the flag is set. Shift+D5 is also set,
        ' because Shift rejects top-row digits.
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> 190 Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' Enter also leaves nonNumberEntered True under the checks above, so its KeyPress
        ' character is dropped while focus moves on.
        If e.KeyCode = Keys.Enter Then
            ' The second cess box is checked only for visibility, with no ProdStop setting, so it
            ' always comes first when it is shown.
            If txtCess2.Visible Then
                txtCess2.Focus()
            ElseIf cboHSNCode.Visible = True And ProdStopHSNCode = "True" Then
                cboHSNCode.Focus()

            ElseIf txtCommodity.Visible = True And ProdStopCommodity = "True" Then
                txtCommodity.Focus()

            ElseIf cboCategory.Visible = True And ProdStopCategory = "True" Then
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
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then

            If txtGST.Visible = True And ProdStopGST = "True" Then
                txtGST.Focus()
            Else
                txtName.Focus()
            End If

        End If
    End Sub

    Private Sub txtCess_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCess.KeyPress
        ' KeyPress fires after KeyDown for the same key, so it reads the flag KeyDown just set.
        ' Setting Handled stops the character from reaching the box.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtGST_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGST.GotFocus
        If BackgroundMusic = "True" Then
            ' Same audio cue rule as the HSN box, with its own file. A missing file is skipped.
            Var1 = Application.StartupPath & "\Files\Audio\" & "GSTT.mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    Private Sub txtGST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGST.KeyDown
        ' Same digit filter as txtCess, sharing the nonNumberEntered flag. Only the box that has
        ' focus receives the key events, so the two never interfere.
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> 190 Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' From GST, Enter goes to cess first when it is active, then continues through the
            ' same order as the HSN handler.
            If txtCess.Visible = True And ProdStopCess = "True" Then
                txtCess.Focus()
            ElseIf cboHSNCode.Visible = True And ProdStopHSNCode = "True" Then
                cboHSNCode.Focus()

            ElseIf txtCommodity.Visible = True And ProdStopCommodity = "True" Then
                txtCommodity.Focus()

            ElseIf cboCategory.Visible = True And ProdStopCategory = "True" Then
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
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' GST is the first tax field, so Up returns straight to the product name.
            txtName.Focus()
        End If
    End Sub

    Private Sub txtGST_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGST.KeyPress
        ' Drops the character that the preceding KeyDown marked as not allowed.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboSearchBatchNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchBatchNo.GotFocus
        ' The batch list is reloaded on every focus for the product id currently in txtId. An
        ' empty id lists only batches stored with an empty ProductId.
        FillCombo(cboSearchBatchNo, conSoft, "select BatchNo1 from tblStockMaster where ProductId='" & Replace(txtId.Text, "'", "''") & "' " & " order by  BatchNo1 ", "BatchNo1", "")
        cboSearchBatchNo.DroppedDown = True
    End Sub

    Private Sub cboSearchBatchNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSearchBatchNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter skips the other fields and jumps to the add button, after the batch has been
            ' picked.
            cmdAdd.Focus()
        End If
    End Sub

    Private Sub cboSearchBatchNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearchBatchNo.SelectedIndexChanged
        ' The query is kept in the shared strQuery field before loadBatch runs it. It matches on
        ' both batch and product, so batches with the same number under another product are not
        ' selected.
        strQuery = "select * from tblStockMaster where BatchNo1 ='" & Replace(cboSearchBatchNo.Text, "'", "''") & "' and ProductId='" & Replace(txtId.Text, "'", "''") & "' "
        loadBatch(strQuery)
    End Sub

End Class
