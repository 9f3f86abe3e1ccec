' Enter and Up key handling for a sales entry form, moving focus through header, A-series and item
' fields in a fixed order. Each handler walks an If/ElseIf chain and focuses the first control
' that is both visible and has its SalesStop setting equal to the exact string "True"; any other
' value, including "true" or empty, skips that stop. Enter moves forward, and when no forward stop
' remains, the line is committed through cmdOk_Click. Up moves backward and falls back to a
' control focused without any check. Panel1 is set visible whenever focus lands on an A field and
' hidden whenever focus leaves the A fields for item or header controls.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO.Ports

Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' txtSurcharge is the last forward stop of the item chains, so Enter here always commits the
    ''' line, while Up walks the forward chain of txtCode_KeyDown in reverse, from txtExice back to
    ''' txtFree.
    ''' </summary>
    Private Sub txtSurcharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSurcharge.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Empty text is left as is and the line is still committed. Non-empty text must
            ' convert with CDec: for example "12.5" becomes "12.50", while text such as "abc"
            ' raises an exception before cmdOk_Click is reached.
            If txtSurcharge.Text <> "" Then
                txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
            End If
            ' The KeyEventArgs is passed as the click handler's EventArgs, so the commit runs
            ' exactly as a button press would.
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' The conditions use And, not AndAlso, so both the Visible read and the string
            ' comparison are evaluated. Both are plain reads, so the result is the same either
            ' way.
            If txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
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
            Else
                ' The fallback focuses txtQty without checking its visibility or SalesStopQty. The
                ' backward chain never reaches txtCB, txtRate, txtMrp, cboProductName or txtCode.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter from the code field visits item fields in order: name, MRP, rate, CB, quantity, free,
    ''' discounts, bonuses, step and scheme discounts, C1 to C5, batches, expiry, VAT, godown, CST,
    ''' excise and surcharge. If none is enabled, the line is committed at once.
    ''' </summary>
    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboProductName.Visible = True And SalesStopProductName = "True" Then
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
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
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
                ' Reached only when every listed control is hidden or switched off, so a setup
                ' with only the code field enabled commits each line on a single Enter.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            cmdPrint_Click(Me, e)
            cmdNew_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' txtA1 is the first of the A fields. Enter steps to the next enabled A field, or, past the
    ''' last one, hides Panel1 and enters the item chain. Up always leaves the A fields for the
    ''' header controls.
    ''' </summary>
    Private Sub txtA1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' StrConv with ProperCase capitalises the first letter of each word and lowercases the
            ' rest, for example "GOLD ring" becomes "Gold Ring". Only txtA1 gets this conversion.
            ' txtA2 and txtA3 keep their text as typed.
            txtA1.Text = StrConv(txtA1.Text, VbStrConv.ProperCase, 3)
            ' txtA4 and txtA5 are only focused here, so their own key handling decides where focus
            ' goes next.
            If txtA2.Visible = True And SalesStopA2 = "True" Then
                txtA2.Focus()
            ElseIf txtA3.Visible = True And SalesStopA3 = "True" Then
                txtA3.Focus()
            ElseIf txtA4.Visible = True And SalesStopA4 = "True" Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = "True" Then
                txtA5.Focus()
            Else
                ' Panel1 is hidden before focus moves on, so the A fields are closed once the user
                ' is past the last enabled A stop.
                Panel1.Visible = False
                ' This item chain starts at txtCode, unlike the chain in txtCode_KeyDown, and
                ' checks txtCB after txtDisc. It skips txtDisc1 to txtDisc3 and txtC1 to txtC5, so
                ' those are never reached by Enter from an A field.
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
                    ' No item stop is enabled, so the line is committed directly from the A field.
                    cmdOk_Click(Me, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up leaves the A fields, so every branch hides Panel1 before focusing a header
            ' control. Transport is tried first, then salesman, then mode.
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
                ' cboAccountName is the unconditional fallback and is focused even if hidden or
                ' switched off.
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same forward logic as txtA1_KeyDown, starting one step later at txtA3. Up can return to
    ''' txtA1 before falling back to the header controls.
    ''' </summary>
    Private Sub txtA2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA3.Visible = True And SalesStopA3 = "True" Then
                txtA3.Focus()
            ElseIf txtA4.Visible = True And SalesStopA4 = "True" Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = "True" Then
                txtA5.Focus()
            Else
                ' Reached when txtA3 to txtA5 are all hidden or switched off, so Enter from txtA2
                ' goes straight to the item fields.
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
        ElseIf e.KeyCode = Keys.Up Then
            ' Moving back to txtA1 keeps focus inside the A fields, so Panel1 is set visible
            ' rather than hidden. For example, with SalesStopA1 "True", Up from txtA2 shows Panel1
            ' and focuses txtA1.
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
    ''' Forward from txtA3 only txtA4 and txtA5 remain among the A fields. Up checks txtA2 before
    ''' txtA1, so a switched-off txtA2 is skipped on the way back.
    ''' </summary>
    Private Sub txtA3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA4.Visible = True And SalesStopA4 = "True" Then
                txtA4.Focus()
            ElseIf txtA5.Visible = True And SalesStopA5 = "True" Then
                txtA5.Focus()
            Else
                ' As in the other A handlers, Panel1 is hidden before focus moves into the item
                ' fields.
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
        ElseIf e.KeyCode = Keys.Up Then
            ' Both A-field branches set Panel1 visible and the header branches hide it, so Panel1
            ' is shown exactly when focus stays among the A fields.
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
                ' With no header stop enabled, focus ends on cboAccountName and Panel1 stays
                ' hidden.
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub
End Class
