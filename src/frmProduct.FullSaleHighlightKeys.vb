' Handles keyboard and focus behaviour for the product form, and lets the user mark a stock batch
' as fully sold or not in tblStockMaster. Amount text boxes are rewritten with two decimals when
' they lose focus, and several combo boxes open their lists as soon as they get focus. The Enter,
' Up and Left handlers move focus along a fixed field order. They skip any field that is hidden or
' whose ProdStop setting is not the string "True". When no later field qualifies, Enter calls
' CmdSave_Click for the product fields or cmdOk_Click for the batch fields. The full-sale buttons
' write Y or N through getSQLResult, using the current product id and batch.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing

Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the user leaves the discount box. An empty box stays empty. Any other text is
    ''' parsed with CDec and written back with two decimals, so "7.5" becomes "7.50" and ".2"
    ''' becomes "0.20". Text that CDec cannot parse raises an exception from this handler.
    ''' </summary>
    Private Sub txtDisc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisc.LostFocus
        If txtDisc.Text <> "" Then
            ' CDec and Format both follow the current culture, so the decimal separator that is
            ' accepted and the one written back both match the user's regional settings.
            txtDisc.Text = Format(CDec(txtDisc.Text), "0.00")
        End If
    End Sub
    ''' <summary>
    ''' Applies the same two-decimal rewrite as txtDisc_LostFocus to the sales discount box, again
    ''' leaving an empty box untouched.
    ''' </summary>
    Private Sub txtSalesDisc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalesDisc.LostFocus
        If txtSalesDisc.Text <> "" Then
            txtSalesDisc.Text = Format(CDec(txtSalesDisc.Text), "0.00")
        End If
    End Sub
    ''' <summary>
    ''' Applies the same two-decimal rewrite to txtCst, so "4" is shown as "4.00".
    ''' </summary>
    Private Sub txtCst_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCst.LostFocus
        If txtCst.Text <> "" Then
            txtCst.Text = Format(CDec(txtCst.Text), "0.00")
        End If
    End Sub
    ''' <summary>
    ''' Applies the same two-decimal rewrite to txtExice.
    ''' </summary>
    Private Sub txtExice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExice.LostFocus
        If txtExice.Text <> "" Then
            txtExice.Text = Format(CDec(txtExice.Text), "0.00")
        End If
    End Sub
    ''' <summary>
    ''' Applies the same two-decimal rewrite to txtSurcharge.
    ''' </summary>
    Private Sub txtSurcharge_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSurcharge.LostFocus
        If txtSurcharge.Text <> "" Then
            txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
        End If
    End Sub
    ''' <summary>
    ''' Sets FullSale to Y for one stock row. The guard only checks that txtBatchNo1 shows some
    ''' text. The row is matched by the BatchId member and by the product id in txtId, so BatchId
    ''' must already hold the id of the batch being shown.
    ''' </summary>
    Private Sub cmdFullSaleY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFullSaleY.Click
        If txtBatchNo1.Text = "" Then
            MsgBox("Please select Batch")
            Exit Sub
        End If
        ' Each value goes inside single quotes, and Replace doubles any quote within it, so
        ' "AB'12" is sent as 'AB''12' and stays one SQL string literal. The confirmation message
        ' that follows is shown without checking how many rows the update matched, including none.
        getSQLResult("update tblStockMaster set FullSale='" & "Y" & "' where BatchId='" & Replace(BatchId, "'", "''") & "' and ProductId= '" & Replace(txtId.Text, "'", "''") & "' ", False)
        MsgBox("Update successfully.")
    End Sub
    ''' <summary>
    ''' Does the reverse of cmdFullSaleY_Click. It uses the same guard and the same BatchId and
    ''' txtId row match, but writes N.
    ''' </summary>
    Private Sub cmdFullSaleN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFullSaleN.Click
        If txtBatchNo1.Text = "" Then
            MsgBox("Please select Batch")
            Exit Sub
        End If
        getSQLResult("update tblStockMaster set FullSale='" & "N" & "' where BatchId='" & Replace(BatchId, "'", "''") & "' and ProductId= '" & Replace(txtId.Text, "'", "''") & "' ", False)
        MsgBox("Update successfully.")
    End Sub
    ''' <summary>
    ''' Second-batch version of the full-sale toggle. It writes FullSale2 and matches the BatchNo2
    ''' column against the text of txtBatchNo2 itself, rather than a stored id. It checks
    ''' txtBatchNo2, not txtBatchNo1, before updating.
    ''' </summary>
    Private Sub cmdFullSaleY2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFullSaleY2.Click
        If txtBatchNo2.Text = "" Then
            MsgBox("Please select Batch")
            Exit Sub
        End If
        getSQLResult("update tblStockMaster set FullSale2='" & "Y" & "' where BatchNo2='" & Replace(txtBatchNo2.Text, "'", "''") & "' and ProductId= '" & Replace(txtId.Text, "'", "''") & "' ", False)
        MsgBox("Update successfully.")
    End Sub
    ''' <summary>
    ''' Sets FullSale2 to N for the same row that cmdFullSaleY2_Click targets, with the same quote
    ''' doubling on both values.
    ''' </summary>
    Private Sub cmdFullSaleN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFullSaleN2.Click
        If txtBatchNo2.Text = "" Then
            MsgBox("Please select Batch")
            Exit Sub
        End If
        getSQLResult("update tblStockMaster set FullSale2='" & "N" & "' where BatchNo2='" & Replace(txtBatchNo2.Text, "'", "''") & "' and ProductId= '" & Replace(txtId.Text, "'", "''") & "' ", False)
        MsgBox("Update successfully.")
    End Sub
    ''' <summary>
    ''' Opening the list on focus means that when an Enter chain moves focus here, the user can pick
    ''' a value with the arrow keys straight away. The three combo handlers below behave the same
    ''' way.
    ''' </summary>
    Private Sub cboAllowInInv_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAllowInInv.GotFocus
        cboAllowInInv.DroppedDown = True
    End Sub
    Private Sub cboDiscAllow_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDiscAllow.GotFocus
        cboDiscAllow.DroppedDown = True
    End Sub
    Private Sub cboHighlight_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHighlight.GotFocus
        cboHighlight.DroppedDown = True
    End Sub
    Private Sub cboStatus_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.GotFocus
        cboStatus.DroppedDown = True
    End Sub
    ''' <summary>
    ''' When the shared nonNumberEntered flag is True, the keystroke is marked handled, so the
    ''' character never reaches txtCBPack. This handler only reads the flag. Its value must be set
    ''' earlier for the same key, which is possible because KeyDown fires before KeyPress.
    ''' </summary>
    Private Sub txtCBPack_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCBPack.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter moves forward through the product fields in the order tested below. A field qualifies
    ''' only if its control is visible and its ProdStop setting equals exactly "True", so "true" or
    ''' "False" skips it. For example, with composition hidden, ProdStopUnit "False" and packing
    ''' enabled, Enter lands on txtPacking. VB's And evaluates both sides, which costs nothing here
    ''' because both are plain reads.
    ''' </summary>
    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboComposition.Visible = True And ProdStopComposition = "True" Then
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
                ' Reached when no later field qualifies, so Enter saves the product directly. The
                ' KeyEventArgs is passed as the EventArgs argument, which works because
                ' KeyEventArgs derives from EventArgs.
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up jumps back to the earlier group of fields. It checks category, then commodity,
            ' HSN code, cess and GST in that order. Its fallback, txtName, is focused with no
            ' visibility or setting check.
            If cboCategory.Visible = True And ProdStopCategory = "True" Then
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
    ''' Enter continues the txtCode chain from the field after the highlight, starting at sales VAT.
    ''' Left walks backward. It first reverses txtCode's forward order from rack number down to
    ''' composition, then tries txtCode itself, then follows the same order as txtCode's Up key.
    ''' </summary>
    Private Sub cboHighlight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboHighlight.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboSalesVAT.Visible = True And ProdStopSalesVAT = "True" Then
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
                ' With nothing enabled after the highlight, Enter saves the product, the same as
                ' the end of the txtCode chain.
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' A hidden or disabled field is passed over, so one Left press can jump several
            ' places. For example, with rack number and packing skipped, focus goes to cboUnit.
            If cboRackNo.Visible = True And ProdStopRackNo = "True" Then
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
    ''' Enter goes on from discount-allowed toward the opening date and then saves. Left walks back
    ''' through every earlier product field in reverse order, ending at txtName when none of them is
    ''' enabled.
    ''' </summary>
    Private Sub cboAllowInInv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAllowInInv.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboDiscAllow.Visible = True And ProdStopDiscountAllow = "True" Then
                cboDiscAllow.Focus()
            ElseIf txtMinimumMarzine.Visible = True And ProdStopMinMarzine = "True" Then
                txtMinimumMarzine.Focus()
            ElseIf cboStatus.Visible = True And ProdStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf dtpOpDate.Visible = True And ProdStopOpeningDate = "True" Then
                dtpOpDate.Focus()
            Else
                ' Saving here means the minimum margin, status and opening-date fields were all
                ' hidden or disabled.
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' The backward order repeats cboHighlight's Left sequence, preceded by the quantity,
            ' case-pack and VAT fields that sit between the highlight and this combo.
            If txtMaximumQty.Visible = True And ProdStopMaxQty = "True" Then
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
    ''' Handles keys on the expiry-date picker, which sits in the batch field group rather than the
    ''' product group.
    ''' </summary>
    Private Sub dtpEXP_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpEXP.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' This follows the same chain as txtBatchNo2, starting after the expiry date.
            If txtMRP.Visible = True And ProdStopMRP = "True" Then
                txtMRP.Focus()
            ElseIf txtSalesRateA.Visible = True And ProdStopSRateA = "True" Then
                txtSalesRateA.Focus()
            ElseIf txtSalesRateB.Visible = True And ProdStopSRateB = "True" Then
                txtSalesRateB.Focus()
            ElseIf txtSalesRateC.Visible = True And ProdStopSRateC = "True" Then
                txtSalesRateC.Focus()
            ElseIf txtPurchaseRate.Visible = True And ProdStopPurchaseRate = "True" Then
                txtPurchaseRate.Focus()
            ElseIf txtOpeningQty.Visible = True And ProdStopOpQty = "True" Then
                txtOpeningQty.Focus()
            ElseIf dtpOpDate2.Visible = True And ProdStopOpeningDate2 = "True" Then
                dtpOpDate2.Focus()
            ElseIf cboGodown.Visible = True And ProdStopGodown = "True" Then
                cboGodown.Focus()
            Else
                ' When no rate, quantity, opening-date or godown field is enabled, cmdOk_Click is
                ' called. The product-field chains call CmdSave_Click instead.
                cmdOk_Click(Me, e)
            End If
        End If
        ' The Enter and Up checks are separate If blocks, but one key code can match only one of
        ' them. Up returns to the second batch box only when it is visible and enabled. Otherwise
        ' it goes to txtBatchNo1 without any check.
        If e.KeyCode = Keys.Up Then
            If txtBatchNo2.Visible = True And ProdStopBatch = "True" Then
                txtBatchNo2.Focus()
            Else
                txtBatchNo1.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter starts the batch chain at the expiry date and then follows the same order as
    ''' dtpEXP_KeyDown1. Up always returns to txtBatchNo1, whatever its visibility or setting.
    ''' </summary>
    Private Sub txtBatchNo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBatchNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If dtpEXP.Visible = True And ProdStopEXP = "True" Then
                dtpEXP.Focus()
            ElseIf txtMRP.Visible = True And ProdStopMRP = "True" Then
                txtMRP.Focus()
            ElseIf txtSalesRateA.Visible = True And ProdStopSRateA = "True" Then
                txtSalesRateA.Focus()
            ElseIf txtSalesRateB.Visible = True And ProdStopSRateB = "True" Then
                txtSalesRateB.Focus()
            ElseIf txtSalesRateC.Visible = True And ProdStopSRateC = "True" Then
                txtSalesRateC.Focus()
            ElseIf txtPurchaseRate.Visible = True And ProdStopPurchaseRate = "True" Then
                txtPurchaseRate.Focus()
            ElseIf txtOpeningQty.Visible = True And ProdStopOpQty = "True" Then
                txtOpeningQty.Focus()
            ElseIf dtpOpDate2.Visible = True And ProdStopOpeningDate2 = "True" Then
                dtpOpDate2.Focus()
            ElseIf cboGodown.Visible = True And ProdStopGodown = "True" Then
                cboGodown.Focus()
            Else
                ' Falls through to cmdOk_Click when even the expiry date is skipped, so pressing
                ' Enter in the batch box can finish the batch entry in one step.
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Up Then
            txtBatchNo1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter goes on from the minimum margin field, txtMinimumMarzine, then status and opening
    ''' date, before saving. Left steps back to cboAllowInInv first, then follows the same reverse
    ''' order as cboAllowInInv's Left key.
    ''' </summary>
    Private Sub cboDiscAllow_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDiscAllow.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtMinimumMarzine.Visible = True And ProdStopMinMarzine = "True" Then
                txtMinimumMarzine.Focus()
            ElseIf cboStatus.Visible = True And ProdStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf dtpOpDate.Visible = True And ProdStopOpeningDate = "True" Then
                dtpOpDate.Focus()
            Else
                ' Saving here means every field after discount-allowed is hidden or disabled.
                CmdSave_Click(Me, e)
            End If
        End If
        ' Left is tested in its own If block. This is harmless because the Enter branch only moves
        ' focus or saves and leaves the key code unchanged.
        If e.KeyCode = Keys.Left Then
            If cboAllowInInv.Visible = True And ProdStopAllowInInv = "True" Then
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
