' Handles the product form's delete, update and grid-view buttons and the keyboard navigation of
' its group, company, composition, unit and sales/purchase VAT combo boxes. Each button first
' checks a permission setting stored as the string "True" and shows MsgPermision otherwise. The
' lookup combos are loaded from tblGeneralMaster on focus, but only while their module-level
' reload flag is True, and then open their drop-down list. Enter moves forward and Left moves
' backward along a fixed field order, landing on the first field that is visible and whose
' ProdStop setting is "True". When nothing qualifies, Enter ends in CmdSave_Click and Left ends in
' txtName.
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True by CmdUpdate_Click when the form is switched into edit mode for an existing
    ''' product.
    ''' </summary>
    Dim flagUpdate As Boolean
    ''' <summary>
    ''' Cleared by CmdDelete_Click after any delete attempt that got past the permission check,
    ''' whether or not a row was removed.
    ''' </summary>
    Dim flagSubmit As Boolean

    ''' <summary>
    ''' Refuses to delete a product whose Id appears in any sales, purchase, credit-note or
    ''' debit-note detail row. Otherwise it hands off to DeleteMode or Delete depending on the
    ''' recycle-bin setting.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        lblMsg.Text = ""
        ' Permission settings are compared as strings, so any value other than exactly "True"
        ' leads to MsgPermision.
        If ProductDelete = "True" Then
            Dim isid As Boolean
            ' Replace doubles each single quote so the Id text stays inside the quoted SQL
            ' literal. For example, A'1 becomes A''1. The count query is passed to isidexist, and
            ' a True result stops the delete.
            isid = isidexist("select count(ProductId) from tblSalesDetails where  ProductId = '" & Replace(txtId.Text, "'", "''") & "' ")
            If isid = True Then
                MsgBox("This is used Product.")
            Else
                ' The tables are checked one at a time in nested Else branches. The first table
                ' that reports a use shows the message, and the remaining tables are not queried.
                isid = isidexist("select count(ProductId) from tblPurchaseDetails where  ProductId = '" & Replace(txtId.Text, "'", "''") & "' ")
                If isid = True Then
                    MsgBox("This is used Product.")
                Else
                    isid = isidexist("select count(ProductId) from tblCreditNoteDetails where  ProductId = '" & Replace(txtId.Text, "'", "''") & "' ")
                    If isid = True Then
                        MsgBox("This is used Product.")
                    Else
                        isid = isidexist("select count(ProductId) from tblDebitNoteDetails where  ProductId = '" & Replace(txtId.Text, "'", "''") & "' ")
                        If isid = True Then
                            MsgBox("This is used Product.")
                        Else
                            ' The first = assigns and the second compares, so isid is reused to
                            ' hold whether UseRecycleBin equals "True". When it does, DeleteMode
                            ' runs; otherwise Delete runs.
                            isid = UseRecycleBin = "True"
                            If isid = True Then
                                DeleteMode()
                            Else
                                Delete()
                            End If
                        End If
                    End If
                End If
            End If
            ' Reached on every outcome of the permitted branch, including the "used Product"
            ' messages, but not when permission is denied.
            flagSubmit = False
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Only unlocks the form for editing and does not save. cmdSave is left as the single enabled
    ''' action, and New, Update, Delete and Grid stay disabled until other code re-enables them.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        lblMsg.Text = ""
        If ProductUpdate = "True" Then
            flagUpdate = True
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True

            ' Panel1's fields are made writable and enabled before focus moves to txtName, so the
            ' name can be edited at once.
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)

            lblMsg.Text = ""
            txtName.Focus()
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' The empty Then branch means that only ProductGrid = "True" continues. Every other value
    ''' shows the permission message and exits before the grid is shown.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        If ProductGrid = "True" Then
        Else
            MsgPermision()
            Exit Sub
        End If

        ' The grid and its close and export buttons are shown together, and cmdClose_Click hides
        ' the same set again.
        gridView.Visible = True
        cmdClose.Visible = True
        cmdExcel.Visible = True
        cmdExcel2.Visible = True
        cmdExcel3.Visible = True

        cmdExcel.BringToFront()
        cmdClose.BringToFront()
        ' Panel4 is hidden while the grid is open and restored by cmdClose_Click.
        Panel4.Visible = False
        lblMsg.Text = ""
        lblMsg2.Text = ""

        lblMsg.SendToBack()
        lblMsg2.SendToBack()
        fillgrid()
        ' Making cmdClose the CancelButton lets Esc close the grid. cmdClose_Click sets it back to
        ' cmdExit.
        Me.CancelButton = cmdClose
        gridView.Focus()
    End Sub

    ''' <summary>
    ''' Delegates to GridClick. CurrentCellChanged below calls the same routine, so clicking a cell
    ''' and moving between cells both go through GridClick.
    ''' </summary>
    Private Sub gridView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        GridClick()

    End Sub

    ''' <summary>
    ''' Fires on keyboard moves between cells as well as clicks, and uses the same GridClick
    ''' handling.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        GridClick()

    End Sub

    ''' <summary>
    ''' Reverses cmdGrid_Click: it hides the grid and the export buttons and brings back Panel4.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        lblMsg.Text = ""
        gridView.Visible = False
        cmdClose.Visible = False
        cmdExcel.Visible = False
        cmdExcel2.Visible = False
        cmdExcel3.Visible = False
        Panel4.Visible = True
        ' Restores Esc to the form's exit button after the grid's close button no longer needs it.
        Me.CancelButton = cmdExit
    End Sub

    ''' <summary>
    ''' When BackgroundMusic is "True" and the audio file exists, its path is assigned to frmVideo's
    ''' player URL. A missing file is skipped without any message.
    ''' </summary>
    Private Sub cboGroup_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\GroupS.mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        ' The group list is reloaded from tblGeneralMaster only while FlagProductGroup is True.
        ' Clearing the flag means later focus events reuse the loaded items until something sets
        ' the flag again.
        If FlagProductGroup = True Then
            FillCombo(cboGroup, conSoft, "select Name from tblGeneralMaster where Groupp = 'Group' order by Name ", "Name", "")
            FlagProductGroup = False
        End If
        ' Opening the drop-down on focus shows the choices as soon as the user tabs or arrows into
        ' the combo.
        cboGroup.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter goes to cboCompany only if it is both visible and enabled by ProdStopCompany.
    ''' Otherwise focus skips straight to txtName.
    ''' </summary>
    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' And is VB's non-short-circuit operator, so both conditions are evaluated. The result
            ' is the same as a logical AND here.
            If cboCompany.Visible = True And ProdStopCompany = "True" Then
                cboCompany.Focus()
            Else
                txtName.Focus()
            End If
        End If
    End Sub

    Private Sub cboCompany_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\CompanyNameS.mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        If FlagProductCompany = True Then
            FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name ", "Name", "")
            FlagProductCompany = False
        End If
        cboCompany.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter continues to txtName and Left returns to cboGroup, matching the order used by
    ''' cboGroup_KeyDown.
    ''' </summary>
    Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtName.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboGroup.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same lazy-load pattern as the group combo, with FlagProductComposition as its
    ''' reload flag and no audio cue.
    ''' </summary>
    Private Sub cboComposition_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboComposition.GotFocus
        If FlagProductComposition = True Then
            FillCombo(cboComposition, conSoft, "select Name from tblGeneralMaster where Groupp = 'Composition' order by Name ", "Name", "")
            FlagProductComposition = False
        End If
        cboComposition.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter walks forward from cboUnit through the field order and picks the first field that is
    ''' visible and whose ProdStop setting is "True". For example, if cboUnit is hidden and
    ''' txtPacking is visible with ProdStopPacking = "True", focus lands on txtPacking.
    ''' </summary>
    Private Sub cboComposition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboComposition.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboUnit.Visible = True And ProdStopUnit = "True" Then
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
                ' Reached when no later field qualifies, so pressing Enter on the last stop saves
                ' the product. The KeyEventArgs is passed on as the EventArgs argument.
                CmdSave_Click(Me, e)
            End If
        End If
        ' A separate If rather than ElseIf. It is harmless because a key event carries one
        ' KeyCode, so at most one of the two blocks runs.
        If e.KeyCode = Keys.Left Then
            If txtCode.Visible = True And ProdStopCode = "True" Then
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
    ''' Lazy-loads the Unit names under FlagProductUnit in the same way as the other lookup combos.
    ''' </summary>
    Private Sub cboUnit_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUnit.GotFocus
        If FlagProductUnit = True Then
            FillCombo(cboUnit, conSoft, "Select Name from tblGeneralMaster where Groupp = 'Unit' order by Name ", "Name", "")
            FlagProductUnit = False
        End If
        cboUnit.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Uses the same forward chain as cboComposition_KeyDown, but starts one step later at
    ''' txtPacking.
    ''' </summary>
    Private Sub cboUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboUnit.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Any field added to the navigation order has to be inserted into each of these
            ' chains, because every handler repeats the remainder of the sequence.
            If txtPacking.Visible = True And ProdStopPacking = "True" Then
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
        End If
        ' Left first tries cboComposition, the field just before the unit. It then falls back
        ' through the same code, category, commodity, HSN, cess and GST sequence, ending at
        ' txtName.
        If e.KeyCode = Keys.Left Then
            If cboComposition.Visible = True And ProdStopComposition = "True" Then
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
    ''' Only opens the list when the combo gets focus. No reload flag applies, so its items are not
    ''' refreshed here.
    ''' </summary>
    Private Sub cboSalesVat_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSalesVAT.GotFocus
        cboSalesVAT.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves forward starting at cboPurchaseVAT. If no later field qualifies, it saves.
    ''' </summary>
    Private Sub cboSalesVAT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesVAT.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' For example, if cboPurchaseVAT is hidden and txtCBPack is visible with
            ' ProdStopCBPack = "True", Enter from the sales VAT combo lands on txtCBPack.
            If cboPurchaseVAT.Visible = True And ProdStopPurchaseVAT = "True" Then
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
        End If
        ' Left walks back through highlight, rack number, packing, unit and composition before
        ' joining the shared tail that ends at txtName.
        If e.KeyCode = Keys.Left Then
            If cboHighlight.Visible = True And ProdStopHighlight = "True" Then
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
    ''' Opens the drop-down on focus, like the sales VAT combo.
    ''' </summary>
    Private Sub cboPurchaseVAT_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPurchaseVAT.GotFocus
        cboPurchaseVAT.DroppedDown = True
    End Sub

    ''' <summary>
    ''' The forward and backward chains here are the sales VAT ones shifted by one field, so these
    ''' two handlers must be changed together.
    ''' </summary>
    Private Sub cboPurchaseVat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPurchaseVAT.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter starts at txtCBPack, the field after purchase VAT. A hidden or switched-off
            ' field is skipped to the next one, and with none left the form saves.
            If txtCBPack.Visible = True And ProdStopCBPack = "True" Then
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
        End If
        ' Left first tries cboSalesVAT, the field just before this one, then continues through the
        ' same backward sequence as cboSalesVAT_KeyDown.
        If e.KeyCode = Keys.Left Then
            If cboSalesVAT.Visible = True And ProdStopSalesVAT = "True" Then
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
