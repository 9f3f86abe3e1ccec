' Keyboard handling for the free-quantity, replacement, bonus and discount entry boxes and the
' salesman list of the sales form. Each KeyDown handler first resets and sets the shared
' nonNumberEntered flag for the pressed key, then moves focus. In the free, bonus and discount
' boxes, Enter walks forward through a fixed chain of optional fields, picks the first one that is
' both visible and switched on by its SalesStop setting, and calls cmdOk_Click when none
' qualifies. Up, Home and End jump back or to fixed boxes, and F2–F5, F7 and F9 call the
' last-sales and last-purchase fill routines. GotFocus handlers may play a prompt clip through
' frmVideo, and the salesman box reloads and opens its list.
Imports VeldeTra.ModFunction

Imports VeldeTra.ModConnectivity

Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

#Region "Quantity Textbox control"
    'when foucus then play sound
    Private Sub txtFree_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFree.GotFocus
        ' Prompt clips play only when the BackgroundMusic setting equals the string "True"; any
        ' other value skips the clip entirely.
        If BackgroundMusic = "True" Then
            ' The path is built from the application folder plus a fixed clip name under
            ' Files\Audio and kept in the shared Var1, which every GotFocus handler here
            ' overwrites.
            Var1 = AppStartupPath + "\Files\Audio\FreeQtyT" + ".mp3"
            ' A missing clip file is skipped quietly, leaving the player pointed at whatever it
            ' had before.
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Free-quantity box: filters keys, moves focus on Enter, Up, Home and End, and runs the
    ''' history fill routines on function keys.
    ''' </summary>
    Private Sub txtFree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFree.KeyDown
        ' Cleared first so the flag describes only the key now being pressed, never one left over
        ' from an earlier key or another box.
        nonNumberEntered = False
        ' The nested tests flag a key as non-numeric unless it is a top-row digit without Shift, a
        ' keypad digit or Backspace. Example: top-row 7 fails the first test, so the flag stays
        ' False; Shift+7 or the letter A passes all three tests and sets it True; Backspace fails
        ' only the last test and leaves it False. Enter is flagged too, since its code is below
        ' D0.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' Enter goes to the first field in this fixed order that is visible and whose SalesStop
        ' setting is "True": discount, the two bonuses, three step discounts, scheme discount,
        ' C1–C5, two batch boxes, expiry, VAT, godown, CST, excise, then surcharge.
        If e.KeyCode = Keys.Enter Then
            ' Both sides of And are always evaluated; each branch needs the control shown and its
            ' setting on.
            If txtDisc.Visible = True And SalesStopDisc = "True" Then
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
                ' With no stop field left, Enter completes the line by calling the OK button
                ' handler directly, with this form as sender and the key args as its event args.
                cmdOk_Click(Me, e)
            End If
        End If
        ' Function keys sit in their own If, so they act whether or not Enter was handled above;
        ' F6 and F8 have no action here.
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
        ' Up always returns to the quantity box, with no visibility or setting check.
        If e.KeyCode = Keys.Up Then
            txtQty.Focus()
        End If
        ' Home jumps to the product name and End to the discount box; End calls Focus on txtDisc
        ' even when it is hidden or its stop setting is off.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub
#End Region
#Region "Repl Textbox control"
    ''' <summary>
    ''' Replacement box: same digit filter, but Enter moves straight to txtBonus1 with no visibility
    ''' or setting check, and no function keys are handled.
    ''' </summary>
    Private Sub txtRpl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRpl.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtBonus1.Focus()
        End If
        ' Up steps back to the free-quantity box unconditionally.
        If e.KeyCode = Keys.Up Then
            txtFree.Focus()
        End If
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub
#End Region
#Region "Bonus1 Textbox control"
    ''' <summary>
    ''' Bonus 1 box: Enter resumes the chain from bonus 2 onward, so it never sends focus back to
    ''' discount or free quantity.
    ''' </summary>
    Private Sub txtBonus1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus1.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If txtBonus2.Visible = True And SalesStopBonus = "True" Then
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
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up walks backward to the nearest enabled earlier box: discount first, then free
        ' quantity, then quantity as the fallback. Example: with txtDisc hidden, txtFree shown and
        ' SalesStopFree "True", Up lands on txtFree.
        If e.KeyCode = Keys.Up Then
            If txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
        ' Same function-key mapping as the free-quantity box: F2–F5 call the last-sales fills, F7
        ' and F9 the last-purchase fills.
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
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub
#End Region
#Region "Bonus2 Textbox control"
    ''' <summary>
    ''' One-shot redirect: when flagFocus is set, focus arriving here is passed on to cboDetailsFrom
    ''' and the flag is cleared, so later visits stay in this box. The flag is cleared only after
    ''' Focus is called, so it is still set while focus moves.
    ''' </summary>
    Private Sub txtBonus2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBonus2.GotFocus
        If flagFocus = True Then
            cboDetailsFrom.Focus()
            flagFocus = False
        End If
    End Sub
    Private Sub txtBonus2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus2.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' Enter resumes the chain at step discount 1, skipping both bonuses and the discount box.
        If e.KeyCode = Keys.Enter Then
            If txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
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
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up prefers bonus 1, then discount, then free quantity, each only when visible and
            ' enabled, and falls back to quantity.
            If txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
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
        End If

        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub
#End Region
#Region "MRP textbox disc"
    ''' <summary>
    ''' Plays the discount prompt clip under the same BackgroundMusic setting and file-existence
    ''' check as the free-quantity box.
    ''' </summary>
    Private Sub txtDisc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisc.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath + "\Files\Audio\DiscT" + ".mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Discount box: like the quantity boxes but also accepts a decimal point, and its Enter chain
    ''' starts after itself.
    ''' </summary>
    Private Sub txtDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    ' Beyond digits and Backspace, the keypad decimal key and an unshifted
                    ' main-keyboard period are let through so values like 2.5 can be typed.
                    ' Example: "." alone keeps the flag False, while Shift+"." still sets it True.
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        ' Enter starts at bonus 1 because this box already comes before the bonuses in the chain
        ' used by txtFree.
        If e.KeyCode = Keys.Enter Then
            If txtBonus1.Visible = True And SalesStopBonus = "True" Then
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
                cmdOk_Click(Me, e)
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
        End If
        ' Up prefers free quantity when it is visible and enabled, otherwise quantity.
        If e.KeyCode = Keys.Up Then
            If txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
        ' Only Home is handled; End in other boxes targets this same discount box.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        End If
    End Sub
#End Region
#Region "Sales Man control"
    ''' <summary>
    ''' Salesman combo: plays its prompt clip, reloads the list and opens it each time it gains
    ''' focus.
    ''' </summary>
    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath + "\Files\Audio\SalesManS" + ".mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        ' Every focus calls FillCombo with a query that merges names from the Sales Man, Doctor
        ' and Broker groups of tblGeneralMaster into one list sorted by Name, with the Name column
        ' passed as the field to use, so the query runs again on each visit.
        FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' or Groupp='Doctor' or Groupp='Broker' order by Name", "Name", "")
        ' Opening the dropdown right after filling lets the user choose a name with the arrow keys
        ' at once.
        cboSalesMan.DroppedDown = True
    End Sub

#End Region
End Class
