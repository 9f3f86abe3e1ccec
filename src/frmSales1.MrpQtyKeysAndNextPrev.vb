' Handles keystrokes in the MRP and quantity boxes of the sales line entry, and steps to the next
' or previous invoice number of the selected invoice type. Each KeyDown handler sets the shared
' nonNumberEntered flag, and the KeyPress handler of the same box reads it to drop unwanted
' characters, so KeyDown must run first for every key. Enter and Up move focus to the first later
' or earlier control that is visible and whose SalesStop setting is the string "True"; Enter
' commits the line through cmdOk_Click when no stop applies. The Next and Previous buttons rewrite
' txtInvNo from its own text, then reload the grid and the master record for that number.
Imports System.Data.OleDb
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    Private Sub txtMrp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMrp.KeyDown
        ' The flag is reset on every key, so a rejected key never blocks the key after it.
        nonNumberEntered = False

        ' Unshifted top-row digits leave the flag False; the empty branch is the accept case.
        If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then

        Else

            ' Besides digits, the nested checks accept numpad digits, Backspace, the numpad
            ' decimal point and the unshifted period key. Every other key sets the flag, including
            ' Enter, arrows and function keys, so Enter's own KeyPress character is swallowed as
            ' well.
            If Not (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) Then
                If Not e.KeyCode = Keys.Back Then

                    If Not e.KeyCode = Keys.Decimal Then
                        ' Not binds tighter than OrElse, so this reads "(not the period key) or
                        ' Shift held". A shifted period key is therefore rejected.
                        If Not e.KeyCode = Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        ' Enter first normalises the MRP text. For example, "12.5" becomes "12.50". Empty text
        ' skips formatting and goes straight to the focus move.
        If e.KeyCode = Keys.Enter Then
            If txtMrp.Text <> "" Then
                If IsNumeric(txtMrp.Text) Then
                    txtMrp.Text = Format(CDec(txtMrp.Text), "0.00")
                Else
                    ' Non-numeric text is selected for retyping and the handler exits, so focus
                    ' stays here and none of the checks below run for this key.
                    txtMrp.SelectAll()
                    Exit Sub
                End If
            End If
            ' Checks run in a fixed order from Rate through Surcharge, and the first control that
            ' is visible and enabled by its stop setting gets focus. The stop settings are
            ' compared as strings, so any value other than exactly "True" counts as off.
            If txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' When no stop applies, the line is committed by calling the OK button's handler
                ' directly, with the key event arguments passed as its EventArgs.
                cmdOk_Click(Me, e)
            End If
        End If

        ' Function keys are checked separately from Enter and Up, and each fills in last sales or
        ' purchase details.
        If e.KeyCode = Keys.F2 Then
            fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then
            fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then
            fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then
            fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then
            fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then
            fillLastPurchaseF9()
        End If

        If e.KeyCode = Keys.Up Then

            ' Up walks backwards: product name first, then the A5 to A1 fields inside Panel1.
            ' Those fields do not test Visible, so the panel is shown before they take focus.
            If cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If

        ' Home and End call txtFormat before jumping to the product name or the discount box.
        If e.KeyCode = Keys.Home Then
            txtFormat()
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtFormat()
            txtDisc.Focus()
        End If


    End Sub

    Private Sub txtMrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMrp.KeyPress
        ' Suppresses the character when the preceding KeyDown marked the key as not allowed.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub


    Private Sub txtQty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.GotFocus
        ' Sets the player URL on frmVideo to an audio cue only when the file exists under the
        ' application path.
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & ("\Files\Audio\SalesQtyT.mp3")
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If

        End If
        ' Only the two medicine company types show the near-expiry form. The flag is cleared
        ' before Show, so the form opens once each time the flag is set elsewhere.
        If CompanyNature = "Medicine Retail" Or CompanyNature = "Medicine Wholesale / Distributor" Then
            If NearExpiryProduct = True Then
                NearExpiryProduct = False
                frmNearExpiry.Show()
            End If
        End If

    End Sub
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        ' Uses the same filter as the MRP box, but also allows the unshifted minus key and the
        ' numpad Subtract, so quantities can be entered as negative values.
        nonNumberEntered = False

        If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then

        Else

            If Not (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) Then
                If Not e.KeyCode = Keys.Back Then
                    If Not e.KeyCode = Keys.Decimal Then
                        If Not e.KeyCode = Keys.OemPeriod OrElse e.Shift Then
                            If Not e.KeyCode = Keys.OemMinus OrElse e.Shift Then
                                If Not e.KeyCode = Keys.Subtract Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            ' Textile Retail always jumps to Rate, and the Exit Sub skips FlagAutoBatch, the
            ' function keys and the batch-to-print copy below.
            If CompanyNature = "Textile Retail" Then
                txtRate.Focus()
                Exit Sub
            Else
                ' The quantity box uses its own stop order: Free, Disc, the bonuses, the three
                ' step discounts, scheme discount, C1 to C5, then batch, expiry, VAT, godown and
                ' taxes.
                If txtFree.Visible = True And SalesStopFree = "True" Then
                    txtFree.Focus()
                ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                    txtDisc.Focus()
                ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    txtBonus2.Focus()

                ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                    txtDisc1.Focus()
                ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                    txtDisc2.Focus()
                ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                    txtDisc3.Focus()

                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                    txtSchemeDisc.Focus()

                ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                    txtC1.Focus()
                ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                    txtC2.Focus()
                ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                    txtC3.Focus()
                ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                    txtC4.Focus()
                ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                    txtC5.Focus()

                ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                    cboBatchNo1.Focus()


                ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                    cboBatchNo2.Focus()

                ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                    dtpEXP.Focus()


                ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                    cboVat.Focus()

                ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                    cboGodown.Focus()
                ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                    txtCst.Focus()
                ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                    txtExice.Focus()
                ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                    txtSurcharge.Focus()
                Else
                    ' If no stop applies, the line is committed through the OK handler, as in the
                    ' MRP box.
                    cmdOk_Click(Me, e)
                End If

            End If
            ' Runs after any non-textile Enter, whether focus moved or the line was committed.
            FlagAutoBatch = False
        ElseIf e.KeyCode = Keys.Up Then
            ' Stone Chips always goes back to the second size box, without checking visibility or
            ' stop settings, and exits early.
            If CompanyNature = "Stone Chips" Then
                txtSize2.Focus()
                Exit Sub
            Else
                ' Otherwise Up walks back through CB, sizes, rate, MRP and product name, then
                ' follows the same A-field and header chain as the MRP box.
                If txtCB.Visible = True And SalesStopCB = "True" Then
                    txtCB.Focus()
                ElseIf txtSize2.Visible = True And SalesStopSize = "True" Then
                    txtSize2.Focus()
                ElseIf txtSize1.Visible = True And SalesStopSize = "True" Then
                    txtSize1.Focus()
                ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                    txtRate.Focus()
                ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                    txtMrp.Focus()
                ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                    cboProductName.Focus()
                ElseIf SalesStopA5 = "True" Then
                    Panel1.Visible = True
                    txtA5.Focus()
                ElseIf SalesStopA4 = "True" Then
                    Panel1.Visible = True
                    txtA4.Focus()
                ElseIf SalesStopA3 = "True" Then
                    Panel1.Visible = True
                    txtA3.Focus()
                ElseIf SalesStopA2 = "True" Then
                    Panel1.Visible = True
                    txtA2.Focus()
                ElseIf SalesStopA1 = "True" Then
                    Panel1.Visible = True
                    txtA1.Focus()
                ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                    Panel1.Visible = False
                    txtTransport.Focus()
                ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                    Panel1.Visible = False
                    cboSalesMan.Focus()
                ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                    Panel1.Visible = False
                    cboMode.Focus()
                Else
                    Panel1.Visible = False
                    cboAccountName.Focus()
                End If
            End If

        End If

        If e.KeyCode = Keys.F2 Then
            fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then
            fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then
            fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then
            fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then
            fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then
            fillLastPurchaseF9()
        ElseIf e.KeyCode = Keys.F8 Then
            ' F8 fills the batch grid, and only this box handles it.
            fillgridBatch()
        End If

        ' Runs on every KeyDown that reaches this point. It copies the first batch number into the
        ' print field only while that field is empty, so it never overwrites a value already
        ' there.
        If txtBatchToPrint.Text = "" Then txtBatchToPrint.Text = cboBatchNo1.Text


        ' Unlike the MRP box, Home and End here jump without calling txtFormat first.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If

    End Sub


    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        ' Drops the character when KeyDown rejected the key, including minus only when Shift was
        ' held.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Navigation requires the SalesSearch setting to be exactly "True"; otherwise the
        ' permission message is shown.
        If SalesSearch = "True" Then
            ' MoveNext only changes txtInvNo. fillgrid and loadindividualSubmit then read that
            ' number, so the move must come first. The query doubles single quotes in the number.
            MoveNext()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtTransport.Text = txtTransport.Text
            txtA1.Text = txtA1.Text
            txtA2.Text = txtA2.Text
            txtA3.Text = txtA3.Text
            txtA4.Text = txtA4.Text
            txtA5.Text = txtA5.Text
            ' Reapplies field formatting after the record has loaded.
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub MoveNext()
        ' Looks up the highest invoice number stored for the selected invoice type. If the box
        ' already holds that value, as an exact string match, nothing changes.
        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        Var1 = mytable.Rows(0).Item(0).ToString

        If Not Var1 = txtInvNo.Text Then
            var = txtInvNo.Text
            ' An empty box starts at number 00001 for the selected type. It uses SalesPrefix plus
            ' a type letter; for example, a Tax Invoice with prefix "AB" gives "ABT00001". A type
            ' not listed leaves the box empty.
            Select Case var

                Case ""
                    If cboDetailsFrom.Text = "Tax Invoice" Then
                        txtInvNo.Text = SalesPrefix & "T00001"
                    ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                        txtInvNo.Text = SalesPrefix & "R00001"
                    ElseIf cboDetailsFrom.Text = "Challan" Then
                        txtInvNo.Text = SalesPrefix & "C00001"
                    ElseIf cboDetailsFrom.Text = "Net Sales" Then
                        txtInvNo.Text = SalesPrefix & "N00001"
                    ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                        txtInvNo.Text = SalesPrefix & "P00001"
                    ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                        txtInvNo.Text = SalesPrefix & "P00001"
                    ElseIf cboDetailsFrom.Text = "Sales" Then
                        txtInvNo.Text = SalesPrefix & "S00001"
                    ElseIf cboDetailsFrom.Text = "Invoice" Then
                        txtInvNo.Text = SalesPrefix & "I00001"
                    ElseIf cboDetailsFrom.Text = "Challan." Then
                        txtInvNo.Text = SalesPrefix & "H00001"
                    End If
                Case Else
                    ' The number is assumed to be the prefix, one type letter, then digits. With
                    ' prefix "AB" (length 2), Var3 is 3 and Var4 is 4.
                    Var3 = SalesPrefix.Length + 1
                    Var4 = SalesPrefix.Length + 2
                    ' For "ABT00012", the tail from position 4 is "00012" and the head up to
                    ' position 3 is "ABT".
                    Var1 = Mid(var, Var4, var.Length)
                    Var2 = Mid(var, 1, Var3)
                    ' The digit string is converted to a number and incremented: "00012" gives 13.
                    ' Format pads it back to five digits, "00013", so the new number is
                    ' "ABT00013". Values above 99999 print with more digits.
                    var = Var1 + 1
                    Var1 = Format(CInt(var), "00000")
                    txtInvNo.Text = Var2 & Var1
            End Select
        End If
    End Sub

    Private Sub cmdPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        If SalesSearch = "True" Then
            ' Mirrors Next: move the number first, then reload the grid and the master record,
            ' then reformat.
            MovePrevious()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtTransport.Text = txtTransport.Text
            txtA1.Text = txtA1.Text
            txtA2.Text = txtA2.Text
            txtA3.Text = txtA3.Text
            txtA4.Text = txtA4.Text
            txtA5.Text = txtA5.Text
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub MovePrevious()
        ' Uses the lowest stored number for the type as the limit. When the box already equals it,
        ' the number is left unchanged.
        mytable = getSQLResult("Select min(InvNo) from tblSalesMaster where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        Var1 = mytable.Rows(0).Item(0).ToString

        If Not Var1 = txtInvNo.Text Then
            var = txtInvNo.Text
            Select Case var
                ' An empty box starts at the type's 00001 number, exactly as in MoveNext.
                Case ""
                    If cboDetailsFrom.Text = "Tax Invoice" Then
                        txtInvNo.Text = SalesPrefix & "T00001"
                    ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                        txtInvNo.Text = SalesPrefix & "R00001"
                    ElseIf cboDetailsFrom.Text = "Challan" Then
                        txtInvNo.Text = SalesPrefix & "C00001"
                    ElseIf cboDetailsFrom.Text = "Net Sales" Then
                        txtInvNo.Text = SalesPrefix & "N00001"
                    ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                        txtInvNo.Text = SalesPrefix & "P00001"
                    ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                        txtInvNo.Text = SalesPrefix & "P00001"
                    ElseIf cboDetailsFrom.Text = "Sales" Then
                        txtInvNo.Text = SalesPrefix & "S00001"
                    ElseIf cboDetailsFrom.Text = "Invoice" Then
                        txtInvNo.Text = SalesPrefix & "I00001"
                    ElseIf cboDetailsFrom.Text = "Challan." Then
                        txtInvNo.Text = SalesPrefix & "H00001"
                    End If
                Case Else
                    Var3 = SalesPrefix.Length + 1
                    Var4 = SalesPrefix.Length + 2
                    Var1 = Mid(var, Var4, var.Length)
                    Var2 = Mid(var, 1, Var3)
                    ' Decrements the numeric tail. For example, "ABT00013" with prefix "AB" splits
                    ' into "ABT" and "00013", and 13 - 1 = 12 is padded to give "ABT00012".
                    var = Var1 - 1
                    Var1 = Format(CInt(var), "00000")
                    txtInvNo.Text = Var2 & Var1
            End Select
        End If
    End Sub


End Class
