' Moves the cursor through the purchase line-entry fields when Enter or Up is pressed, and plays a
' prompt sound when a step-discount box gains focus. Each KeyDown handler checks a fixed chain of
' fields in order and focuses the first one that is visible and whose PurchaseStop setting equals
' the string "True". Enter walks forward from the current field, and Up walks backward. The txtCB
' handler also writes txtQty before moving focus, so later fields see the updated quantity. Once
' every forward stop is skipped, GroupSale is shown and txtSRateA takes focus.
Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

#Region "Text Box Key Down"
    ''' <summary>
    ''' Only Enter and Up are acted on, and other keys pass through unchanged. Enter first computes
    ''' the quantity from the CB count and then looks for the next stop, starting at txtQty.
    ''' </summary>
    Private Sub txtCB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCB.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSize1.Visible = True Then
                ' When the size boxes are shown, the quantity is size1 × size2 × CB. For example,
                ' "2", "3" and "4" give 24. Val reads only the leading number, so a blank or
                ' non-numeric box counts as 0 and makes the whole product 0.
                txtQty.Text = Val(txtSize1.Text) * Val(txtSize2.Text) * Val(txtCB.Text)
            Else
                ' Without size boxes, CBPack is the per-unit multiplier. With CBPack "12" and CB
                ' "5", txtQty becomes 60. The Double result is converted to text when it is
                ' assigned.
                txtQty.Text = Val(CBPack) * Val(txtCB.Text)
            End If
            ' Each test needs both the control's visibility and its stop setting, compared as the
            ' text "True". A visible field whose setting is anything else is skipped.
            ' txtSchemeDisc later reuses PurchaseStopDisc, the same setting as txtDisc, so both
            ' are turned on or off together.
            If txtQty.Visible = True And PurchaseStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And PurchaseStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtBonus1.Visible = True And PurchaseStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And PurchaseStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible = True And PurchaseStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible = True And PurchaseStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And PurchaseStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboVat.Visible = True And PurchaseStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And PurchaseStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And PurchaseStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And PurchaseStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' This is the fallback when no forward stop applies. The sale-rate group is made
                ' visible before txtSRateA is focused, because a control inside a hidden container
                ' cannot take focus.
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        End If

        ' Up walks backward from CB through the size, rate, MRP, expiry, batch and product fields,
        ' then into the header fields held in Panel1. The header fields are checked from A5 down
        ' to Transport.
        If e.KeyCode = Keys.Up Then
            If txtSize2.Visible = True And PurchaseStopSize = "True" Then
                txtSize2.Focus()
            ElseIf txtSize1.Visible = True And PurchaseStopSize = "True" Then
                txtSize1.Focus()
            ElseIf txtRate.Visible = True And PurchaseStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtMrp.Visible = True And PurchaseStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf dtpEXP.Visible = True And PurchaseStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboBatchNo2.Visible = True And PurchaseStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And PurchaseStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboProductName.Visible = True And PurchaseStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf txtA5.Visible = True And PurchaseStopA5 = "True" Then
                ' Panel1 is made visible before the focus call in every header branch, so the
                ' target box can actually receive focus.
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf txtA4.Visible = True And PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA3.Visible = True And PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA2.Visible = True And PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtTransport.Visible = True And PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            Else
                ' With no earlier stop available, the header panel is hidden again and focus
                ' returns to the account selector at the top of the form.
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Enter carries on the same forward chain used from txtCB, starting just past Bonus1 at
    ''' txtBonus2. Bonus1 and Bonus2 share PurchaseStopBonus, so turning that setting off skips
    ''' both.
    ''' </summary>
    Private Sub txtBonus1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtBonus2.Visible = True And PurchaseStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible = True And PurchaseStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible = True And PurchaseStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And PurchaseStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboVat.Visible = True And PurchaseStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And PurchaseStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And PurchaseStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And PurchaseStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        End If

        ' Up checks only txtDisc and txtFree. The final fallback focuses txtQty without checking
        ' its visibility or stop setting.
        If e.KeyCode = Keys.Up Then
            If txtDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And PurchaseStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter resumes the forward chain at the step discounts. txtDisc1 through txtDisc3 all depend
    ''' on PurchaseStopStepDisc, so they are enabled or skipped as a group.
    ''' </summary>
    Private Sub txtBonus2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible = True And PurchaseStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible = True And PurchaseStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And PurchaseStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboVat.Visible = True And PurchaseStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And PurchaseStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And PurchaseStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And PurchaseStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        End If

        ' Up goes back through Bonus1, Disc and Free, and lands on txtQty if none of them qualify.
        If e.KeyCode = Keys.Up Then
            If txtBonus1.Visible = True And PurchaseStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And PurchaseStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When BackgroundMusic is "True", focusing the first step-discount box points the player on
    ''' frmVideo at a discount audio file under the application folder.
    ''' </summary>
    Private Sub txtDisc1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisc1.GotFocus
        If BackgroundMusic = "True" Then
            ' Var1 is overwritten here, so any earlier value it held is replaced by this path.
            Var1 = AppStartupPath & "\Files\Audio\DiscT.mp3"
            ' If the file is absent, nothing changes and the player keeps whatever URL it already
            ' had.
            If IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter continues from txtDisc2 onward, through txtSchemeDisc, the C1 to C5 boxes, VAT,
    ''' godown, CST, excise and surcharge, and falls back to the sale-rate group.
    ''' </summary>
    Private Sub txtDisc1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible = True And PurchaseStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible = True And PurchaseStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And PurchaseStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboVat.Visible = True And PurchaseStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And PurchaseStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And PurchaseStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And PurchaseStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        End If

        ' Up retraces Bonus2, Bonus1, Disc and Free in that order. txtQty is the unconditional
        ' last resort.
        If e.KeyCode = Keys.Up Then
            If txtBonus2.Visible = True And PurchaseStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And PurchaseStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And PurchaseStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' This does the same as the txtDisc1 GotFocus handler, so moving between step-discount boxes
    ''' sets the same file path on the player again.
    ''' </summary>
    Private Sub txtDisc2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisc2.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\DiscT.mp3"
            If IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter skips straight to txtDisc3 and then follows the shared tail of the forward chain. The
    ''' order of the ElseIf tests decides which field wins when several are enabled.
    ''' </summary>
    Private Sub txtDisc2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible = True And PurchaseStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible = True And PurchaseStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And PurchaseStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboVat.Visible = True And PurchaseStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And PurchaseStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And PurchaseStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And PurchaseStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        End If

        ' Up checks txtDisc1 first and then follows the same backward order as txtDisc1's own Up
        ' handling. This keeps backward movement consistent wherever it starts in the discount
        ' block.
        If e.KeyCode = Keys.Up Then
            If txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And PurchaseStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And PurchaseStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And PurchaseStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' This is the third copy of the discount prompt, so focus entering any of the three
    ''' step-discount boxes uses the same audio path and the same file-existence check.
    ''' </summary>
    Private Sub txtDisc3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisc3.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\DiscT.mp3"
            If IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
#End Region

End Class
