' Keyboard navigation for a run of purchase-entry fields: Enter moves focus forward and the Up
' arrow moves it back. Each key handler walks a fixed, ordered chain of controls and focuses the
' first one that is both visible and switched on by its matching PurchaseStop setting, so hidden
' or disabled fields are skipped. Forward chains run through the C fields, cboVat, cboGodown, CST,
' excise and surcharge, and fall back to showing GroupSale and focusing txtSRateA. Backward chains
' pass through the discount, bonus and free fields and end on txtQty. Getting focus on the scheme
' discount may play an audio cue, and getting focus on cboVat opens its list.
Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter starts the forward search at txtSchemeDisc, the field after this one, and Up starts
    ''' the backward search at txtDisc2; any other key passes through with no effect here, and the
    ''' key is not marked as handled.
    ''' </summary>
    Private Sub txtDisc3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDisc3.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A field qualifies only when it is visible and its setting string equals "True"; any
            ' other value, including an empty one, counts as off, and a visible field is still
            ' skipped when its setting is off.
            If txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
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
                ' GroupSale is made visible before the focus call, because a control inside a
                ' hidden container cannot take focus and Focus would do nothing; reordering these
                ' two lines would leave focus where it was.
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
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
                ' txtQty is the unconditional end of every backward chain, reached when no earlier
                ' field qualifies; its visibility is not checked.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The cue only plays when the BackgroundMusic setting is the string "True"; the path is built
    ''' from AppStartupPath and stored in the shared Var1, which overwrites whatever value it held
    ''' before.
    ''' </summary>
    Private Sub txtSchemeDisc_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtSchemeDisc.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\SchemeT.mp3"
            ' A missing audio file is skipped silently and the player's current URL is left
            ' unchanged, so focusing the field never fails because of a missing file.
            If System.IO.File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' This chain is the same as txtDisc3's forward chain minus its first step, since txtSchemeDisc
    ''' is the current field; Up now begins at txtDisc3 instead of txtDisc2.
    ''' </summary>
    Private Sub txtSchemeDisc_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSchemeDisc.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtC1.Visible = True And PurchaseStopC1 = "True" Then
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
        ElseIf e.KeyCode = Keys.Up Then
            ' For example, with PurchaseStopStepDisc set to "True" and txtDisc3 hidden but
            ' txtDisc2 visible, Up skips txtDisc3 and lands on txtDisc2; with the setting off, the
            ' walk moves on to the bonus fields.
            If txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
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
    ''' From txtC1, Enter tries txtC2 through txtC5 in order and then the tax and godown fields; Up
    ''' tries txtSchemeDisc first and then the same chain txtSchemeDisc itself uses.
    ''' </summary>
    Private Sub txtC1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtC1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtC2.Visible = True And PurchaseStopC2 = "True" Then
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
        ElseIf e.KeyCode = Keys.Up Then
            ' txtSchemeDisc is gated by PurchaseStopDisc, the same setting that gates txtDisc
            ' further down this chain, so turning that setting off skips both fields together.
            If txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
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
    ''' For example, pressing Enter here with txtC3 visible but PurchaseStopC3 set to "False", and
    ''' txtC4 visible with PurchaseStopC4 set to "True", moves focus to txtC4; if every later field
    ''' fails its test, focus ends up on txtSRateA.
    ''' </summary>
    Private Sub txtC2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtC2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtC3.Visible = True And PurchaseStopC3 = "True" Then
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
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward chain from txtC2 tries txtC1 first, then falls through the same order
            ' as txtC1's backward chain, so each C field's Up list is the previous field's list
            ' with one more entry at the front.
            If txtC1.Visible = True And PurchaseStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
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
    ''' txtC3 follows the same pattern: forward from txtC4 and backward from txtC2, so adding a
    ''' field to the sequence means editing every handler whose chain passes its position, in both
    ''' directions.
    ''' </summary>
    Private Sub txtC3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtC3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtC4.Visible = True And PurchaseStopC4 = "True" Then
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
        ElseIf e.KeyCode = Keys.Up Then
            If txtC2.Visible = True And PurchaseStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC1.Visible = True And PurchaseStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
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
    ''' From txtC4, the only C field left ahead is txtC5; after that, the forward chain goes through
    ''' the same tax and godown order as the other handlers.
    ''' </summary>
    Private Sub txtC4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtC4.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtC5.Visible = True And PurchaseStopC5 = "True" Then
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
        ElseIf e.KeyCode = Keys.Up Then
            If txtC3.Visible = True And PurchaseStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And PurchaseStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC1.Visible = True And PurchaseStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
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
    ''' txtC5 is the last C field, so Enter goes straight to the tax and godown group, while Up has
    ''' the longest backward chain, covering all four earlier C fields before the discount group.
    ''' </summary>
    Private Sub txtC5_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtC5.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' The order cboVat, cboGodown, txtCst, txtExice, txtSurcharge is the same in every
            ' forward chain of this class, so a field later in that order is reached only when all
            ' earlier ones are hidden or switched off.
            If cboVat.Visible = True And PurchaseStopVAT = "True" Then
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
        ElseIf e.KeyCode = Keys.Up Then

            ' The walk tries txtC4 down to txtC1 before txtSchemeDisc, the reverse of the forward
            ' order, so Up retraces the path Enter took through whichever fields qualified.
            If txtC4.Visible = True And PurchaseStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And PurchaseStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And PurchaseStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC1.Visible = True And PurchaseStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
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
    ''' Opening the list whenever cboVat gets focus, including when the Enter chains above reach it,
    ''' lets the user choose a value with the arrow keys at once.
    ''' </summary>
    Private Sub cboVat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVat.GotFocus
        cboVat.DroppedDown = True
    End Sub
End Class
