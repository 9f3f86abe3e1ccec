' Keyboard navigation for a sales entry form. Enter, Left and Up move focus along fixed chains of
' entry controls, and each chain picks the first control that is visible and whose SalesStop
' setting equals the string "True". When no control in a forward chain qualifies, cmdOk_Click
' commits the line instead. A batch grid shown over the item fields is read through GridClickBatch
' on click, on current-cell change or on entry, and closing it sets cmdExit back as the form's
' CancelButton. Selecting a source in cboDetailsFrom can reload the last invoice for that source,
' and focusing that combo first returns the form to browse mode through cmdOut_Click.
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Enter moves forward to the fields after VAT. Left walks back through the item line in
    ''' reverse order and always ends on txtQty, which is focused without a visibility or setting
    ''' check.
    ''' </summary>
    Private Sub cboVat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboVat.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Example: if cboGodown is hidden but txtCst is visible and SalesStopCST is "True",
            ' focus lands on txtCst. If none of the four qualify, the line is committed by passing
            ' the KeyEventArgs to cmdOk_Click as its EventArgs.
            If cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else : cmdOk_Click(Me, e)
            End If


        End If
        ' The backward chain visits txtC1 to txtC5 and the three step-discount boxes. The forward
        ' chains in this file do not visit them. All three step-discount boxes share the single
        ' SalesStopStepDisc setting.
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
            Else : txtQty.Focus()

            End If

        End If
    End Sub



    ''' <summary>
    ''' Puts the form into browse state: the add, modify and cancel buttons are hidden, navigation,
    ''' new, print, update and delete are enabled, and OK is disabled. cboDetailsFrom_GotFocus calls
    ''' it, so focusing that combo always leaves entry mode.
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

        ' Panel1 is set through these helpers with a read-only value of True and an enabled value
        ' of False. flagGridClick is then raised, and cboDetailsFrom_SelectedIndexChanged clears
        ' it again.
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)
        flagGridClick = True

    End Sub

    ''' <summary>
    ''' A click and a current-cell change both clear AcceptLastRate and then run GridClickBatch.
    ''' Moving through rows with the keyboard therefore takes each row just as a mouse click does.
    ''' </summary>
    Private Sub gridBatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Click
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    Private Sub gridBatch_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.CurrentCellChanged
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    ''' <summary>
    ''' Acts only when BatchMark is empty and FlagAutoBatch is False. Otherwise entering the grid
    ''' leaves it on screen for a manual pick.
    ''' </summary>
    Private Sub gridBatch_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Enter
        If BatchMark = "" Then
            If FlagAutoBatch = False Then
                ' The current row is taken before the grid is hidden, and focus then moves forward
                ' starting at MRP. This chain has no Else branch, so when no control qualifies, no
                ' Focus call is made.
                GridClickBatch()
                gridBatch.Visible = False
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
    ''' Reuses gridBatch_Click to take the current row, then closes the grid. It sends focus to
    ''' txtRate without checking SalesStopRate or visibility.
    ''' </summary>
    Private Sub cmdVisible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVisible.Click
        gridBatch_Click(Me, e)
        gridBatch.Visible = False
        cmdVisible.Visible = False
        ' After this, Esc maps back to cmdExit now that the grid is closed.
        Me.CancelButton = cmdExit
        txtRate.Focus()


    End Sub

    ''' <summary>
    ''' Enter closes the grid without calling GridClickBatch itself, so it keeps whatever row the
    ''' CurrentCellChanged handler last read. Focus goes to txtMrp regardless of SalesStopMRP.
    ''' </summary>
    Private Sub gridBatch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridBatch.KeyDown
        If e.KeyCode = Keys.Enter Then

            gridBatch.Visible = False
            cmdVisible.Visible = False
            Me.CancelButton = cmdExit
            txtMrp.Focus()
        End If

    End Sub

    Private Sub txtAddress1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress1.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboMode.Focus()
        End If
    End Sub

    Private Sub txtAddress1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.LostFocus
        ' Capitalises the first letter of each word when the box is left, so "main road" becomes
        ' "Main Road".
        txtAddress1.Text = StrConv(txtAddress1.Text, VbStrConv.ProperCase, 3)
    End Sub

    ''' <summary>
    ''' F11 on the add button prints first and then starts a new invoice through cmdNew_Click, in
    ''' that order.
    ''' </summary>
    Private Sub cmdAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        If e.KeyCode = Keys.F11 Then
            cmdPrint_Click(Me, e)
            cmdNew_Click(Me, e)
        End If
    End Sub



    ''' <summary>
    ''' Any exception from switching to browse mode or opening the list is shown in a message box
    ''' and not passed on.
    ''' </summary>
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        Try
            cmdOut_Click(Me, e)
            cboDetailsFrom.DroppedDown = True
        Catch ex As Exception : MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboDetailsFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDetailsFrom.KeyDown
        ' Enter hands focus to cmdNew, and F11 on that button brings focus back here.
        If e.KeyCode = Keys.Enter Then cmdNew.Focus()
    End Sub

    ''' <summary>
    ''' Does nothing unless DisplayLastEntry is "True". Otherwise it records the chosen source in
    ''' DetailsFromSales and moves to the last record before loading.
    ''' </summary>
    Private Sub cboDetailsFrom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.SelectedIndexChanged

        If DisplayLastEntry = "True" Then
            DetailsFromSales = cboDetailsFrom.Text
            MoveLast()
            fillgrid()
            ' The query reads txtInvNo.Text after MoveLast and fillgrid have run, so it uses
            ' whatever invoice number those calls leave in the box. Single quotes are doubled in
            ' both values, so "Shop's Counter" is sent as 'Shop''s Counter'.
            loadindividualSubmit("select * from tblSalesMaster3  where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'and InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            ' Clears the entry controls and resets the account, product and grid-click flags, then
            ' formats the text boxes and reloads print settings. This runs after the load.
            ClearControlsSave()
            FlagcomboAccount = False
            FlagcomboProduct = False
            flagGridClick = False
            txtFormat()
            LoadPrintingSetting()

        End If
    End Sub

    Private Sub txtTransport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransport.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' SalesStopA1 opens Panel1 before focusing txtA1, so txtA1 needs no visibility check
            ' here. Otherwise the forward chain starts at the item code and ends by committing
            ' through cmdOk_Click.
            If SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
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
            Else : cmdOk_Click(Me, e)
            End If
        End If


        ' Up closes Panel1 in every branch. It tries the salesman, then the mode, and falls back
        ' to cboAccountName with no checks.
        If e.KeyCode = Keys.Up Then
            If cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else : Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter closes Panel1 before choosing the next field. This chain checks txtDisc before txtCB,
    ''' while the txtTransport chain checks txtCB right after txtRate.
    ''' </summary>
    Private Sub txtLrDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrDate.KeyDown
        If e.KeyCode = Keys.Enter Then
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
            Else : cmdOk_Click(Me, e)
            End If
        End If
        ' Up goes back to txtPermitNo, and Enter there returns here, so the two boxes form a pair.
        If e.KeyCode = Keys.Up Then txtPermitNo.Focus()
    End Sub

    Private Sub txtPermitNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPermitNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes forward to txtLrDate, and Up goes back to txtLrNo.
            txtLrDate.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLrNo.Focus()

        End If
    End Sub

    Private Sub cmdNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdNew.KeyDown
        ' F11 here, on CmdPrint and on txtInvNo all jump to cboDetailsFrom, whose GotFocus handler
        ' switches the form to browse mode.
        If e.KeyCode = Keys.F11 Then cboDetailsFrom.Focus()
    End Sub

    Private Sub CmdPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmdPrint.KeyDown
        If e.KeyCode = Keys.F11 Then cboDetailsFrom.Focus()
    End Sub


    Private Sub txtInvNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvNo.GotFocus
        ' txtInvNo never keeps focus, because focus is passed straight on to cboDetailsFrom. The
        ' invoice number is therefore not typed into this box.
        cboDetailsFrom.Focus()
    End Sub

    Private Sub txtInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvNo.KeyDown
        If e.KeyCode = Keys.F11 Then cboDetailsFrom.Focus()
    End Sub

    ''' <summary>
    ''' Closes both last-detail grids and their button and sets Esc back to cmdExit. Focus then
    ''' returns to txtQty unconditionally.
    ''' </summary>
    Private Sub cmdExitPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitPrint.Click
        gridLastPurDetails.Visible = False
        gridLastSaleDetails.Visible = False
        cmdExitPrint.Visible = False
        Me.CancelButton = cmdExit
        txtQty.Focus()

    End Sub



    Private Sub txtBatchToPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBatchToPrint.KeyDown
        ' Enter commits the line directly, and Up returns to cboVat.
        If e.KeyCode = Keys.Enter Then cmdOk_Click(Me, e)
        If e.KeyCode = Keys.Up Then cboVat.Focus()
    End Sub

    Private Sub cboGodown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGodown.GotFocus
        ' Opens the list as soon as the combo gets focus, so arrow keys move through godowns at
        ' once.
        cboGodown.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter goes forward to CST, excise or surcharge, else commits. Left first tries cboVat, then
    ''' follows the same backward chain as cboVat_KeyDown, ending on txtQty.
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
            Else : txtQty.Focus()

            End If


        End If
    End Sub
End Class
