' Handles keyboard movement and audio cues for the size, step-discount and C5 fields of a sales
' item entry, and turns the two size fields into a quantity. Each KeyDown handler looks at Enter
' and Up only and walks a fixed priority chain of fields. Focus goes to the first field that is
' visible and whose SalesStop setting holds exactly the string "True". On Enter, if no later field
' qualifies, cmdOk_Click is called. On Up, a fixed field is used instead. The GotFocus handlers
' load an mp3 into frmVideo.VideoPlayer when BackgroundMusic is "True". They and the size logic
' share the Var1 and Var2 scratch values with the rest of the class.
Imports System.IO
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter carries on past the C fields to batch, expiry, VAT, godown, CST, excise and surcharge.
    ''' Settings are compared as text, so any value other than exactly "True", such as "true" or
    ''' empty, skips that field.
    ''' </summary>
    Private Sub txtC5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC5.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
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
                ' When no later field is a stop, Enter commits the line through the OK handler.
                ' The KeyEventArgs is passed where cmdOk_Click expects an event argument, which is
                ' allowed because it derives from EventArgs.
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up walks back through C4 to C1, the scheme discount, the step discounts from 3 to 1,
            ' the bonuses, the discount and free. txtQty is the fallback and gets focus even when
            ' its own stop setting is off.
            If txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Var1 is shared scratch and is overwritten here with the cue path. If the file is missing,
    ''' the player's URL stays as it was.
    ''' </summary>
    Private Sub txtSize1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSize1.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\SizeT.mp3"
            If File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both size fields share the SalesStopSize setting. Enter therefore stops at txtSize2 only
    ''' when that setting is on, and otherwise goes on to txtCB, qty, free, bonus and so on.
    ''' </summary>
    Private Sub txtSize1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSize2.Visible = True And SalesStopSize = "True" Then
                txtSize2.Focus()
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
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtRate.Visible = True And SalesStopRate = "True" Then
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
                ' The header fields past the A fields hide Panel1 again, so the panel is visible
                ' only while an A field has focus.
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                ' cboAccountName is the last resort on Up. It is focused whatever its stop
                ' setting, and Panel1 is hidden.
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plays the same size cue as txtSize1.
    ''' </summary>
    Private Sub txtSize2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSize2.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\SizeT.mp3"
            If File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' In textile mode, Enter on a non-empty txtSize2 records one size entry and keeps focus here
    ''' for the next one. Exit Sub skips the navigation, so the cursor moves on only when Enter is
    ''' pressed with txtSize2 empty.
    ''' </summary>
    Private Sub txtSize2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If CompanyNature = "Textile Wholesale / Distributor" Then
                ' An empty txtSize2 matches this empty branch and drops through to the Stone Chips
                ' test and then the normal forward chain. This is how the user leaves the entry
                ' loop.
                If txtSize2.Text = "" Then
                ElseIf txtSize1.Text = "1" Then
                    If txtC1.Text <> "" Then
                        Var1 = "+"
                    Else
                        Var1 = ""
                    End If
                    ' With txtSize1 "1", only the second size is written to txtC1. Entering 5 and
                    ' then 3 gives txtC1 "5+3", raises txtCB by 1 each time and raises txtQty by 8
                    ' in total.
                    txtC1.Text = txtC1.Text & Var1 & txtSize2.Text
                    ' Val reads the existing totals, so empty or non-numeric text in txtCB or
                    ' txtQty restarts from zero instead of failing.
                    txtCB.Text = Val(txtCB.Text) + Val(txtSize1.Text)
                    txtQty.Text = Val(txtQty.Text) + Val(txtSize2.Text)
                    ' txtSize2 is cleared so the next value can be typed. txtSize1 is kept, so the
                    ' same first size applies to every following entry until it is changed.
                    txtSize2.Text = ""
                    txtSize2.Focus()
                    Exit Sub
                ElseIf txtSize1.Text <> "1" Then
                    ' The separator is left out while txtC1 is empty, so the first entry of an
                    ' item has no leading "+".
                    If txtC1.Text <> "" Then
                        Var1 = "+"
                    Else
                        Var1 = ""
                    End If
                    ' Var2 adds up the second sizes across entries and is not reset anywhere in
                    ' this handler. It keeps growing from whatever value the class left in it.
                    Var2 = Val(Var2) + Val(txtSize2.Text)
                    ' Entries are recorded as first*second. For example, txtSize1 "3" with
                    ' txtSize2 "4" and then "2" gives txtC1 "3*4+3*2", raises txtCB by 6 and
                    ' raises txtQty by 12 + 6 = 18.
                    txtC1.Text = txtC1.Text & Var1 & txtSize1.Text & "*" & txtSize2.Text
                    txtCB.Text = Val(txtCB.Text) + Val(txtSize1.Text)
                    ' Each size is read through Val before the multiplication, so empty or
                    ' non-numeric text counts as zero.
                    txtQty.Text = Val(txtQty.Text) + Val(txtSize1.Text) * Val(txtSize2.Text)
                    txtSize2.Text = ""
                    txtSize2.Focus()
                    Exit Sub
                End If
            End If
            ' For Stone Chips, txtCB becomes txtSize1 minus txtSize2 and txtQty becomes that
            ' difference divided by 1000, to two decimals. For example, 15500 and 5250 give txtCB
            ' 10250 and txtQty "10.25". A larger second size gives negative values. Focus moves
            ' straight to txtQty, whatever the stop settings are.
            If CompanyNature = "Stone Chips" Then
                txtCB.Text = Val(txtSize1.Text) - Val(txtSize2.Text)
                txtQty.Text = Format(CDec(Val(txtCB.Text) / 1000), "0.00")
                txtQty.Focus()
                Exit Sub
            End If
            ' Every other company type, and a textile Enter with txtSize2 empty, reaches this
            ' forward chain starting at txtCB.
            If txtCB.Visible = True And SalesStopCB = "True" Then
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
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up tries txtSize1 first and then follows the same backward chain as txtSize1, down
            ' to the header fields and cboAccountName.
            If txtSize1.Visible = True And SalesStopSize = "True" Then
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
    End Sub

    ''' <summary>
    ''' Both step-discount fields play the discount cue. It is chosen the same way as the size cue,
    ''' from the Audio folder under AppStartupPath.
    ''' </summary>
    Private Sub txtDisc1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisc1.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\DiscT.mp3"
            If File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter goes through the later step discounts, which all share SalesStopStepDisc, then the
    ''' scheme discount, C1 to C5, and the batch-to-surcharge fields. It calls cmdOk_Click when none
    ''' of them qualifies.
    ''' </summary>
    Private Sub txtDisc1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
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
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up skips the scheme discount and goes from the bonuses to the discount and free.
            ' txtQty is focused unconditionally when none of these is a stop.
            If txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same DiscT cue as txtDisc1, so moving between the step discounts reloads the same
    ''' file.
    ''' </summary>
    Private Sub txtDisc2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisc2.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\DiscT.mp3"
            If File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

End Class
