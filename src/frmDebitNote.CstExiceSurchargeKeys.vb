' Keyboard navigation for the item-entry fields of the debit note form: each KeyDown handler moves
' focus to the next or previous field that is both visible and switched on by a
' ModFunction.SalesStop flag holding the text "True". Enter walks forward through a fixed order
' that ends at the surcharge field, and when no later field qualifies it calls cmdOk_Click. Up
' (Left on the second batch field) walks backward and lands on txtQty when nothing earlier
' qualifies. The three tax fields format their text to two decimals on Enter and keep focus on
' unreadable input. The code field starts the forward walk from the top of the row and maps F11 to
' printing followed by a new entry.
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

#Region "TextBox Keydown"

    ''' <summary>
    ''' Handles the second batch field. Enter looks for the next stop after it in the order expiry,
    ''' VAT, godown, CST, excise, surcharge. Left walks backward from the first batch field down to
    ''' txtFree. Left, not Up, is the backward key in this handler, so Up is not handled by this
    ''' method.
    ''' </summary>
    Private Sub cboBatchNo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Each test uses And, so the visibility and the flag are both evaluated. A field is a
            ' stop only when it is shown and its flag equals the text "True"; an empty flag or any
            ' other text counts as off.
            If dtpEXP.Visible = True And ModFunction.SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' No later field is a stop, so Enter commits the row through the OK handler,
                ' passing the key event as its event arguments. Example: expiry, VAT and godown
                ' are hidden, and the CST, excise and surcharge flags are all off, so Enter here
                ' goes straight to OK.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' The three step-discount fields share one flag, and the two bonus fields share
            ' another. Turning a shared flag off removes every visible field of that group from
            ' the walk at once.
            If cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf cboC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                cboC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                ' txtQty is the floor of every backward walk in these handlers. It is focused
                ' without checking its visibility or its own flag, and none of these walks reaches
                ' the fields before it, such as rate or MRP.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles the expiry date picker. Enter continues forward from VAT. Up walks backward starting
    ''' at the second batch field, one step earlier than where the batch field's own Left chain
    ''' starts.
    ''' </summary>
    Private Sub dtpEXP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpEXP.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If cboBatchNo2.Visible = True And ModFunction.SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf cboC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                cboC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles the CST field. On Enter the text is normalised to two decimals before focus moves.
    ''' Focus moves only when the field was empty or the formatting succeeded. Up walks back
    ''' starting from godown.
    ''' </summary>
    Private Sub txtCst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCst.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only empty text skips the formatting. Any other text that is not a number keeps the
            ' cursor in this field with the text selected. CDec reads the text with the current
            ' culture's decimal separator.
            If txtCst.Text <> "" Then
                Try
                    ' Example: "12.5" becomes "12.50" and "3.456" is rounded to "3.46". The text
                    ' is written back before any navigation, so it is already formatted when the
                    ' next field gets focus or OK is called.
                    txtCst.Text = Format(CDec(txtCst.Text), "0.00")
                Catch ex As InvalidCastException
                    txtCst.SelectAll()
                    Exit Sub
                Catch ex As OverflowException
                    ' Text that looks like a number but is too large for Decimal ends up here and
                    ' is treated like non-numeric text.
                    txtCst.SelectAll()
                    Exit Sub
                End Try
            End If
            ' After CST, only excise and surcharge remain before OK.
            If txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward order is the forward order reversed, starting just before this field:
            ' godown, VAT, expiry, the batch fields, C5 down to C1, scheme discount, the step
            ' discounts, the bonuses, discount, then free.
            If cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And ModFunction.SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboBatchNo2.Visible = True And ModFunction.SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf cboC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                cboC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles the excise field, with the same Enter and Up behaviour as CST shifted one position
    ''' later in the order. Here the input is screened with IsNumeric before CDec, instead of
    ''' catching conversion exceptions.
    ''' </summary>
    Private Sub txtExice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExice.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtExice.Text <> "" Then
                ' The colon puts the selection and the exit on the same single-line If, so both
                ' run only for non-numeric text. Focus stays in the field and nothing is
                ' formatted. Example: "1O" with a letter O stays selected in place.
                If Not IsNumeric(txtExice.Text) Then txtExice.SelectAll() : Exit Sub
                ' Reached only for text that IsNumeric accepted; "7" becomes "7.00".
                txtExice.Text = Format(CDec(txtExice.Text), "0.00")
            End If
            ' Only the surcharge field can follow excise, so when it is hidden or switched off,
            ' Enter goes to OK.
            If txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Backward from excise, the first candidate is CST, and after that the walk follows
            ' the same chain as from CST.
            If txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And ModFunction.SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboBatchNo2.Visible = True And ModFunction.SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf cboC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                cboC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles the surcharge field, the last field in the forward order. Enter always ends in OK
    ''' once the text is blank or has been formatted.
    ''' </summary>
    Private Sub txtSurcharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSurcharge.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSurcharge.Text <> "" Then
                ' Non-numeric text keeps focus here and OK is not called, so this key cannot
                ' commit the row until the text is corrected or cleared.
                If Not IsNumeric(txtSurcharge.Text) Then txtSurcharge.SelectAll() : Exit Sub
                txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
            End If
            ' No visibility or flag test is needed, because nothing comes after surcharge.
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' Up from surcharge tries excise first, then CST, and then continues along the common
            ' backward chain.
            If txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And ModFunction.SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboBatchNo2.Visible = True And ModFunction.SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf cboC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                cboC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Handles the item code field, which starts the forward walk from the top of the row. The
    ''' order is product name, MRP, rate, CB, quantity, free, discount, the bonus and step-discount
    ''' fields, scheme discount, C1 to C5, the batch fields, expiry, VAT, godown, and the three tax
    ''' fields. The first field that is visible and has its flag on gets focus.
    ''' </summary>
    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Unlike the backward walks, this forward walk includes the fields before quantity,
            ' each behind its own flag. Example: with product name, MRP, rate and CB switched off,
            ' Enter in the code field goes straight to quantity when its flag is on.
            If cboProductName.Visible = True And ModFunction.SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf txtMrp.Visible = True And ModFunction.SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf txtRate.Visible = True And ModFunction.SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtCB.Visible = True And ModFunction.SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtQty.Visible = True And ModFunction.SalesStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And ModFunction.SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf cboC1.Visible = True And ModFunction.SalesStopC1 = "True" Then
                cboC1.Focus()
            ElseIf txtC2.Visible = True And ModFunction.SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And ModFunction.SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And ModFunction.SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And ModFunction.SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboBatchNo1.Visible = True And ModFunction.SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And ModFunction.SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And ModFunction.SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' If every field is hidden or switched off, Enter in the code field commits the
                ' row at once through OK.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            ' F11 prints and then starts a new entry. The two handlers run one after the other in
            ' this order, each receiving the key event as its event arguments, so the print
            ' handler runs before anything the new handler does to the form.
            cmdPrint_Click(Me, e)
            cmdNew_Click(Me, e)
        End If
    End Sub

#End Region

End Class
