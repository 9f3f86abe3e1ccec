' Moves keyboard focus through the batch, expiry, tax and code fields of a sales entry line. In
' each KeyDown handler, Enter jumps to the next field in a fixed order that is visible and whose
' SalesStop setting is the string "True", and commits the line through cmdOk_Click when no later
' field qualifies. Up (Left on the batch combos) walks the same order backwards and falls back to
' txtQty. The CST, excise and surcharge boxes rewrite their text to two decimals before moving on
' and keep focus on non-numeric input. cboBatchNo2 reloads its list from tblStockMaster for the
' shared ProductId on every focus, and txtCode looks a product up by code and opens gridBatch.
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter runs the forward chain from the first batch field: second batch, expiry, VAT, godown,
    ''' CST, excise, surcharge, then commit. Left goes straight back to the product name, with no
    ''' stop settings checked.
    ''' </summary>
    Private Sub cboBatchNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' CompanyNature must equal this text exactly, including case and spacing. On a match,
            ' every later stop is skipped and the rate box is next; any other value falls through
            ' to the normal chain.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                txtRate.Focus()
                Exit Sub
            End If
            ' A field is taken only when it is visible and its setting string is exactly "True",
            ' so a visible field whose setting is "False" or empty is passed over. For example,
            ' with cboBatchNo2 hidden and dtpEXP visible with SalesStopExpiry "True", Enter lands
            ' on dtpEXP.
            If cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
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
                ' Reached when no later field qualifies, so Enter on this field commits the line.
                ' The KeyEventArgs is passed on as the click's EventArgs.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' Left always returns to the product name, unlike cboBatchNo2, whose Left walks back
            ' through every active stop.
            cboProductName.Focus()
        Else

        End If

    End Sub

    Private Sub cboBatchNo2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo2.GotFocus
        ' The list is rebuilt each time focus arrives, so it follows the current ProductId. Only
        ' rows whose FullSale2 is 'N' are listed, ordered by BatchId. Doubling single quotes keeps
        ' an apostrophe in the id inside the SQL string literal.
        FillCombo(cboBatchNo2, conSoft, "Select BatchNo2 from tblStockMaster where FullSale2='N' and ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo2", "")
        ' The list opens by itself only when this setting is exactly "True". Otherwise the user
        ' opens it.
        If BatchNoDropDown = "True" Then
            cboBatchNo2.DroppedDown = True
        End If
    End Sub


    ''' <summary>
    ''' Enter continues the forward chain after the second batch field. Left walks backwards through
    ''' the entry fields and stops at the first active one.
    ''' </summary>
    Private Sub cboBatchNo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' When fast-track is checked on MDIForm2, Enter commits at once, skipping expiry, VAT,
            ' godown and the tax boxes even if their stops are on.
            If MDIForm2.chkFastTrack.Checked = True Then
                cmdOk_Click(Me, e)
                Exit Sub
            End If
            ' Same forward order as from cboBatchNo1, minus this field itself.
            If dtpEXP.Visible = True And SalesStopExpiry = "True" Then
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
        ElseIf e.KeyCode = Keys.Left Then
            ' The back chain runs batch 1, C5 down to C1, scheme discount, step discounts 3 to 1,
            ' bonus 2 to 1, discount, free. txtDisc1 to txtDisc3 share SalesStopStepDisc, so all
            ' three are on or off together, and the same holds for both bonus boxes.
            If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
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
                ' txtQty needs no setting check, so Left always has a target even when every other
                ' stop is off.
                txtQty.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Back navigation on the expiry picker is bound to Up instead of Left. Left is not handled
    ''' here.
    ''' </summary>
    Private Sub dtpEXP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpEXP.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' After the expiry date, only VAT, godown, CST, excise and surcharge remain in the
            ' forward chain.
            If cboVat.Visible = True And SalesStopVAT = "True" Then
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
                ' With none of the later stops active, Enter on the expiry commits the line.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' The back chain starts at the second batch field and continues exactly as from
            ' cboBatchNo2.
            If cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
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
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter first checks and formats the CST text, then moves forward. Up walks back starting at
    ''' godown, then VAT and expiry, which reverses the forward order.
    ''' </summary>
    Private Sub txtCst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCst.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A blank box is left blank, and navigation continues without formatting.
            If txtCst.Text <> "" Then
                ' Only blank text skips formatting, and text that is not a number is selected for
                ' correction with focus left in the box. For example, "7" becomes "7.00" and
                ' "7.456" becomes "7.46".
                If Not IsNumeric(txtCst.Text) Then
                    txtCst.SelectAll()
                    ' Exiting here also skips navigation and the commit, so a bad value can never
                    ' reach cmdOk_Click from this key.
                    Exit Sub
                End If
                txtCst.Text = Format(CDec(txtCst.Text), "0.00")
            End If
            ' From CST, only excise and surcharge remain before the commit.
            If txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Godown is checked before VAT here, the reverse of the forward order, so Up retraces
            ' the path Enter took.
            If cboGodown.Visible = True And SalesStopGodown = "True" Then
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
                txtQty.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Excise follows CST in both directions. Enter formats and moves to the surcharge or commits,
    ''' and Up starts its back chain at CST.
    ''' </summary>
    Private Sub txtExice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExice.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtExice.Text <> "" Then
                ' This formats excise to two decimals like CST does, so "3" becomes "3.00".
                ' Non-numeric text is selected and focus stays in the box.
                If Not IsNumeric(txtExice.Text) Then
                    txtExice.SelectAll()
                    Exit Sub
                End If
                txtExice.Text = Format(CDec(txtExice.Text), "0.00")
            End If
            ' Surcharge is the only field left after excise. Without it, Enter commits.
            If txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then

            ' The back chain begins with CST and then follows the same order as from txtCst.
            If txtCst.Visible = True And SalesStopCST = "True" Then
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
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Surcharge is the last field in the chain. Enter with blank or numeric text always commits,
    ''' and Up walks back starting at excise.
    ''' </summary>
    Private Sub txtSurcharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSurcharge.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSurcharge.Text <> "" Then
                ' The same check as for CST and excise: "2.5" becomes "2.50", while text such as
                ' "abc" is selected and the commit does not happen.
                If Not IsNumeric(txtSurcharge.Text) Then
                    txtSurcharge.SelectAll()
                    Exit Sub
                End If
                txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
            End If
            ' No further stop settings are checked here, so the commit is unconditional once the
            ' text passes.
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' The back chain starts at excise and then runs through CST, godown, VAT and expiry
            ' before the entry fields.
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
                txtQty.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter with a code looks the product up. An unknown code does nothing and leaves focus in the
    ''' box, and a blank box moves to the product name. F11 prints and then starts a new entry.
    ''' </summary>
    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCode.Text <> "" Then
                ' Both queries double single quotes so a code containing an apostrophe stays
                ' inside the literal. The count query decides whether the product row is loaded at
                ' all.
                If isidexist("select count(ProductCode) from tblProductMaster where ProductCode = '" & Replace(txtCode.Text, "'", "''") & "'  ") = True Then
                    loadindividualProductId("select * from tblProductMaster where ProductCode='" & Replace(txtCode.Text, "'", "''") & "' ")
                    ' The batch grid is filled only after the product row has been loaded.
                    fillgridBatch()
                    ' While the batch grid is shown, Escape on the form clicks cmdVisible, because
                    ' Form.CancelButton routes Escape to that button.
                    Me.CancelButton = cmdVisible
                    gridBatch.Visible = True
                    cmdVisible.Visible = True
                    gridBatch.Focus()
                Else

                End If
            Else
                cboProductName.Focus()
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            ' cmdPrint_Click runs before cmdNew_Click, so the print is issued on the current entry
            ' before the new-entry handler runs.
            cmdPrint_Click(Me, e)
            cmdNew_Click(Me, e)
        End If
    End Sub

End Class
