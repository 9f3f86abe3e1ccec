Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Enter looks for the next field after VAT that is both visible and marked as a stop by its
    ''' ModFunction setting. It tries godown, CST, excise and surcharge in that order, and commits
    ''' the item through cmdOk_Click when none qualifies. Left walks the item fields backwards
    ''' instead: expiry, the batch fields, C5 to C1, the discounts, the bonus fields and the free
    ''' field, with txtQty as the fallback.
    ''' </summary>
    Private Sub cboVat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboVat.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboGodown.Visible = True And ModFunction.SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' With no later stop field, Enter on VAT accepts the item at once, and the
                ' KeyEventArgs is handed on as cmdOk_Click's EventArgs.
                cmdOk_Click(Me, e)
            End If
        End If

        If e.KeyCode = Keys.Left Then
            If dtpEXP.Visible = True And ModFunction.SalesStopExpiry = "True" Then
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
                ' txtQty ends the walk and takes focus without any visibility or setting test, so
                ' every Left press ends in a Focus call.
                txtQty.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Puts the form back into browse mode. The add, modify and cancel buttons are hidden; new,
    ''' print, update, delete and the four navigation buttons are enabled; OK is disabled; and
    ''' ReadOnlyPanel1 and EnabledTruePanel1 are called with True and False. It also runs whenever
    ''' cboDetailsFrom gets focus, so any path that focuses that combo resets the buttons this way.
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
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)
        ' flagGridClick is left True here, and cboDetailsFrom_SelectedIndexChanged sets it back to
        ' False after loading a record.
        flagGridClick = True
    End Sub
    ''' <summary>
    ''' AcceptLastRate is cleared before every GridClickBatch call that comes from a click or a cell
    ''' change, so both paths reach it with the same flag value. gridBatch_Enter calls
    ''' GridClickBatch without touching the flag.
    ''' </summary>
    Private Sub gridBatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Click
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    ''' <summary>
    ''' CurrentCellChanged also fires when the current cell is moved with the arrow keys, so
    ''' stepping through rows runs GridClickBatch once for each row reached, not only for mouse
    ''' clicks.
    ''' </summary>
    Private Sub gridBatch_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.CurrentCellChanged
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    ''' <summary>
    ''' Entry is handled only when BatchMark is empty and FlagAutoBatch is False; otherwise the grid
    ''' stays as it is. The current row is taken through GridClickBatch first, and only after that
    ''' is the grid hidden and focus sent on.
    ''' </summary>
    Private Sub gridBatch_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Enter
        If BatchMark = "" Then
            If FlagAutoBatch = False Then
                GridClickBatch()
                gridBatch.Visible = False
                ' The forward search starts at MRP and runs through to surcharge. It has no Else,
                ' so when no field is a visible stop no Focus call is made. Unlike the Left chains
                ' of cboVat and cboGodown, it never visits the C1 to C5 or step-discount fields.
                If txtMrp.Visible = True And ModFunction.SalesStopMRP = "True" Then
                    txtMrp.Focus()
                ElseIf txtRate.Visible = True And ModFunction.SalesStopRate = "True" Then
                    txtRate.Focus()
                ElseIf txtCB.Visible = True And ModFunction.SalesStopCB = "True" Then
                    txtCB.Focus()
                ElseIf txtQty.Visible = True And ModFunction.SalesStopQty = "True" Then
                    txtQty.Focus()
                ElseIf txtFree.Visible = True And ModFunction.SalesStopFree = "True" Then
                    txtFree.Focus()
                ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                    txtBonus2.Focus()
                ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                    txtSchemeDisc.Focus()
                ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                    txtDisc.Focus()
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
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Takes the current row as a click would, through gridBatch_Click and so with AcceptLastRate
    ''' cleared. It then hides the grid and this button and hands Escape back to cmdExit before
    ''' moving to the rate field.
    ''' </summary>
    Private Sub cmdVisible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVisible.Click
        gridBatch_Click(Me, e)
        gridBatch.Visible = False
        cmdVisible.Visible = False
        Me.CancelButton = cmdExit
        txtRate.Focus()
    End Sub
    ''' <summary>
    ''' Enter closes the grid without calling GridClickBatch itself; the row used is the one
    ''' CurrentCellChanged already took as the selection moved. Focus goes to MRP here, whereas
    ''' cmdVisible_Click goes to the rate field.
    ''' </summary>
    Private Sub gridBatch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridBatch.KeyDown

        If e.KeyCode = Keys.Enter Then
            gridBatch.Visible = False
            cmdVisible.Visible = False
            Me.CancelButton = cmdExit
            txtMrp.Focus()
        End If
    End Sub
    Private Sub txtAddress1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress1.KeyDown

        If e.KeyCode = Keys.Enter Then
            cboMode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' ProperCase capitalises the first letter of each word and lower-cases the rest, so "MAIN
    ''' ROAD" becomes "Main Road" once the field loses focus.
    ''' </summary>
    Private Sub txtAddress1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.LostFocus
        txtAddress1.Text = StrConv(txtAddress1.Text, VbStrConv.ProperCase, 3)
    End Sub
    Private Sub cmdAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        ' F11 on the add button prints through cmdPrint_Click. On cmdNew, CmdPrint and txtInvNo
        ' the same key moves to cboDetailsFrom instead.
        If e.KeyCode = Keys.F11 Then
            cmdPrint_Click(Me, e)
        ElseIf e.KeyCode = Keys.F11 Then

            cboDetailsFrom.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Focusing the combo resets the buttons through cmdOut_Click and then opens its list. Any
    ''' exception from either step is shown in a message box and goes no further.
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
        If e.KeyCode = Keys.Enter Then
            cmdNew.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Choosing a source stores its text in DetailsFromSales, moves to the last record, refills the
    ''' grid, and loads that record's credit note master row before clearing the entry controls. The
    ''' combo and grid flags are reset afterwards, and the printing settings are reloaded last.
    ''' </summary>
    Private Sub cboDetailsFrom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.SelectedIndexChanged
        DetailsFromSales = cboDetailsFrom.Text
        MoveLast()
        fillgrid()
        ' The query reads txtInvNo.Text only after MoveLast and fillgrid have run, so it uses
        ' whatever number those calls leave in the box.
        loadindividualSubmit("select * from tblCreditNoteMaster  where InvNo = '" & txtInvNo.Text & "'  ")
        ClearControlsSave()
        FlagcomboAccount = False
        FlagcomboProduct = False
        flagGridClick = False

        txtFormat()
        ModFunction.LoadPrintingSetting()
    End Sub
    Private Sub txtTransport_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransport.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Only the A1 setting is tested here, not txtA1.Visible, and Panel1 is shown before
            ' the Focus call. When A1 is not a stop, the search runs from the code field through
            ' to surcharge and commits the item if nothing qualifies.
            If ModFunction.SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtCode.Visible = True And ModFunction.SalesStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboProductName.Visible = True And ModFunction.SalesStopProductName = "True" Then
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
            ElseIf txtBonus1.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And ModFunction.SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtSchemeDisc.Visible = True And ModFunction.SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc.Visible = True And ModFunction.SalesStopDisc = "True" Then
                txtDisc.Focus()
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
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up returns to the header, trying sales man and then mode, with account name as the
        ' untested fallback. Every branch hides Panel1 first.
        If e.KeyCode = Keys.Up Then
            If cboSalesMan.Visible = True And ModFunction.SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And ModFunction.SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Enter goes straight to the product name without consulting any stop setting, and Up goes
    ''' back to the cases field.
    ''' </summary>
    Private Sub txtLrDate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtCases.Focus()
        End If
    End Sub
    Private Sub frmCreditNote_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

    End Sub
    Private Sub txtPermitNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPermitNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLrNo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' F11 on New leads to cboDetailsFrom, whose GotFocus handler resets the buttons and drops its
    ''' list down.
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
    ''' <summary>
    ''' Focus that arrives here is passed straight on to cboDetailsFrom, so the invoice-number box
    ''' does not keep focus when it is tabbed or clicked into.
    ''' </summary>
    Private Sub txtInvNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvNo.GotFocus
        cboDetailsFrom.Focus()
    End Sub
    Private Sub txtInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvNo.KeyDown
        If e.KeyCode = Keys.F11 Then

            cboDetailsFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes the last-purchase and last-sale grids together, hides this button, gives Escape back
    ''' to cmdExit and returns to the quantity field.
    ''' </summary>
    Private Sub cmdExitPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitPrint.Click
        gridLastPurDetails.Visible = False
        gridLastSaleDetails.Visible = False
        cmdExitPrint.Visible = False
        Me.CancelButton = cmdExit
        txtQty.Focus()

    End Sub
    ''' <summary>
    ''' Enter commits the item directly, and Up returns to cboVat without testing its visibility or
    ''' setting.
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
        cboGodown.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter continues through CST, excise and surcharge before committing, like cboVat's chain one
    ''' step further on. Left starts at VAT and then follows the same backward walk as cboVat,
    ''' ending at txtQty.
    ''' </summary>
    Private Sub cboGodown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGodown.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCst.Visible = True And ModFunction.SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And ModFunction.SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And ModFunction.SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)

            End If
        End If
        If e.KeyCode = Keys.Left Then

            If cboVat.Visible = True And ModFunction.SalesStopVAT = "True" Then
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
    ''' Enter recalculates the discount amount as DiscOn times the percent over 100, then reruns
    ''' tax, formatting, the amount in words and Submit. For example, DiscOn 2500 and a percent of 4
    ''' give 2500 * 4 / 100 = 100, shown as "100.00", with the percent shown as "4.00".
    ''' </summary>
    Private Sub txtDiscPercent_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The percent is compared as text, so only the exact string "0.00" together with a
            ' zero amount skips the work; "0" or "0.0" still recalculates. With "0.00" and an
            ' amount of 150 the block runs, and the amount is recomputed from the zero percent to
            ' "0.00".
            If txtDiscPercent.Text <> "0.00" Or Val(txtDiscAmount.Text) <> 0 Then
                If txtDiscPercent.Text <> "" Then
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    txtDiscPercent.Text = Format(Val(txtDiscPercent.Text), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    ' An empty percent sets both boxes to "0" rather than "0.00".
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                ' flagSubmit is False while the tax and Submit calls run and is set back to True
                ' only after the payable amount is formatted. There is no Try, so an exception
                ' along the way leaves it False.
                flagSubmit = False
                TaxCalculation()
                txtFormat()
                ModFunction.NumToWord()
                Submit()
                txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")
                flagSubmit = True
            End If
        End If
    End Sub
End Class
