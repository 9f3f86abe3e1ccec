Imports System
Imports System.Data.OleDb
Imports System.IO
Imports System.ServiceProcess

Partial Public Class frmPurchase

    ''' <summary>
    ''' Handles Enter and Up on the expiry date picker. Each list is tried from top to bottom, and
    ''' focus goes to the first field that is both visible and marked as a stop. So the order of the
    ''' ElseIf lines is the order in which the user travels through the item fields.
    ''' </summary>
    Private Sub dtpEXP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpEXP.KeyDown
        ' Enter moves forward through the fields after expiry. Any other key leaves the focus
        ' where it is.
        If e.KeyCode = Keys.Enter Then 'if user press enter key in that textbox 
            ' The stop settings are strings compared with "True" exactly, so a value such as
            ' "true" or "1" means the field is not stopped at. Both tests are needed: a visible
            ' field with its stop off is skipped, and so is a hidden field with its stop on.
            If txtMrp.Visible = True And PurchaseStopMRP = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtMrp.Focus() 'focus that textbox
            ElseIf txtRate.Visible = True And PurchaseStopRate = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtRate.Focus() 'focus that textbox
            ElseIf txtSize1.Visible = True And PurchaseStopSize = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtSize1.Focus() 'focus that textbox
            ElseIf txtSize2.Visible = True And PurchaseStopSize = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtSize2.Focus() 'focus that textbox
            ElseIf txtCB.Visible = True And PurchaseStopCB = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtCB.Focus() 'focus that textbox
            ElseIf txtQty.Visible = True And PurchaseStopQty = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtQty.Focus() 'focus that textbox
            ElseIf txtFree.Visible = True And PurchaseStopFree = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtFree.Focus() 'focus that textbox
            ElseIf txtDisc.Visible = True And PurchaseStopDisc = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtDisc.Focus() 'focus that textbox
            ElseIf txtBonus1.Visible = True And PurchaseStopBonus = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtBonus1.Focus() 'focus that textbox
            ElseIf txtBonus2.Visible = True And PurchaseStopBonus = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtBonus2.Focus() 'focus that textbox
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtDisc1.Focus() 'focus that textbox
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtDisc2.Focus() 'focus that textbox
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtDisc3.Focus() 'focus that textbox
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtSchemeDisc.Focus() 'focus that textbox
            ElseIf txtC1.Visible = True And PurchaseStopC1 = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtC1.Focus() 'focus that textbox
            ElseIf txtC2.Visible = True And PurchaseStopC2 = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtC2.Focus() 'focus that textbox
            ElseIf txtC3.Visible = True And PurchaseStopC3 = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtC3.Focus() 'focus that textbox
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtC4.Focus() 'focus that textbox
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then ' if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtC5.Focus() ' focus that textbox
            ElseIf cboVat.Visible = True And PurchaseStopVAT = "True" Then 'if user already stopeed from this "ComboBox"  then user not able to go on that "ComboBox"  directly by pressing mouse
                cboVat.Focus() 'focus that "ComboBox"
            ElseIf cboGodown.Visible = True And PurchaseStopGodown = "True" Then 'if user already stopeed from this "ComboBox"  then user not able to go on that "ComboBox"  directly by pressing mouse
                cboGodown.Focus() 'focus that "ComboBox"
            ElseIf txtCst.Visible = True And PurchaseStopCST = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtCst.Focus() 'focus that textbox
            ElseIf txtExice.Visible = True And PurchaseStopExice = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtExice.Focus() 'focus that textbox
            ElseIf txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                txtSurcharge.Focus() 'focus that textbox
            Else
                ' When no stop field is left after expiry, the sale-rate group is shown and then
                ' its first box is focused. A hidden control cannot take focus, so these two lines
                ' must stay in this order.
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then 'if user press up arrow key on that textbox 
            If cboBatchNo2.Visible = True And PurchaseStopBatchNo2 = "True" Then 'if user already stopeed from this "ComboBox"  then user not able to go on that "ComboBox"  directly by pressing mouse
                cboBatchNo2.Focus() 'focus that "ComboBox"
            ElseIf cboBatchNo1.Visible = True And PurchaseStopBatchNo1 = "True" Then 'if user already stopeed from this "ComboBox"  then user not able to go on that "ComboBox"  directly by pressing mouse
                cboBatchNo1.Focus() 'focus that "ComboBox"
            ElseIf cboProductName.Visible = True And PurchaseStopProductName = "True" Then 'if user already stopeed from this "ComboBox"  then user not able to go on that "ComboBox"  directly by pressing mouse
                cboProductName.Focus() 'focus that "ComboBox"
            ElseIf txtA5.Visible = True And PurchaseStopA5 = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                ' Panel1 is made visible before its field is focused, for the same reason as
                ' GroupSale above.
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf txtA4.Visible = True And PurchaseStopA4 = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA3.Visible = True And PurchaseStopA3 = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA2.Visible = True And PurchaseStopA2 = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And PurchaseStopA1 = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtCases.Visible = True And PurchaseStopCases = "True" Then 'if user already stopeed from this numeric textbox then user not able to go on that numeric textbox directly by pressing mouse
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then 'if user already stopeed from this date textbox then user not able to go on that date textbox directly by pressing mouse
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtTransport.Visible = True And PurchaseStopTransport = "True" Then 'if user already stopeed from this textbox then user not able to go on that textbox directly by pressing mouse
                Panel1.Visible = True
                txtTransport.Focus()
            Else
                ' When there is no earlier stop field, Panel1 is hidden again and focus goes back
                ' to the account name.
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plays the size cue when this field is entered. txtSize2 plays the same file.
    ''' </summary>
    Private Sub txtSize1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSize1.GotFocus 'gives effect 
        ' The audio only plays when the setting is exactly "True".
        If BackgroundMusic = "True" Then 'for play music when we go on controls
            Var1 = AppStartupPath & "\Files\Audio\" & "SizeT.mp3"
            ' A missing audio file is skipped without raising an error.
            If File.Exists(Var1) Then
                ' Var1 is overwritten on every field entry, and the player loads this file in
                ' place of the previous cue.
                frmVideo.VideoPlayer.URL = Var1 'play specified files
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same navigation as the expiry picker, but one step further along: Enter starts at txtSize2
    ''' and Up starts at txtRate.
    ''' </summary>
    Private Sub txtSize1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSize2.Visible = True And PurchaseStopSize = "True" Then
                txtSize2.Focus()
            ElseIf txtCB.Visible = True And PurchaseStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtQty.Visible = True And PurchaseStopQty = "True" Then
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
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Going up from the first size field reaches rate before MRP, which is the reverse of
            ' the forward order from expiry.
            If txtRate.Visible = True And PurchaseStopRate = "True" Then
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
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    Private Sub txtSize2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSize2.GotFocus 'gives effect 
        If BackgroundMusic = "True" Then 'for play music when we go on controls
            Var1 = AppStartupPath & "\Files\Audio\" & "SizeT.mp3"
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1 'play specified files
            End If
        End If
    End Sub

    ''' <summary>
    ''' For stone-chip businesses, Enter here works out the quantity from the two size readings. For
    ''' all other businesses it carries on through the usual chain of stop fields, starting at
    ''' txtCB.
    ''' </summary>
    Private Sub txtSize2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The company nature has to match "Stone Chips" exactly, including case and spacing.
            ' Any other value takes the normal path.
            If CompanyNature = "Stone Chips" Then
                ' CB is the first reading minus the second. Val reads the leading number and gives
                ' 0 for empty or non-numeric text, so a blank size counts as zero and a larger
                ' second reading makes CB negative.
                txtCB.Text = Val(txtSize1.Text) - Val(txtSize2.Text)

                ' Quantity is CB divided by 1000, shown with two decimals. For example, readings
                ' 1500 and 266 give CB 1234 and quantity "1.23", and readings 100 and 250 give CB
                ' -150 and quantity "-0.15".
                txtQty.Text = Format(CDec(Val(txtCB.Text) / 1000), "0.00")

                ' This branch ignores every stop setting and always moves to txtQty, so txtCB is
                ' passed over even when its stop is turned on.
                txtQty.Focus()
            Else
                If txtCB.Visible = True And PurchaseStopCB = "True" Then
                    txtCB.Focus()
                ElseIf txtQty.Visible = True And PurchaseStopQty = "True" Then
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
                    GroupSale.Visible = True
                    txtSRateA.Focus()
                End If
            End If

        ElseIf e.KeyCode = Keys.Up Then

            ' Up from the second size field goes back to the first size field before trying rate
            ' and the earlier fields.
            If txtSize1.Visible = True And PurchaseStopSize = "True" Then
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
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plays the pieces cue when the CB field is entered, using the same setting and file check as
    ''' the size fields.
    ''' </summary>
    Private Sub txtCB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCB.GotFocus 'gives effect 
        If BackgroundMusic = "True" Then 'for play music when we go on controls
            Var1 = AppStartupPath & "\Files\Audio\" & "PcsT.mp3"
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1 'play specified files
            End If
        End If
    End Sub
End Class
