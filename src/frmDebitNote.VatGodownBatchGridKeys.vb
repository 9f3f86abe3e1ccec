' Keyboard and click handlers for the debit note form. Enter and arrow keys move focus along fixed
' chains of entry fields, and a field is reached only when it is visible and its SalesStop setting
' equals "True". When the forward chain runs out, most handlers commit the line through
' cmdOk_Click. The batch grid handlers apply the current row through GridClickBatch, hide the grid
' and send focus back to the price fields. Selecting a source in cboDetailsFrom reloads the latest
' record, and cmdOut_Click, which runs each time that combo gets focus, returns the buttons to
' browse state. A discount percent entered with Enter recalculates the amounts with flagSubmit
' held False.
Imports System.Data.SqlClient
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Enter moves forward to the stops after VAT (godown, CST, excise, surcharge), and with none
    ''' enabled it commits the line through cmdOk_Click, passing the key arguments as its EventArgs.
    ''' Left walks back from expiry through batch, C5–C1, discount, bonus and free fields.
    ''' </summary>
    Private Sub cboVat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboVat.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Each test uses And, so both Visible and the setting are evaluated; a field is
            ' skipped when it is hidden or when its stop setting is not "True".
            If cboGodown.Visible = True And SalesStopGodown = "True" Then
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
        ' The backward order mirrors the forward chain, with the C1–C5 and step-discount boxes
        ' included.
        If e.KeyCode = Keys.Left Then
            If dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
            Else : txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the buttons into browse state: add, modify and cancel hidden; new, print, update,
    ''' delete and the four record navigation buttons enabled; OK disabled. cboDetailsFrom_GotFocus
    ''' calls it, so every focus on that combo repeats this reset.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        FlagVaccantInvNo = False
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False

        cmdNew.Enabled = True
        CmdPrint.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdOk.Enabled = False

        cmdFirst.Enabled = True
        cmdPrev.Enabled = True
        cmdNext.Enabled = True
        cmdLast.Enabled = True
        ' Panel1 helpers are called with True and False respectively, after the button states are
        ' set.
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)
        flagGridClick = True
    End Sub

    ''' <summary>
    ''' Click and CurrentCellChanged both clear AcceptLastRate before GridClickBatch, so a row
    ''' reached by mouse or by moving the cell cursor is applied with that flag off.
    ''' </summary>
    Private Sub gridBatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Click
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    ''' <summary>
    ''' This fires for each cell the cursor passes over, so GridClickBatch runs once per row
    ''' visited, not only on the final one.
    ''' </summary>
    Private Sub gridBatch_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.CurrentCellChanged
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    ''' <summary>
    ''' With BatchMark empty and FlagAutoBatch False, the grid is consumed as soon as it is entered:
    ''' the current row is applied, the grid hidden and focus sent on.
    ''' </summary>
    Private Sub gridBatch_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Enter
        If BatchMark = "" Then
            If FlagAutoBatch = False Then
                GridClickBatch()
                ' GridClickBatch runs before hiding, so the row under the current cell is the one
                ' applied.
                gridBatch.Visible = False
                ' Same forward order as txtTransport's chain from MRP onward, without the C1–C5 or
                ' step-discount boxes; if no field qualifies, no Focus call and no commit are
                ' made.
                If txtMrp.Visible = True And SalesStopMRP = "True" Then
                    txtMrp.Focus()
                ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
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
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calls gridBatch_Click directly, so AcceptLastRate is cleared and the current row applied
    ''' before the grid and this button are hidden.
    ''' </summary>
    Private Sub cmdVisible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVisible.Click
        gridBatch_Click(Me, e)
        gridBatch.Visible = False
        cmdVisible.Visible = False
        ' Escape again triggers cmdExit once the grid is gone.
        Me.CancelButton = cmdExit
        ' Focus goes to the rate box without checking its visibility or stop setting.
        txtRate.Focus()
    End Sub

    ''' <summary>
    ''' 13 is the value of Keys.Enter. Enter only hides the grid; the row was already applied by
    ''' CurrentCellChanged as the cursor moved onto it.
    ''' </summary>
    Private Sub gridBatch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridBatch.KeyDown
        If e.KeyCode = 13 Then
            gridBatch.Visible = False
            cmdVisible.Visible = False
            Me.CancelButton = cmdExit
            ' Focus goes to MRP unconditionally, unlike gridBatch_Enter, which tests each field.
            txtMrp.Focus()
        End If
    End Sub

    Private Sub txtAddress1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress1.KeyDown
        ' Keys.Return and Keys.Enter are the same key code, so Enter moves to the mode combo.
        If e.KeyCode = Keys.Return Then cboMode.Focus()
    End Sub

    Private Sub txtAddress1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.LostFocus
        ' Proper case is applied on leaving the box, e.g. "main ROAD" becomes "Main Road".
        txtAddress1.Text = StrConv(txtAddress1.Text, vbProperCase, 3)
    End Sub

    ''' <summary>
    ''' F11 on the add button prints through cmdPrint_Click, passing the key arguments.
    ''' </summary>
    Private Sub cmdAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        If e.KeyCode = Keys.F11 Then
            cmdPrint_Click(Me, e)
        ElseIf e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Resets the buttons through cmdOut_Click, then opens the list; any exception from either step
    ''' is shown in a message box instead of propagating.
    ''' </summary>
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        Try
            cmdOut_Click(Me, e)
            cboDetailsFrom.DroppedDown = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboDetailsFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDetailsFrom.KeyDown
        ' Enter leaves the source combo for the New button.
        If e.KeyCode = Keys.Enter Then cmdNew.Focus()
    End Sub

    ''' <summary>
    ''' The chosen text is stored in DetailsFromSales before MoveLast and fillgrid run, so they see
    ''' the new source.
    ''' </summary>
    Private Sub cboDetailsFrom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.SelectedIndexChanged
        DetailsFromSales = cboDetailsFrom.Text
        MoveLast()
        fillgrid()
        ' The query reads txtInvNo.Text only after MoveLast and fillgrid, so it uses whatever
        ' invoice number they left there. Single quotes are doubled, so A'1 becomes the literal
        ' 'A''1'.
        loadindividualSubmit("select * from tblDebitNoteMaster  where  InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
        ClearControlsSave()
        ' Combo and grid flags are reset, then txtFormat and LoadPrintingSetting run last, after
        ' the record is loaded and the controls cleared.
        FlagcomboAccount = False : FlagcomboProduct = False
        flagGridClick = False : txtFormat() : LoadPrintingSetting()
    End Sub

    ''' <summary>
    ''' Enter starts item entry: with SalesStopA1 "True" it opens Panel1 at txtA1, otherwise it
    ''' walks code, product, MRP and on to surcharge, committing through cmdOk_Click if none
    ''' qualifies.
    ''' </summary>
    Private Sub txtTransport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransport.KeyDown
        If e.KeyCode = Keys.Enter Then
            If SalesStopA1 = "True" Then
                ' Panel1 is shown before the Focus call because a control inside a hidden
                ' container cannot take focus.
                Panel1.Visible = True : txtA1.Focus()
            ElseIf txtCode.Visible = True And SalesStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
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
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up returns to the header fields, hiding Panel1 on every branch; account name is the
        ' fallback.
        If e.KeyCode = Keys.Up Then
            If cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False : cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False : cboMode.Focus()
            Else : Panel1.Visible = False : cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both keys move focus without any stop-setting or visibility test.
    ''' </summary>
    Private Sub txtLrDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrDate.KeyDown
        If e.KeyCode = Keys.Enter Then cboProductName.Focus()
        If e.KeyCode = Keys.Up Then txtCases.Focus()
    End Sub

    Private Sub frmDebitNote_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

    End Sub

    Private Sub txtPermitNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPermitNo.KeyDown
        If e.KeyCode = Keys.Enter Then txtLrNo.Focus()
    End Sub

    ''' <summary>
    ''' F11 on New, Print and the invoice number box all go to cboDetailsFrom, whose GotFocus
    ''' handler resets the buttons and opens its list.
    ''' </summary>
    Private Sub cmdNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdNew.KeyDown
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    Private Sub CmdPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmdPrint.KeyDown
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    Private Sub txtInvNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvNo.GotFocus
        ' Focus never rests in the invoice number box; it is passed at once to the source combo.
        cboDetailsFrom.Focus()
    End Sub

    Private Sub txtInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvNo.KeyDown
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes both last-purchase and last-sale grids together with this button, restores Escape to
    ''' cmdExit and returns to quantity.
    ''' </summary>
    Private Sub cmdExitPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitPrint.Click
        gridLastPurDetails.Visible = False
        gridLastSaleDetails.Visible = False
        cmdExitPrint.Visible = False
        Me.CancelButton = cmdExit
        txtQty.Focus()
    End Sub

    ''' <summary>
    ''' Enter commits the line through cmdOk_Click; Up goes back to VAT.
    ''' </summary>
    Private Sub txtBatchToPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBatchToPrint.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOk_Click(Me, e)
        End If
        If e.KeyCode = Keys.Up Then
            cboVat.Focus()
        End If

    End Sub

    Private Sub cboGodown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGodown.GotFocus
        ' The list opens whenever godown gains focus, whichever chain brought it there.
        cboGodown.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter continues through CST, excise and surcharge and then commits. Left is cboVat's
    ''' backward chain with VAT tested first, again ending at quantity.
    ''' </summary>
    Private Sub cboGodown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGodown.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else : cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            If cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
            Else : txtQty.Focus()
            End If
        End If
    End Sub

    Private Sub txtDiscPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The exact text "0.00" skips the recalculation only while no discount amount is
            ' left. Texts like "0" or "0.0" still run the full pass and get reformatted.
            If txtDiscPercent.Text <> "0.00" Or Val(txtDiscAmount.Text) <> 0 Then
                If txtDiscPercent.Text <> "" Then
                    ' Amount is DiscOn times percent over 100, read with Val: DiscOn 2500 and
                    ' percent 4 give 100, later shown as "100.00" with the percent as "4.00".
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    ' The percent is read with Val as above, so a percent that is not a number is
                    ' formatted from its leading digits, matching the amount already written.
                    txtDiscPercent.Text = Format(Val(txtDiscPercent.Text), "0.00")
                    ' CDec parses back the number just written as text, so the amount is shown
                    ' with two decimals.
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    ' An empty percent sets both boxes to "0"; the recalculation below still runs.
                    txtDiscPercent.Text = "0" : txtDiscAmount.Text = "0"
                End If
                ' flagSubmit stays False while TaxCalculation, txtFormat, NumToWord and Submit run
                ' in that order, and it is set back to True only after the payable amount is
                ' formatted.
                flagSubmit = False
                TaxCalculation()
                txtFormat()
                NumToWord()
                Submit()
                ' The payable amount left by Submit is shown with two decimals, e.g. 2400 becomes
                ' "2400.00".
                txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")
                flagSubmit = True
            End If
        End If
    End Sub
End Class
