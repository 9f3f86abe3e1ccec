' Handles keyboard movement between the batch, expiry and tax/charge fields of a sales item line,
' plus product-code lookup and a focus sound. On Enter, each handler moves forward to the first
' later field that is both visible and enabled by its SalesStop setting. When no such field
' remains, it calls cmdOk_Click to commit the line. Up or Left walks the same chain backwards,
' through the scheme, discount, bonus and free fields, down to txtQty. Each handler repeats the
' chain tail from its own position, so adding, removing or reordering a field means editing every
' handler the same way.
Option Explicit On

Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Enter follows the forward chain cboBatchNo2, dtpEXP, cboVat, cboGodown, txtCst, txtExice,
    ''' txtSurcharge, then commits. Left returns to the product name rather than walking the
    ''' backward chain. F8 reloads the batch list.
    ''' </summary>
    Private Sub cboBatchNo1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo1.KeyDown
        ' A field is a stop only when it is visible and its SalesStop setting equals the string
        ' "True". For example, if dtpEXP is visible but SalesStopExpiry is "False", Enter skips it
        ' and tests cboVat next.
        If e.KeyCode = Keys.Enter Then
            ' For this company type, every batch, expiry and tax field is bypassed and the cursor
            ' jumps straight to the rate box. This handler does not check the fast-track box that
            ' cboBatchNo2 checks.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                txtRate.Focus()
                Exit Sub
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
                Exit Sub
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
                Exit Sub
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
                Exit Sub
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
                Exit Sub
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
                Exit Sub
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
                Exit Sub
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
                Exit Sub
            Else
                ' When no later field is a stop, the line is committed directly. The key event
                ' args are passed through as the click's EventArgs.
                cmdOk_Click(Me, e)
                Exit Sub
            End If
        End If
        If e.KeyCode = Keys.Left Then
            cboProductName.Focus()
            Exit Sub
        End If
        If e.KeyCode = Keys.F8 Then
            ' Lists every BatchNo1 for the product from tblStockMaster, sorted by the batch text
            ' itself. Unlike the cboBatchNo2 list, it has no FullSale2 filter. Doubling single
            ' quotes keeps a ProductId such as O'Neil inside the SQL string literal.
            FillCombo(cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where  ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchNo1 ", "BatchNo1", "")
        End If
    End Sub

    ''' <summary>
    ''' The list is rebuilt every time the box gains focus, so it reflects stock as it stands on
    ''' entry. Any typed text is subject to whatever FillCombo does when it refills.
    ''' </summary>
    Private Sub cboBatchNo2_GotFocus(sender As Object, e As System.EventArgs) Handles cboBatchNo2.GotFocus
        ' Only batches not marked fully sold (FullSale2='N') are offered, ordered by BatchId
        ' rather than alphabetically. The result is insertion order, where BatchId grows with each
        ' new batch.
        FillCombo(cboBatchNo2, conSoft, "Select BatchNo2 from tblStockMaster where FullSale2='N' and ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo2", "")

        ' With the drop-down setting on, the list opens as soon as focus arrives, so arrow keys
        ' pick a batch without a separate open step.
        If BatchNoDropDown = "True" Then cboBatchNo2.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter continues the same forward chain as cboBatchNo1, starting at dtpEXP. Left walks the
    ''' backward chain from cboBatchNo1, through the C5 to C1 boxes and the discount fields, ending
    ''' at txtQty when none is a stop.
    ''' </summary>
    Private Sub cboBatchNo2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With fast track ticked on the main MDI form, Enter commits immediately from the
            ' second batch box, skipping expiry, VAT, godown and the three charge boxes even if
            ' they are stops.
            If MDIForm2.chkFastTrack.Checked = True Then
                cmdOk_Click(Me, e)
                Exit Sub
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
                Exit Sub
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
                Exit Sub
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
                Exit Sub
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
                Exit Sub
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
                Exit Sub
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
                Exit Sub
            Else
                cmdOk_Click(Me, e)
                Exit Sub
            End If
        End If
        ' This box steps back on Left; dtpEXP and the charge boxes use Up instead. A change to one
        ' key binding does not carry over to the others.
        If e.KeyCode = Keys.Left Then
            If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
                Exit Sub
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
                Exit Sub
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
                Exit Sub
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
                Exit Sub
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
                Exit Sub
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
                Exit Sub
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
                Exit Sub
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
                Exit Sub
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
                Exit Sub
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
                Exit Sub
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
                Exit Sub
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
                Exit Sub
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
                Exit Sub
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
                Exit Sub
            Else
                ' txtQty is the fallback with no visibility or setting test, so the backward walk
                ' always lands somewhere.
                txtQty.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' The expiry picker does no validation on Enter; it only moves forward from cboVat. Up walks
    ''' back starting with cboBatchNo2, then cboBatchNo1.
    ''' </summary>
    Private Sub dtpEXP_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpEXP.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
                Exit Sub
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
                Exit Sub
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
                Exit Sub
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
                Exit Sub
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
                Exit Sub
            Else
                cmdOk_Click(Me, e)
                Exit Sub
            End If
        End If
        ' The backward order mirrors the forward order exactly. Godown follows VAT going forward,
        ' so from txtCst the Up chain tries cboGodown before cboVat.
        If e.KeyCode = Keys.Up Then
            If cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
                Exit Sub
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
                Exit Sub
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
                Exit Sub
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
                Exit Sub
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
                Exit Sub
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
                Exit Sub
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
                Exit Sub
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
                Exit Sub
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
                Exit Sub
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
                Exit Sub
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
                Exit Sub
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
                Exit Sub
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
                Exit Sub
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
                Exit Sub
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
                Exit Sub
            Else
                txtQty.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first of three charge boxes that normalise their text before moving on. Enter continues
    ''' to txtExice, then txtSurcharge, then commits. Up walks the full backward chain starting at
    ''' cboGodown.
    ''' </summary>
    Private Sub txtCst_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCst.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Empty text stays empty rather than becoming "0.00", and CDec is not called on it.
            ' Text that is not a number is selected for correction and focus stays in the box.
            If txtCst.Text <> "" Then
                If Not IsNumeric(txtCst.Text) Then
                    txtCst.SelectAll()
                    Exit Sub
                End If
                ' Rewrites the entry as a two-decimal string, for example "7.5" becomes "7.50", so
                ' the value read when the line is committed has a fixed form. This runs before
                ' focus moves, so cmdOk_Click sees the formatted text.
                txtCst.Text = Format(CDec(txtCst.Text), "0.00")
            End If
            If txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
                Exit Sub
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
                Exit Sub
            Else
                cmdOk_Click(Me, e)
                Exit Sub
            End If
        End If
        If e.KeyCode = Keys.Up Then
            If cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
                Exit Sub
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
                Exit Sub
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
                Exit Sub
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
                Exit Sub
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
                Exit Sub
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
                Exit Sub
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
                Exit Sub
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
                Exit Sub
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
                Exit Sub
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
                Exit Sub
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
                Exit Sub
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
                Exit Sub
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
                Exit Sub
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
                Exit Sub
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
                Exit Sub
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
                Exit Sub
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
                Exit Sub
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
                Exit Sub
            Else
                txtQty.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same validate-and-format rule as txtCst. An empty box is left empty, and a non-numeric entry
    ''' is selected and blocks navigation. Forward moves only to txtSurcharge or commits.
    ''' </summary>
    Private Sub txtExice_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtExice.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtExice.Text <> "" Then
                If Not IsNumeric(txtExice.Text) Then
                    txtExice.SelectAll()
                    Exit Sub
                End If
                txtExice.Text = Format(CDec(txtExice.Text), "0.00")
            End If
            ' txtSurcharge is the only field after this one, so no other forward target is tested.
            If txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
                Exit Sub
            Else
                cmdOk_Click(Me, e)
                Exit Sub
            End If
        End If
        If e.KeyCode = Keys.Up Then
            If txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
                Exit Sub
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
                Exit Sub
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
                Exit Sub
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
                Exit Sub
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
                Exit Sub
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
                Exit Sub
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
                Exit Sub
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
                Exit Sub
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
                Exit Sub
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
                Exit Sub
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
                Exit Sub
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
                Exit Sub
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
                Exit Sub
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
                Exit Sub
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
                Exit Sub
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
                Exit Sub
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
                Exit Sub
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
                Exit Sub
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
                Exit Sub
            Else
                txtQty.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Last field in the forward chain. After the same empty and non-numeric handling as the other
    ''' charge boxes, Enter always commits the line.
    ''' </summary>
    Private Sub txtSurcharge_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSurcharge.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSurcharge.Text <> "" Then
                If Not IsNumeric(txtSurcharge.Text) Then
                    txtSurcharge.SelectAll()
                    Exit Sub
                End If
                txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
            End If
            ' Reached only when the text was empty or numeric. A non-numeric entry returned above
            ' without committing.
            cmdOk_Click(Me, e)
            Exit Sub
        End If
        If e.KeyCode = Keys.Up Then
            If txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
                Exit Sub
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
                Exit Sub
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
                Exit Sub
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
                Exit Sub
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
                Exit Sub
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
                Exit Sub
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
                Exit Sub
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
                Exit Sub
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
                Exit Sub
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
                Exit Sub
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
                Exit Sub
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
                Exit Sub
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
                Exit Sub
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
                Exit Sub
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
                Exit Sub
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
                Exit Sub
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
                Exit Sub
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
                Exit Sub
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
                Exit Sub
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
                Exit Sub
            Else
                txtQty.Focus()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter looks up the typed product code. On a match, it loads that product, fills the batch
    ''' grid and hands focus to the grid. An empty code sends the user to pick by product name
    ''' instead.
    ''' </summary>
    Private Sub txtCode_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCode.Text <> "" Then
                ' Checks existence with a count query before loading the full row. An unknown code
                ' falls to the Else branch and leaves focus in txtCode with no message. Quotes are
                ' doubled so a code containing an apostrophe still forms valid SQL.
                If isidexist("select count(ProductCode) from tblProductMaster where ProductCode = '" & Replace(txtCode.Text, "'", "''") & "'  ") = True Then
                    loadindividualProductId("select * from tblProductMaster where ProductCode='" & Replace(txtCode.Text, "'", "''") & "' ")
                    ' fillgridBatch runs after loadindividualProductId, so it sees the product
                    ' just loaded.
                    fillgridBatch()
                    ' Making cmdVisible the form's cancel button means Escape activates it while
                    ' the batch grid is showing. The button and grid are shown together so that
                    ' Escape has a visible target.
                    Me.CancelButton = cmdVisible
                    gridBatch.Visible = True
                    cmdVisible.Visible = True
                    gridBatch.Focus()
                    Exit Sub
                Else
                    Exit Sub
                End If
            Else
                cboProductName.Focus()
            End If

        End If
        ' F11 prints the current bill and then starts a new one. Reversing the two calls would
        ' clear the bill before it was printed.
        If e.KeyCode = Keys.F11 Then
            cmdPrint_Click(Me, e)
            cmdNew_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Plays a typing sound through the shared player on frmVideo when background music is enabled.
    ''' The path is built in the shared Var1 variable, overwriting whatever it held.
    ''' </summary>
    Private Sub txtA1_GotFocus(sender As Object, e As System.EventArgs) Handles txtA1.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\TypeE.mp3"
            ' The player URL is set only when the file exists under the application's Files\Audio
            ' folder, so a missing sound file leaves the player unchanged instead of pointing it
            ' at a bad path.
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

End Class
