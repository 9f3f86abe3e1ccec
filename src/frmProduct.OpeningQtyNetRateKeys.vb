' Handles keyboard entry, focus movement and number formatting for the product form's opening
' quantity, batch, rate and tax fields, and computes a net purchase rate. Each KeyDown handler
' resets and sets the shared nonNumberEntered flag, and the matching KeyPress handler reads it to
' drop the character, so the two events work as a pair for each keystroke. Enter, Up and Left move
' focus along chains where a control is a stop only if it is visible and its ProdStop setting is
' the string "True". When no later stop qualifies, the chain falls back to a fixed control or
' calls the save or OK command. The search and rack combos load their lists once, guarded by
' flags, and grid selection events refresh the batch grid.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.String
Imports System.Math
Imports System.Drawing.Color
Imports System.IO
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts only Y, N and Backspace as text; other keys set nonNumberEntered so the KeyPress
    ''' handler drops their character. Focus moves happen first, then each listed key (including
    ''' Shift) exits before the message, so any other key, for example a digit, is both blocked and
    ''' answered with the Y/N prompt.
    ''' </summary>
    Private Sub txtBatchInInv_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBatchInInv.KeyDown

        nonNumberEntered = False

        If e.KeyCode <> Keys.N Then
            If e.KeyCode <> Keys.Y Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If

        ' Left and Up both step back to cboGodown without checking its visibility or stop setting,
        ' unlike the chained navigation elsewhere in this form.
        If e.KeyCode = Keys.Left Then
            cboGodown.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboGodown.Focus()
        End If

        If e.KeyCode = Keys.Enter Then
            txtOpeningQty.Focus()
        End If

        ' These early exits come after the focus moves above, so navigation still happens;
        ' ShiftKey is listed so that pressing Shift alone before a capital Y or N does not raise
        ' the prompt.
        If e.KeyCode = Keys.Back Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Y Then
            Exit Sub
        End If
        If e.KeyCode = Keys.N Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Left Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Up Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            Exit Sub
        End If
        If e.KeyCode = Keys.ShiftKey Then
            Exit Sub
        End If
        MsgBox("Only enter Y/N")

    End Sub

    ''' <summary>
    ''' Plays a spoken prompt through frmVideo's player when BackgroundMusic is the string "True";
    ''' the shared Var1 holds the path and is overwritten here, and a missing file is silently
    ''' skipped.
    ''' </summary>
    Private Sub txtOpeningQty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOpeningQty.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\OpeningQtyT.mp3"
            If File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = (Var1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Allows top-row digits without Shift, numpad digits, Backspace, both period keys and both
    ''' minus keys, so fractional and negative quantities can be typed. Everything else is flagged
    ''' for the KeyPress handler to block; for example, Shift+8 sets the flag because e.Shift is
    ''' true, so '*' never appears.
    ''' </summary>
    Private Sub txtOpeningQty_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOpeningQty.KeyDown

        nonNumberEntered = False

        If Not (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse e.Shift Then
            If Not (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            If e.KeyCode <> Keys.OemMinus Then
                                If e.KeyCode <> Keys.Subtract Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If


        If e.KeyCode = Keys.Enter Then

            ' For the automobile-sales company nature, Enter opens Panel6 and hands focus to
            ' txtSC1 instead of continuing the normal chain; Exit Sub keeps the OK command below
            ' from running.
            If CompanyNature = "Automobiles Sales" Then
                Panel6.Visible = True
                txtSC1.Focus()
                Exit Sub
            End If

            ' The next stop is the second opening date, then the godown, each only when visible
            ' and enabled as a stop; if neither qualifies, Enter commits by calling cmdOk_Click
            ' directly with this KeyEventArgs.
            If dtpOpDate2.Visible = True And ProdStopOpeningDate2 = "True" Then
                dtpOpDate2.Focus()
            ElseIf cboGodown.Visible = True And ProdStopGodown = "True" Then
                cboGodown.Focus()
            Else
                Call cmdOk_Click(Me, e)
            End If

        End If

        ' Up walks backward through the rate fields in reverse entry order, from the purchase rate
        ' down to the batch number; txtBatchNo1 is the fallback when no earlier field is an active
        ' stop.
        If e.KeyCode = Keys.Up Then

            If txtPurchaseRate.Visible = True And ProdStopPurchaseRate = "True" Then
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
    ''' Like every KeyPress handler here, this only reads the shared nonNumberEntered flag, so its
    ''' filtering is whatever the most recent KeyDown handler decided for this keystroke.
    ''' </summary>
    Private Sub txtSurcharge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSurcharge.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtMrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMRP.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtSalesRateA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalesRateA.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtSalesRateC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalesRateC.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtSalesRateB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalesRateB.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtPurchaseRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPurchaseRate.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtScheme1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtScheme1.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtScheme2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtScheme2.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtSalesDisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalesDisc.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtSalesScheme1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalesScheme1.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtSalesScheme2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalesScheme2.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtCst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCst.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtExice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExice.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pairs with txtOpeningQty_KeyDown above, which resets and sets the flag for the same
    ''' keystroke.
    ''' </summary>
    Private Sub txtOpeningQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOpeningQty.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtMinMarzine_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMinimumMarzine.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtMaxQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaximumQty.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    Private Sub txtMinQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMinimumQty.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pairs with txtBatchInInv_KeyDown; together they let only Y, N and Backspace reach the box.
    ''' </summary>
    Private Sub txtBatchInInv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBatchInInv.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Derives the net purchase rate shown in txtNetRate in this order: the scheme-adjusted rate,
    ''' plus the CST and surcharge percent of it, plus excise as a flat amount, minus the discount
    ''' percent of the purchase rate, plus the GST and cess percent of the purchase rate, rounded to
    ''' two places. An empty or zero purchase rate shows 0.00. Example: rate 100, schemes 10 and 2,
    ''' CST 5, no surcharge or excise, discount 2, GST 12 and cess 0 give 83.33, then 87.50, minus
    ''' 2.00, plus 12.00, so 97.50.
    ''' </summary>
    Private Sub NetRate()
        Dim sr As Decimal = 0
        Dim sc As Decimal = 0
        Dim dd As Decimal = 0

        If Val(txtPurchaseRate.Text) <> "0" Then
            Dim TotalScheme As String

            ' Both scheme boxes must be non-empty and their values must sum to non-zero, which
            ' keeps the divisor away from zero. The rate is scaled by S1/(S1+S2), so 100 with
            ' schemes 10 and 2 becomes 83.33.
            If txtScheme1.Text <> "" And txtScheme2.Text <> "" And Val(txtScheme1.Text) + Val(txtScheme2.Text) <> 0 Then
                txtNetRate.Text = Val(txtPurchaseRate.Text * Val(txtScheme1.Text)) / Val(txtScheme1.Text + Val(txtScheme2.Text))
            Else
                txtNetRate.Text = txtPurchaseRate.Text
            End If

            ' sr collects the CST and surcharge percentages from whichever boxes are non-empty;
            ' with both empty it stays 0, and the next step leaves the rate unchanged.
            If txtCst.Text <> "" Then
                sr = Val(txtCst.Text)
                If txtSurcharge.Text <> "" Then
                    sr = sr + Val(txtSurcharge.Text)
                End If
            ElseIf txtSurcharge.Text <> "" Then
                sr = Val(txtSurcharge.Text)
            End If

            ' Applies sr as a percentage of the scheme-adjusted rate, e.g. 83.33 at 5 percent
            ' becomes 87.50.
            txtNetRate.Text = Val(txtNetRate.Text + Val(txtNetRate.Text * sr) / 100)

            ' Excise is added as an absolute amount, not as a percentage.
            If txtExice.Text <> "" Then
                txtNetRate.Text = txtNetRate.Text + Val(txtExice.Text)
            End If
            txtNetRate.Text = Val(txtNetRate.Text)

            ' The discount is a percent of the original purchase rate, not of the running net
            ' rate, so 2 percent of 100 removes 2.00 whatever the schemes did.
            TotalScheme = Val(txtPurchaseRate.Text * Val(txtDisc.Text)) / 100
            txtNetRate.Text = Val(txtNetRate.Text) - Val(TotalScheme)
            ' GST plus cess is likewise a percent of the purchase rate, added only when GST is
            ' non-zero; cess alone with GST 0 adds nothing.
            If Val(txtGST.Text) <> "0" Then
                Var1 = Val(txtGST.Text) + Val(txtCess.Text)
                Var1 = (Val(txtPurchaseRate.Text) * Val(Var1)) / 100
                txtNetRate.Text = Val(txtNetRate.Text) + Val(Var1)
            End If

            ' Final rounding to two decimals, e.g. 97.5 is shown as 97.50.
            txtNetRate.Text = Format(CDec(txtNetRate.Text), "0.00")

        Else
            txtNetRate.Text = "0.00"
        End If

    End Sub

    ''' <summary>
    ''' Mouse clicks and current-cell changes (such as arrow keys) on gridView run the same
    ''' GridClick then fillgridbatch pair, so both ways of selecting a row refresh the batch grid.
    ''' </summary>
    Private Sub gridView_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        Call GridClick()
        Call fillgridbatch()
    End Sub

    Private Sub gridView_CurrentCellChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        Call GridClick()
        Call fillgridbatch()
    End Sub

    ''' <summary>
    ''' The batch grid likewise reacts to both click and current-cell change through GridClickBatch.
    ''' </summary>
    Private Sub gridBatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Click
        Call GridClickBatch()
    End Sub

    Private Sub gridBatch_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.CurrentCellChanged
        Call GridClickBatch()
    End Sub

    ''' <summary>
    ''' Returns the toolbar to browse mode: Save and OK off, the other commands on, and both panels
    ''' made read-only and disabled. cboSearch_GotFocus calls this, so moving to the search box
    ''' leaves any edit without saving it.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
        cmdAdd.Enabled = True
        cmdModify.Enabled = True
        cmdCancel.Enabled = True
        cmdOk.Enabled = False
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)

        ReadOnlyPanel2(True)
        EnabledTruePanel2(False)
    End Sub

    ''' <summary>
    ''' Loads the product names only while flagSubmit is False and then sets it, so later visits
    ''' reuse the list. With SecurityAlert "True", products whose Status is 'Hide' are left out;
    ''' rows whose DeleteMode is not 'N' are excluded either way, and the list drops open on each
    ''' focus.
    ''' </summary>
    Private Sub cboSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.GotFocus
        Call cmdOut2_Click(Me, e)
        If flagSubmit = False Then
            If SecurityAlert = "True" Then
                FillCombo(cboSearch, conSoft, "select ProductName from tblProductMaster where DeleteMode='N' and Status<>'Hide'  order by  ProductName ", "ProductName", "")
            Else
                FillCombo(cboSearch, conSoft, "select ProductName from tblProductMaster where DeleteMode='N' order by  ProductName ", "ProductName", "")
            End If
            flagSubmit = True
        End If
        cboSearch.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves to the Add command; F9 runs LockAllBatch.
    ''' </summary>
    Private Sub cboSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdAdd.Focus()
        ElseIf e.KeyCode = Keys.F9 Then
            Call LockAllBatch()
        End If
    End Sub

    ''' <summary>
    ''' Single quotes are doubled so that the name stays inside the SQL literal, e.g. Baby's Oil is
    ''' sent as Baby''s Oil. MaxBatchCode is read only after load has run, and the batch grid is
    ''' filled last.
    ''' </summary>
    Private Sub cboSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        load("select * from tblProductMaster where ProductName='" & Strings.Replace(cboSearch.Text, "'", "''") & "' ")
        loadBatch("Select * from tblstockMaster where BatchId='" & Strings.Replace(MaxBatchCode, "'", "''") & "'")
        Call fillgridbatch()
    End Sub

    ''' <summary>
    ''' FlagProductRackNo gates the query, so the rack list from the 'Rack No' group of
    ''' tblGeneralMaster is fetched once and reused until the flag becomes True again.
    ''' </summary>
    Private Sub cboRackNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRackNo.GotFocus
        If FlagProductRackNo = True Then
            FillCombo(cboRackNo, conSoft, "select Name from tblGeneralMaster where Groupp = 'Rack No' order by Name ", "Name", "")
            FlagProductRackNo = False
        End If
        cboRackNo.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves forward through the settings fields, taking the first visible control whose
    ''' ProdStop setting is "True"; if none qualifies, it saves by calling CmdSave_Click. Left walks
    ''' backward through the descriptive fields and ends at txtName.
    ''' </summary>
    Private Sub cboRackNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboRackNo.KeyDown
        If e.KeyCode = Keys.Enter Then

            If cboHighlight.Visible = True And ProdStopHighlight = "True" Then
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

        If e.KeyCode = Keys.Left Then

            If txtPacking.Visible = True And ProdStopPacking = "True" Then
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
    ''' Uses the same audio prompt mechanism as txtOpeningQty_GotFocus, with its own file.
    ''' </summary>
    Private Sub txtCBPack_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCBPack.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\CBPackT.mp3"
            If File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = (Var1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Typed input is limited to digits and Backspace, with no decimal point or minus sign, so only
    ''' whole non-negative numbers can be keyed in.
    ''' </summary>
    Private Sub txtCBPack_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCBPack.KeyDown

        nonNumberEntered = False

        If Not (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse e.Shift Then
            If Not (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then

            ' In automobile-sales mode, Enter opens Panel5 and focuses txtC1 instead of following
            ' the usual chain.
            If CompanyNature = "Automobiles Sales" Then
                Panel5.Visible = True
                txtC1.Focus()
                Exit Sub
            End If


            ' The forward chain starts at the minimum quantity and ends in a save when no later
            ' stop is active.
            If txtMinimumQty.Visible = True And ProdStopMinQty = "True" Then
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

        ' Up starts from the VAT combos and continues back through the rack number and descriptive
        ' fields to txtName.
        If e.KeyCode = Keys.Up Then

            If cboPurchaseVAT.Visible = True And ProdStopPurchaseVAT = "True" Then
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
    ''' Accepts digits, Backspace and the numpad Decimal key; the main-keyboard period is not in the
    ''' list, so a decimal point can only come from the numpad. Enter goes to txtCst and Up to
    ''' txtSalesScheme2 without any visibility check.
    ''' </summary>
    Private Sub txtDisc_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc.KeyDown

        nonNumberEntered = False

        If Not (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse e.Shift Then
            If Not (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            txtCst.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtSalesScheme2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Pairs with txtDisc_KeyDown for the same keystroke.
    ''' </summary>
    Private Sub txtDisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDisc.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalises the MRP to two decimals on leaving, e.g. 12.5 becomes 12.50, while an empty box
    ''' is left empty; CDec raises an exception for text it cannot parse as a number.
    ''' </summary>
    Private Sub txtMrp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMRP.LostFocus
        If txtMRP.Text <> "" Then
            txtMRP.Text = Format(CDec(txtMRP.Text), "0.00")
        End If
    End Sub

    Private Sub txtSalesRateA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalesRateA.LostFocus
        If txtSalesRateA.Text <> "" Then

            ' One specific company name gets four decimal places for rate A, e.g. 12.5 is shown as
            ' 12.5000; all other companies get two.
            If CompanyName1 = "MIBEFEN ENTERPRISES" Then
                txtSalesRateA.Text = Format(CDec(txtSalesRateA.Text), "0.0000")
            Else
                txtSalesRateA.Text = Format(CDec(txtSalesRateA.Text), "0.00")
            End If
        End If
    End Sub

    Private Sub txtSalesRateC_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalesRateC.LostFocus
        If txtSalesRateC.Text <> "" Then
            txtSalesRateC.Text = Format(CDec(txtSalesRateC.Text), "0.00")
        End If
    End Sub

    Private Sub txtSalesRateB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalesRateB.LostFocus
        If txtSalesRateB.Text <> "" Then
            txtSalesRateB.Text = Format(CDec(txtSalesRateB.Text), "0.00")
        End If
    End Sub

    ''' <summary>
    ''' The purchase rate keeps three decimals, e.g. 12.5 becomes 12.500, unlike the two-decimal
    ''' sales rates.
    ''' </summary>
    Private Sub txtPurchaseRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPurchaseRate.LostFocus
        If txtPurchaseRate.Text <> "" Then
            txtPurchaseRate.Text = Format(CDec(txtPurchaseRate.Text), "0.000")
        End If
    End Sub

End Class
