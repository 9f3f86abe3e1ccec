' Keyboard navigation for the product entry form. Enter moves focus forward through a fixed field
' order and Up moves it backward. Each move skips any control that is hidden or whose ProdStop
' setting is not the string "True". When no later field qualifies, Enter calls CmdSave_Click. The
' minimum margin, minimum quantity and maximum quantity boxes also screen each key into the shared
' nonNumberEntered flag. The name box applies the configured text case on Enter and can point the
' video player at an audio file when it gets focus.
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the three numeric KeyDown handlers. Each handler resets it to False and then sets
    ''' it True for a disallowed key, so it only describes the most recent KeyDown in whichever of
    ''' those boxes last received one.
    ''' </summary>
    Dim nonNumberEntered As Boolean

#Region "KeyDown Events"
    ''' <summary>
    ''' Enter searches forward from cboRackNo, the field after packing, and Up searches backward
    ''' from cboUnit. In each chain the first control that is both visible and enabled by its
    ''' ProdStop setting gets focus, so the order of the branches is the navigation order.
    ''' </summary>
    Private Sub txtPacking_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPacking.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ' A ProdStop value of anything other than exactly "True", including an empty string,
            ' makes the field a skip. A visible field can therefore still be passed over.
            If cboRackNo.Visible = True And ProdStopRackNo = "True" Then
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
                ' Reached only when no remaining field qualifies, so Enter on the last reachable
                ' field saves. The KeyEventArgs is passed through as the event argument.
                CmdSave_Click(Me, e)
            End If
        End If

        ' This is a separate If rather than an ElseIf, but one KeyCode cannot be both Enter and
        ' Up, so at most one chain runs per key.
        If (e.KeyCode = Keys.Up) Then
            If cboUnit.Visible = True And ProdStopUnit = "True" Then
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
                ' txtName is the final fallback and has no Visible or ProdStop check. Up always
                ' lands somewhere even if every earlier field is skipped.
                txtName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accepts main-row digits, keypad digits, Backspace, keypad Decimal and OemPeriod, so a
    ''' decimal margin can be typed. For example, "." on the main keyboard arrives as OemPeriod,
    ''' passes every outer test, fails only the last one, and leaves the flag False.
    ''' </summary>
    Private Sub txtMinMarzine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMinimumMarzine.KeyDown
        nonNumberEntered = False
        ' KeyCode carries no modifier bits, so Shift is tested apart and a shifted digit key is
        ' flagged. Keys.D0 to Keys.D9 and Keys.NumPad0 to Keys.NumPad9 are each contiguous ranges,
        ' which is why range comparisons are used.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            ' A shifted main-row digit reaches this point because of the e.Shift test above. It is
            ' not a keypad key, Backspace, Decimal or OemPeriod, so it ends up flagged.
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            ' Navigation keys are flagged too. Pressing Enter or Up sets the flag
                            ' True before the focus-moving code below runs.
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        ' Margin sits near the end of the order, so only Status and the opening date remain before
        ' the save fallback.
        If (e.KeyCode = Keys.Enter) Then
            If cboStatus.Visible = True And ProdStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf dtpOpDate.Visible = True And ProdStopOpeningDate = "True" Then
                dtpOpDate.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        End If

        ' This Up chain walks back through every field before margin, in the exact reverse of the
        ' Enter order in txtName_KeyDown. A new field must be inserted at the mirrored position in
        ' both chains and in every other handler's chains.
        If (e.KeyCode = Keys.Up) Then
            If cboDiscAllow.Visible = True And ProdStopDiscountAllow = "True" Then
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
    ''' Accepts only digits and Backspace. Unlike the margin box, a decimal point is flagged:
    ''' OemPeriod or Decimal fails all three tests and sets nonNumberEntered True.
    ''' </summary>
    Private Sub txtMinimumQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMinimumQty.KeyDown
        nonNumberEntered = False
        ' Keys.Enter and Keys.Up are outside both digit ranges, so they set the flag before
        ' navigation happens.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If

        ' Forward search resumes at txtMaximumQty, the field after minimum quantity, and falls
        ' through to save.
        If (e.KeyCode = Keys.Enter) Then
            If txtMaximumQty.Visible = True And ProdStopMaxQty = "True" Then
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

        ' Backward search starts at txtCBPack, the field before minimum quantity, and ends at the
        ' unconditional txtName fallback.
        If (e.KeyCode = Keys.Up) Then
            If txtCBPack.Visible = True And ProdStopCBPack = "True" Then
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
    ''' Uses the same digit-and-Backspace filter as the minimum quantity box, so whole numbers only.
    ''' Navigation is shifted one position later in the order.
    ''' </summary>
    Private Sub txtMaximumQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaximumQty.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If

        ' Forward search starts at cboAllowInInv. With every remaining field hidden or not marked
        ' as a stop, Enter here saves.
        If (e.KeyCode = Keys.Enter) Then
            If cboAllowInInv.Visible = True And ProdStopAllowInInv = "True" Then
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

        ' txtMinimumQty is tried first because it directly precedes maximum quantity in the order.
        If (e.KeyCode = Keys.Up) Then
            If txtMinimumQty.Visible = True And ProdStopMinQty = "True" Then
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
    ''' Runs only when BackgroundMusic is exactly "True". The path is built from the application's
    ''' startup folder.
    ''' </summary>
    Private Sub txtName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.GotFocus
        If BackgroundMusic = "True" Then
            ' Var1 is overwritten here, so whatever it held before this event is lost.
            Var1 = Application.StartupPath & "\Files\Audio\ProductNameT.mp3"
            ' When the file is absent, the player's URL is left unchanged and no error is raised.
            If System.IO.File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter normalises the name's case and then searches the full forward order from txtGST. Up
    ''' leaves the field list entirely and goes to the company or group selector.
    ''' </summary>
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ' Only the values "Upper Case" and "Proper Case" change the text; any other TextCase
            ' leaves it as typed. With Proper Case, "ABC syrup" becomes "Abc Syrup", because each
            ' word is capitalised and the rest is lowered.
            If TextCase = "Upper Case" Then
                ' The case change happens before focus moves, so the converted text is already in
                ' the box when the next field's handlers run.
                txtName.Text = StrConv(txtName.Text, VbStrConv.Uppercase, 3)
            ElseIf TextCase = "Proper Case" Then
                txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase, 3)
            End If

            ' This chain lists every navigable field in forward order, from GST through to the
            ' opening date. Every other handler's Enter chain is a suffix of it, starting at the
            ' field after its own.
            If txtGST.Visible = True And ProdStopGST = "True" Then
                txtGST.Focus()
            ElseIf txtCess.Visible = True And ProdStopCess = "True" Then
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
                ' The name is the first field, so Enter saves straight from here when every other
                ' field is hidden or not marked as a stop.
                CmdSave_Click(Me, e)
            End If
        End If

        If (e.KeyCode = Keys.Up) Then
            ' cboCompany is used only when it is visible and its stop setting is "True".
            If cboCompany.Visible = True And ProdStopCompany = "True" Then
                cboCompany.Focus()
            Else
                ' cboGroup is focused unconditionally, with no Visible or ProdStop check, whenever
                ' the company selector does not qualify.
                cboGroup.Focus()
            End If
        End If
    End Sub
#End Region

End Class
