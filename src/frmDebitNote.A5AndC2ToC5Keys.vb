Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter leaves Panel1 and starts the item fields from the code field. Up walks back from A4 to
    ''' A1 and then through the invoice header fields.
    ''' </summary>
    Private Sub txtA5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA5.KeyDown
        ' This forward order puts Qty before Free, Disc and CB, then the bonus, step-discount and
        ' scheme fields, C1 to C5, batch, expiry, VAT, godown, CST, excise and surcharge. The Up
        ' chains of the C handlers below walk this order backwards from C1 down to Free, with no
        ' step for CB.
        If e.KeyCode = Keys.Enter Then

            ' Panel1 is hidden before the checks run. Control.Visible is false for any control
            ' whose container is hidden, so a field placed inside Panel1 would fail the tests
            ' below.
            Panel1.Visible = False
            ' A field is a stop only when it is visible and its setting string is exactly "True".
            ' Any other value, including an empty string, means skip. And evaluates both sides, so
            ' both are read each time.
            If txtCode.Visible = True And SalesStopCode = "True" Then
                ' The settings are read on every key press, so a value assigned to one of them
                ' while the form is open changes the very next walk.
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
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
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
                ' When every item field is skipped, Enter on A5 commits the item at once, with
                ' Panel1 already hidden and the KeyEventArgs handed on as EventArgs.
                cmdOk_Click(Me, e)
            End If

        ElseIf e.KeyCode = Keys.Up Then
            ' Panel1 is shown before Focus because Focus has no effect on a control that is not
            ' visible. The A fields are tried from A4 down to A1.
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
                ' Once the A fields are passed, every branch hides Panel1 before leaving for the
                ' header, and account name is taken without any test.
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
    ''' Runs the form's Load handler again directly, so whatever Load initialises is set up again.
    ''' The click's EventArgs is passed on as Load's.
    ''' </summary>
    Private Sub PicRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRefresh.Click
        ' The sender passed to the Load handler is the form itself, not the picture box.
        FrmDebitNote_Load(Me, e)
    End Sub

    ''' <summary>
    ''' Enter moves forward through C3 to C5, then the batch, expiry, VAT, godown, CST, excise and
    ''' surcharge fields, and accepts the item when none remains. Up walks back through C1, the
    ''' scheme and step discounts, bonus, discount and free fields.
    ''' </summary>
    Private Sub txtC2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC2.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' The forward chain ends in cmdOk_Click, so Enter on the last stop field commits the
            ' item.
            If txtC3.Visible = True And SalesStopC3 = "True" Then
                ' For example, with C3 hidden, C4 visible but its setting "False", and C5 visible
                ' with "True", Enter on C2 lands on C5.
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
                ' VAT and godown are tried before the tax fields, so in every forward chain in
                ' this file those two choices come before CST, excise and surcharge.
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
            ' Up tries C1 first and then steps back one field at a time. For example, with C1's
            ' setting "False" and the scheme discount visible and "True", Up on C2 lands on the
            ' scheme discount.
            If cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                ' Going backwards, the step discounts run Disc3, Disc2, Disc1, and then Bonus2
                ' comes before Bonus1, the reverse of txtA5's forward order.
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
                ' Qty is the floor of the backward walk. It takes focus even if it is hidden or
                ' not marked as a stop.
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same chains as txtC2, shifted one step: Enter starts from C4 and Up starts from C2.
    ''' </summary>
    Private Sub txtC3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC3.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Enter on C3 behaves like C2's Enter with C3 itself dropped from the front. For
            ' example, with C4 and C5 hidden and batch 1 visible and "True", Enter on C3 lands on
            ' batch 1.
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
                ' If nothing from C4 to surcharge is a visible stop, Enter on C3 commits the item.
                cmdOk_Click(Me, e)
            End If

        ElseIf e.KeyCode = Keys.Up Then

            ' Up from C3 tries C2 first; if C2 and C1 are both skipped, the walk continues into
            ' the discount fields exactly as it does from C2.
            If txtC2.Visible = True And SalesStopC2 = "True" Then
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
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same chains again: Enter starts at C5 and Up starts at C3.
    ''' </summary>
    Private Sub txtC4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC4.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Enter on C4 has only C5 ahead among the C fields before the batch fields.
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

            ' Up from C4 tries C3, then C2, then C1 before the discount fields.
            If txtC3.Visible = True And SalesStopC3 = "True" Then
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
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the last C field, so Enter goes straight to the batch fields. Up starts at C4.
    ''' </summary>
    Private Sub txtC5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC5.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' With the batch, expiry, VAT, godown, CST, excise and surcharge fields all skipped,
            ' Enter on C5 commits the item straight away.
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
                cmdOk_Click(Me, e)
            End If

        ElseIf e.KeyCode = Keys.Up Then

            ' Up from C5 has the longest backward walk, passing C4, C3, C2 and C1 before reaching
            ' the discount, bonus and free fields.
            If txtC4.Visible = True And SalesStopC4 = "True" Then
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
            Else
                txtQty.Focus()
            End If
        End If
    End Sub


End Class
