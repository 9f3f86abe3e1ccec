' Keyboard navigation for the tax and transport fields of the purchase form. Each KeyDown handler
' moves focus forward on Enter, or backward on Left (combo boxes) or Up (text boxes). It walks a
' fixed order of controls and picks the first one that is visible and whose PurchaseStop flag
' holds the text "True"; the final Else is the fallback when nothing qualifies. Forward moves from
' the tax fields end by showing GroupSale and focusing txtSRateA, and backward moves end at
' txtQty. The transport handlers also show or hide Panel1 as focus moves, and can open
' frmStoneChips.
Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On Enter the order is cboGodown, txtCst, txtExice, txtSurcharge, then the sale group. For
    ''' example, if cboGodown is hidden and txtCst is visible with PurchaseStopCST = "True", focus
    ''' lands on txtCst. Visible also reads False when a parent container is hidden, so a field in a
    ''' hidden panel is skipped.
    ''' </summary>
    Private Sub cboVat_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboVat.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboGodown.Visible = True And PurchaseStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And PurchaseStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And PurchaseStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' GroupSale is shown before focusing txtSRateA. If txtSRateA sits inside the
                ' group, Focus would have no effect while the group is hidden.
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        End If
        ' Left walks back through the item line in reverse entry order: C5 to C1, scheme discount,
        ' step discounts 3 to 1, bonus 2 and 1, discount, free, then txtQty. Some controls share a
        ' flag. txtSchemeDisc and txtDisc both use PurchaseStopDisc, the three step discounts use
        ' PurchaseStopStepDisc, and both bonus boxes use PurchaseStopBonus, so one setting enables
        ' or skips them together.
        If e.KeyCode = Keys.Left Then
            If txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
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
    ''' Opens the drop-down list every time the combo gains focus, whether it was reached forward
    ''' from cboVat or backward from a later field. The list is ready for keyboard choice without
    ''' another key press.
    ''' </summary>
    Private Sub cboGodown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGodown.GotFocus
        cboGodown.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter continues from the godown to CST, excise, surcharge or the sale group, skipping
    ''' cboGodown itself. Left first tries cboVat, then follows the same backward chain as cboVat's
    ''' own Left handler.
    ''' </summary>
    Private Sub cboGodown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGodown.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCst.Visible = True And PurchaseStopCST = "True" Then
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
        If e.KeyCode = Keys.Left Then
            If cboVat.Visible = True And PurchaseStopVAT = "True" Then
                cboVat.Focus()
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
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
    ''' Enter formats the rate, then moves on to excise, surcharge or the sale group. Up walks back
    ''' through every earlier field, starting with cboGodown and cboVat.
    ''' </summary>
    Private Sub txtCst_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCst.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCst.Text <> "" Then
                ' Empty text is left empty instead of becoming 0.00. Anything else goes through
                ' CDec, which parses with the current culture; text it cannot read stays as typed.
                ' For example, "7" becomes "7.00" and "3.456" becomes "3.46".
                Try
                    txtCst.Text = Format(CDec(txtCst.Text), "0.00")
                Catch ex As InvalidCastException
                Catch ex As OverflowException
                End Try
            End If
            ' Focus moves on whether or not the text could be read as a number. A value that fails
            ' to parse is left in the box unchanged and is not flagged here.
            If txtExice.Visible = True And PurchaseStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        End If
        ' Text boxes step back on Up rather than Left. Left in a text box stays free for moving
        ' the caret within the typed value.
        If e.KeyCode = Keys.Up Then
            If cboGodown.Visible = True And PurchaseStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And PurchaseStopVAT = "True" Then
                cboVat.Focus()
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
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
    ''' Excise follows CST. Enter formats the value and goes to surcharge or the sale group; Up goes
    ''' back to CST first, then the godown, VAT and item fields.
    ''' </summary>
    Private Sub txtExice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExice.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Same formatting rule as CST. An empty box stays empty, readable text is rounded to
            ' two places (for example "12" becomes "12.00"), and unreadable text is kept as typed.
            If txtExice.Text <> "" Then
                Try
                    txtExice.Text = Format(CDec(txtExice.Text), "0.00")
                Catch ex As InvalidCastException
                Catch ex As OverflowException
                End Try
            End If
            ' Only surcharge can follow excise. If it is hidden or its flag is not "True", the
            ' sale group opens directly.
            If txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        End If
        If e.KeyCode = Keys.Up Then
            If txtCst.Visible = True And PurchaseStopCST = "True" Then
                txtCst.Focus()
            ElseIf cboGodown.Visible = True And PurchaseStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And PurchaseStopVAT = "True" Then
                cboVat.Focus()
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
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
    ''' Surcharge is the last tax field, so Enter always goes to the sale group after formatting,
    ''' with no visibility or flag checks.
    ''' </summary>
    Private Sub txtSurcharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSurcharge.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSurcharge.Text <> "" Then
                Try
                    txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
                Catch ex As InvalidCastException
                Catch ex As OverflowException
                End Try
            End If
            GroupSale.Visible = True
            txtSRateA.Focus()
        End If
        ' Up tries excise first, then CST, godown and VAT, then the same item-line chain as the
        ' other handlers, ending at txtQty.
        If e.KeyCode = Keys.Up Then
            If txtExice.Visible = True And PurchaseStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtCst.Visible = True And PurchaseStopCST = "True" Then
                txtCst.Focus()
            ElseIf cboGodown.Visible = True And PurchaseStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf cboVat.Visible = True And PurchaseStopVAT = "True" Then
                cboVat.Focus()
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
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
    ''' Enter moves into the transport detail fields or on to the product; Up returns to the bill
    ''' header fields. Panel1 is shown while focus is among the detail fields and hidden whenever
    ''' focus leaves for cboProductName or the header.
    ''' </summary>
    Private Sub txtTransport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransport.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' TextLength is an Integer compared with the string "4", which Visual Basic converts
            ' to a number. Only exactly four characters match. For example, "AB12" opens the
            ' dialog, while "AB1" or "AB123" take the normal path below.
            If CompanyNature = "Stone Chips" And txtTransport.TextLength = "4" Then
                ' Var1 and Var2 are set before the dialog opens, so it can read which form called
                ' it and the transport text entered.
                Var1 = "Purchase"
                Var2 = txtTransport.Text
                ' ShowDialog blocks until frmStoneChips closes. Exit Sub then skips all
                ' navigation, so this handler does not move focus afterwards.
                frmStoneChips.ShowDialog()
                Exit Sub
            End If
            ' Forward order is LR number, LR date, cases, then A1 to A5. Each candidate needs its
            ' own PurchaseStop flag set to "True". Panel1 is made visible before each Focus call,
            ' matching every other forward step into these fields.
            If txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf txtA1.Visible = True And PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtA2.Visible = True And PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA3.Visible = True And PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA4.Visible = True And PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA5.Visible = True And PurchaseStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            Else
                ' With no detail field available, Panel1 is hidden and entry jumps to the product
                ' line.
                Panel1.Visible = False
                cboProductName.Focus()
            End If
        End If
        ' Going back, the two date pickers and the invoice number are chosen on visibility alone,
        ' with no PurchaseStop flag. cboMode needs its flag, and cboAccountName is the fallback.
        ' Panel1 is hidden on every branch because all these targets are header fields.
        If e.KeyCode = Keys.Up Then
            If dtpRDate.Visible = True Then
                Panel1.Visible = False
                dtpRDate.Focus()
            ElseIf dtpBDate.Visible = True Then
                Panel1.Visible = False
                dtpBDate.Focus()
            ElseIf txtInvNo.Visible = True Then
                Panel1.Visible = False
                txtInvNo.Focus()
            ElseIf cboMode.Visible = True And PurchaseStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter continues through the detail fields after the LR number in the same order as
    ''' txtTransport's Enter branch. Up returns to txtTransport or to the header fields.
    ''' </summary>
    Private Sub txtLRNo_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLRNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The LR number is upper-cased only for a Stone Chips company, and only when Enter is
            ' pressed. Leaving by Up or by mouse keeps the text as typed.
            If CompanyNature = "Stone Chips" Then
                txtLRNo.Text = UCase(txtLRNo.Text)
            End If
            If txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf txtA1.Visible = True And PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtA2.Visible = True And PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA3.Visible = True And PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA4.Visible = True And PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA5.Visible = True And PurchaseStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            Else
                Panel1.Visible = False
                cboProductName.Focus()
            End If
        End If
        If e.KeyCode = Keys.Up Then
            ' Returning to txtTransport keeps Panel1 visible because the transport field stays in
            ' the detail group. Every other branch goes to a header field and hides the panel.
            ' txtTransport is checked against PurchaseStopTransport here, but the header fields
            ' below follow the same rules as txtTransport's Up branch.
            If txtTransport.Visible = True And PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            ElseIf dtpRDate.Visible = True Then
                Panel1.Visible = False
                dtpRDate.Focus()
            ElseIf dtpBDate.Visible = True Then
                Panel1.Visible = False
                dtpBDate.Focus()
            ElseIf txtInvNo.Visible = True Then
                Panel1.Visible = False
                txtInvNo.Focus()
            ElseIf cboMode.Visible = True And PurchaseStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

End Class
