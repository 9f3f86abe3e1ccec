' Moves the cursor between the txtA1 to txtA4 boxes of the sales form when Enter or Up is pressed.
' Each handler only changes focus, the case of the text and Panel1's visibility. A box counts as a
' stop only when it is Visible and its SalesStop flag string equals "True". Enter searches forward
' for the next stop, first through the later A boxes and then through the item-line fields, and
' calls cmdOk_Click if none qualifies. Up searches backward through earlier A boxes, then
' Transport, SalesMan and Mode, and ends at cboAccountName. Panel1 is shown while an A box has
' focus and hidden when focus leaves that group.
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter either opens the stone-chips dialog or converts the text and moves forward. Up moves
    ''' backward into the header fields. Other keys are ignored here, so typing goes on normally.
    ''' </summary>
    Private Sub txtA1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtA1.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ' TextLength is compared with the string "4", which VB converts to a number before
            ' comparing. For example, with CompanyNature "Stone Chips", typing "AB12" (length 4)
            ' opens the dialog, while "AB1" (length 3) goes to the Else branch. No conversion and
            ' no focus move happen in the dialog branch.
            If CompanyNature = "Stone Chips" And txtA1.TextLength = "4" Then
                ' Var1 and Var2 are shared variables set before ShowDialog, so they hold "Sales"
                ' and the typed text while the modal dialog is open.
                Var1 = "Sales"
                Var2 = txtA1.Text
                frmStoneChips.ShowDialog()
            Else
                ' The text is converted before focus moves, so the box already holds the converted
                ' text when the next field or cmdOk_Click runs. Stone Chips companies get full
                ' upper case, for example "ab12c" becomes "AB12C". Others get proper case, for
                ' example "ram nagar" becomes "Ram Nagar". Both calls pass 3 as the locale
                ' argument.
                If CompanyNature = "Stone Chips" Then
                    txtA1.Text = StrConv(txtA1.Text, VbStrConv.Uppercase, 3)
                Else
                    txtA1.Text = StrConv(txtA1.Text, VbStrConv.ProperCase, 3)
                End If

                ' The first visible A box whose flag is "True" wins, and the later ones are not
                ' checked. For example, if txtA2 is hidden and txtA3 is visible with SalesStopA3
                ' "True", focus goes to txtA3.
                If txtA2.Visible = True And SalesStopA2 = "True" Then
                    txtA2.Focus()
                ElseIf txtA3.Visible = True And SalesStopA3 = "True" Then
                    txtA3.Focus()
                ElseIf txtA4.Visible = True And SalesStopA4 = "True" Then
                    txtA4.Focus()
                ElseIf txtA5.Visible = True And SalesStopA5 = "True" Then
                    txtA5.Focus()
                Else
                    ' Panel1 is hidden only once no later A box qualifies, so it stays up while
                    ' the cursor is still inside the A group.
                    Panel1.Visible = False
                    ' The item fields are tried in a fixed order from code to surcharge. For
                    ' example, if txtCode is hidden but cboProductName is visible with
                    ' SalesStopProductName "True", the product combo gets focus. txtBonus1 and
                    ' txtBonus2 share one flag, SalesStopBonus, so with both visible txtBonus1
                    ' always wins.
                    If txtCode.Visible = True And SalesStopCode = "True" Then
                        txtCode.Focus()
                    ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                        cboProductName.Focus()
                    ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                        txtMrp.Focus()
                    ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                        txtRate.Focus()
                    ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                        txtQty.Focus()
                    ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                        txtFree.Focus()
                    ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                        txtDisc.Focus()
                    ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                        txtCB.Focus()
                    ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                        txtBonus1.Focus()
                    ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                        txtBonus2.Focus()
                    ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                        txtSchemeDisc.Focus()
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
                        ' If no field is a stop, Enter goes straight to the OK action. The
                        ' KeyEventArgs is passed on as its EventArgs.
                        cmdOk_Click(Me, e)
                    End If
                End If
            End If
        ElseIf (e.KeyCode = Keys.Up) Then
            ' txtA1 is the first A box, so Up skips the A group and searches the header fields
            ' from the bottom up. Each branch hides Panel1 before moving focus.
            If txtTransport.Visible = True And SalesStopTransport = "True" Then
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
                ' The last fallback focuses cboAccountName without checking its visibility or a
                ' flag, so Up always lands somewhere.
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When BackgroundMusic is "True", entering txtA2 plays a cue file from the application's
    ''' Files\Audio folder by setting the player's URL on frmVideo. Var1 is reused to hold the path,
    ''' which overwrites any earlier value such as the one set for the stone-chips dialog.
    ''' </summary>
    Private Sub txtA2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtA2.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\AddressT.mp3"
            ' The URL is set only when the file exists, so a missing audio file leaves the player
            ' unchanged.
            If System.IO.File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub

    ''' <summary>
    ''' The Enter path works like txtA1's, minus the stone-chips case. The search starts at txtA3,
    ''' and the forward item-field chain and cmdOk_Click fallback are the same.
    ''' </summary>
    Private Sub txtA2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtA2.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ' Always proper case here, whatever CompanyNature is, for example "main road" becomes
            ' "Main Road".
            txtA2.Text = StrConv(txtA2.Text, VbStrConv.ProperCase, 3)

            If txtA3.Visible = True And SalesStopA3 = "True" Then
                txtA3.Focus()
            ElseIf txtA4.Visible = True And SalesStopA4 = "True" Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = "True" Then
                txtA5.Focus()
            Else
                Panel1.Visible = False
                If txtCode.Visible = True And SalesStopCode = "True" Then
                    txtCode.Focus()
                ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                    cboProductName.Focus()
                ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                    txtMrp.Focus()
                ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                    txtRate.Focus()
                ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                    txtQty.Focus()
                ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                    txtFree.Focus()
                ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                    txtDisc.Focus()
                ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                    txtCB.Focus()
                ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                    txtSchemeDisc.Focus()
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
        ElseIf (e.KeyCode = Keys.Up) Then
            ' Moving back to txtA1 keeps the A group open, so Panel1 is set visible. Every branch
            ' that leaves the group for a header field hides it instead.
            If txtA1.Visible = True And SalesStopA1 = "True" Then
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
    ''' Same pattern as txtA2_GotFocus, with a different cue file name. It also overwrites Var1.
    ''' </summary>
    Private Sub txtA3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtA3.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\MobileNoT.mp3"
            If System.IO.File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub

    ''' <summary>
    ''' Unlike txtA1, txtA2 and txtA4, this handler does not convert the text's case on Enter, so it
    ''' is kept as typed. The forward search starts at txtA4.
    ''' </summary>
    Private Sub txtA3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtA3.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            If txtA4.Visible = True And SalesStopA4 = "True" Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = "True" Then
                txtA5.Focus()
            Else
                Panel1.Visible = False
                If txtCode.Visible = True And SalesStopCode = "True" Then
                    txtCode.Focus()
                ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                    cboProductName.Focus()
                ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                    txtMrp.Focus()
                ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                    txtRate.Focus()
                ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                    txtQty.Focus()
                ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                    txtFree.Focus()
                ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                    txtDisc.Focus()
                ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                    txtCB.Focus()
                ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                    txtSchemeDisc.Focus()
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
        ElseIf (e.KeyCode = Keys.Up) Then
            ' The backward search goes txtA2, then txtA1, then the header fields. For example,
            ' with txtA2 hidden and txtA1 visible with SalesStopA1 "True", Up goes to txtA1 with
            ' Panel1 shown.
            If txtA2.Visible = True And SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And SalesStopA1 = "True" Then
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
    ''' txtA4 has no GotFocus audio handler here. On Enter only txtA5 remains in the A group before
    ''' the item fields.
    ''' </summary>
    Private Sub txtA4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtA4.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ' The text is upper-cased with the same locale argument 3 before focus moves, for
            ' example "ab12cd" becomes "AB12CD".
            txtA4.Text = StrConv(txtA4.Text, VbStrConv.Uppercase, 3)

            If txtA5.Visible = True And SalesStopA5 = "True" Then
                txtA5.Focus()
            Else
                Panel1.Visible = False
                If txtCode.Visible = True And SalesStopCode = "True" Then
                    txtCode.Focus()
                ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                    cboProductName.Focus()
                ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                    txtMrp.Focus()
                ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                    txtRate.Focus()
                ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                    txtQty.Focus()
                ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                    txtFree.Focus()
                ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                    txtDisc.Focus()
                ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                    txtCB.Focus()
                ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                    txtSchemeDisc.Focus()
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
        ElseIf (e.KeyCode = Keys.Up) Then
            ' Up walks back through txtA3, txtA2 and txtA1 in that order and shows Panel1 for any
            ' of them. Only after all three fail does it fall through to Transport, SalesMan, Mode
            ' and finally cboAccountName, hiding Panel1.
            If txtA3.Visible = True And SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA2.Visible = True And SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And SalesStopA1 = "True" Then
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

End Class
