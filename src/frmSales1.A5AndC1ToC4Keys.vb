' Keyboard navigation for the sales entry form, covering the A5 field and the C1 to C4 fields.
' Enter moves focus forward and Up moves it backward. Each handler walks a fixed If/ElseIf chain
' and focuses the first control that is visible and whose SalesStop setting equals the string
' "True", so the order of the chain decides where focus lands. When nothing qualifies going
' forward, cmdOk_Click runs, so Enter on the last enabled field acts like the OK button. The
' handlers share the SalesStop strings and the controls' Visible state; txtA5 also toggles Panel1
' depending on which group of fields it sends focus to.
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Enter first offers txtLrNo, then the item-line fields in form order. Up goes back through A4
    ''' to A1, then the header fields. Keys other than Enter and Up are ignored.
    ''' </summary>
    Private Sub txtA5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA5.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' txtLrNo is checked for visibility only, with no SalesStop setting, so whenever it is
            ' shown it always comes next after A5.
            If txtLrNo.Visible = True Then
                txtLrNo.Focus()
            Else
                ' Panel1 is hidden before any item-line field or the OK fallback is reached, so it
                ' stays hidden even when cmdOk_Click ends up running.
                Panel1.Visible = False
                ' Each test uses And, which evaluates both sides, and requires both conditions. A
                ' field that is hidden, or whose setting is anything other than exactly "True", is
                ' skipped and the next ElseIf is tried.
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
                    ' txtBonus1 and txtBonus2 both read SalesStopBonus, so that one setting turns
                    ' both stops on or off together. When both are visible, Enter reaches
                    ' txtBonus1 here and never txtBonus2 directly.
                    txtBonus1.Focus()
                ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    txtBonus2.Focus()
                ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                    ' txtDisc1, txtDisc2 and txtDisc3 share SalesStopStepDisc in the same way. The
                    ' first visible one wins, so with all three shown Enter lands on txtDisc1.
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
                    ' No later field qualified, so the OK handler is called directly. The
                    ' KeyEventArgs is passed as its EventArgs, which is valid because KeyEventArgs
                    ' derives from EventArgs.
                    cmdOk_Click(Me, e)
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Moving back into A4 to A1 turns Panel1 on. The header branches below turn it off
            ' instead, so Panel1's visibility follows whichever group receives focus.
            If txtA4.Visible = True And SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA3.Visible = True And SalesStopA3 = "True" Then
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

    ''' <summary>
    ''' Clicking the refresh picture reruns the form's Load handler with the click's EventArgs,
    ''' repeating whatever setup that handler performs.
    ''' </summary>
    Private Sub PicRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRefresh.Click
        FrmSales1_Load(Me, e)
    End Sub

    ''' <summary>
    ''' The forward chain here is the tail of txtA5's chain after txtC1, so Enter leads to the same
    ''' next field from either place. The backward chain walks the discount and bonus fields in
    ''' reverse.
    ''' </summary>
    Private Sub txtC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC1.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Worked case: if txtC2 is visible but SalesStopC2 is "False", and txtC3 is visible
            ' with SalesStopC3 "True", Enter from C1 goes to txtC3.
            If txtC2.Visible = True And SalesStopC2 = "True" Then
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
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up checks the step-discount fields in reverse order (Disc3, Disc2, Disc1) and the
            ' bonus fields as Bonus2 then Bonus1. Each pair still shares its one setting, so the
            ' highest-numbered visible field is chosen.
            If txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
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
                ' txtQty is the fixed fallback, with no visibility or setting check. Up never
                ' reaches txtRate, txtMrp, cboProductName or txtCode from here.
                txtQty.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' This matches the txtC1 handler with the start shifted by one field. Enter begins at txtC3,
    ''' and Up tries txtC1 before the discount chain.
    ''' </summary>
    Private Sub txtC2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC2.KeyDown

        If e.KeyCode = Keys.Enter Then
            If txtC3.Visible = True And SalesStopC3 = "True" Then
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
                ' As in the other handlers, the OK handler runs when every field from C3 onward is
                ' hidden or switched off.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Worked case: if txtC1 is hidden and txtSchemeDisc is visible with
            ' SalesStopSchemeDisc "True", Up from C2 skips C1 and goes to txtSchemeDisc.
            If txtC1.Visible = True And SalesStopC1 = "True" Then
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
    ''' Enter begins at txtC4. Up tries C2 and then C1, nearest first, before falling back into the
    ''' discount chain.
    ''' </summary>
    Private Sub txtC3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC3.KeyDown

        If e.KeyCode = Keys.Enter Then
            If txtC4.Visible = True And SalesStopC4 = "True" Then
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
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Checking C2 before C1 keeps backward movement to the nearest enabled C field.
            ' Reversing the two would make Up skip over C2.
            If txtC2.Visible = True And SalesStopC2 = "True" Then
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
    ''' Enter has only txtC5 among the C fields ahead of it, then continues with batch, expiry, tax,
    ''' godown and surcharge fields. Up walks C3, C2 and C1 in reverse.
    ''' </summary>
    Private Sub txtC4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC4.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Worked case: if txtC5 and every later field are hidden or set to anything but
            ' "True", Enter from C4 calls cmdOk_Click.
            If txtC5.Visible = True And SalesStopC5 = "True" Then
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
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward order must stay the exact reverse of the forward order used elsewhere.
            ' Otherwise Enter followed by Up would not return focus to the field it started from.
            If txtC3.Visible = True And SalesStopC3 = "True" Then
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
                ' As in the other C handlers, Up with no earlier enabled field falls back to
                ' txtQty without checking whether it is visible.
                txtQty.Focus()
            End If
        End If

    End Sub

End Class
