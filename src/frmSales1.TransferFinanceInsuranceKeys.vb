' Handles keyboard navigation and lookups for a sales entry form. Most handlers move focus to the
' next input on Enter and back on Up or Left, so the user can fill the form without a mouse. The
' discount handlers skip any field that is hidden or whose SalesStop setting is not the text
' "True", and they call cmdOk_Click when no field is left. The barcode, invoice-transfer, finance
' and insurance handlers query the database through getSQLResult and isidexist and write the
' derived amounts into text boxes. Many handlers read and write shared fields such as ProductId,
' BatchId, mytable and var, so the order of calls inside a handler matters.
Imports System.IO
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter walks forward through the optional line-item fields in a fixed order and focuses the
    ''' first one that is visible and enabled by its SalesStop setting. The settings are compared as
    ''' strings, so only the exact text "True" counts. If every later field is skipped, Enter
    ''' commits the line through cmdOk_Click. Up walks backward the same way, and txtQty is the
    ''' fallback, so Up always lands on some field.
    ''' </summary>
    Private Sub txtDisc2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDisc2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtDisc3.Visible And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible And SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible And SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboBatchNo1.Visible And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' Passing the KeyEventArgs as the click's EventArgs works because KeyEventArgs
                ' derives from EventArgs.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtDisc1.Visible And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plays a spoken cue for this field only when the BackgroundMusic setting is "True". The
    ''' player is pointed at the file only if the file exists, so a missing cue file is ignored
    ''' without an error.
    ''' </summary>
    Private Sub txtDisc3_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtDisc3.GotFocus
        If BackgroundMusic = "True" Then
            ' Var1 is a shared field, so this overwrites any path stored there earlier.
            Var1 = AppStartupPath & "\Files\Audio\DiscT.mp3"
            If File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same forward order as txtDisc2, starting after txtDisc3 itself. Up first tries
    ''' txtDisc2 and then follows the same backward chain that txtDisc2 uses.
    ''' </summary>
    Private Sub txtDisc3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDisc3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSchemeDisc.Visible And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible And SalesStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible And SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboBatchNo1.Visible And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtDisc2.Visible And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the control-room window as a child of MDIForm2 only when SalesControlRoom is "True".
    ''' Otherwise MsgPermision is called and no window opens.
    ''' </summary>
    Private Sub PicControlRoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PicControlRoom.Click
        If SalesControlRoom = "True" Then
            frmSales1Control.MdiParent = MDIForm2
            frmSales1Control.Show()
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Opening the list on focus lets the user pick an entry with the arrow keys right away. The
    ''' other combo boxes in this form use the same pattern.
    ''' </summary>
    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboCompany.GotFocus
        cboCompany.DroppedDown = True
    End Sub

    Private Sub cboComposition_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboComposition.GotFocus
        cboComposition.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter closes the company pop-up (panel, label and combo) and returns to product selection.
    ''' The composition handler below does the same with its own label and combo.
    ''' </summary>
    Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboCompany.KeyDown
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            lblCompany2.Visible = False
            cboCompany.Visible = False
            cboProductName.Focus()
        End If
    End Sub

    Private Sub cboComposition_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboComposition.KeyDown
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            lblComposition.Visible = False
            cboComposition.Visible = False
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every text change, so partial codes are looked up as they are typed. Nothing happens
    ''' unless BarCodeFacility is "True" and the box is not empty.
    ''' </summary>
    Private Sub txtCode_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtCode.TextChanged
        If BarCodeFacility = "True" Then
            If txtCode.Text <> "" Then
                ' The text is first tried as a batch: prefixing "B00" builds the BatchId, so code
                ' 123 gives B00123. Single quotes are doubled before any value is placed in the
                ' SQL text.
                BatchId = "B00" & txtCode.Text
                If isidexist("select count(BatchId) from tblStockMaster where BatchId = '" & Replace(BatchId, "'", "''") & "'  ") = True Then
                    mytable = getSQLResult("Select ProductId from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                    ' Only the ProductId from the first returned row is used.
                    ProductId = mytable.Rows(0)(0).ToString
                    loadindividualProductId("select * from tblProductMaster where ProductId='" & Replace(ProductId, "'", "''") & "' ")
                    loadindividualBatch("select * from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ")
                    ' Runs after ProductId and BatchId have been assigned and both rows loaded.
                    ' Its result is then read from the shared CurrQty field.
                    CurrentQtyBatchWiseNew()
                    txtCurrentQty.Text = CurrQty
                    ' A matched batch sets the quantity to 1 and puts the cursor on it.
                    txtQty.Text = "1"
                    txtQty.Focus()
                Else
                    ' If no batch matches, the text is tried as a product code. A match opens the
                    ' batch grid so the user chooses the batch. cmdVisible becomes the form's
                    ' CancelButton, so pressing Esc clicks it.
                    If isidexist("select count(ProductCode) from tblProductMaster where ProductCode = '" & Replace(txtCode.Text, "'", "''") & "'  ") = True Then
                        loadindividualProductId("select * from tblProductMaster where ProductCode='" & Replace(txtCode.Text, "'", "''") & "' ")
                        txtQty.Text = "1"
                        fillgridBatch()
                        Me.CancelButton = cmdVisible
                        gridBatch.Visible = True
                        cmdVisible.Visible = True
                        gridBatch.Focus()
                    Else
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub cboLess_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboLess.GotFocus
        cboLess.DroppedDown = True
    End Sub

    Private Sub cboLess_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboLess.KeyDown
        ' Enter moves from the deduction type to its amount. cboAdd below does the same for the
        ' addition amount.
        If e.KeyCode = Keys.Enter Then
            txtLessAmount.Focus()
        End If
    End Sub

    Private Sub cboAdd_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboAdd.GotFocus
        cboAdd.DroppedDown = True
    End Sub

    Private Sub cboAdd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboAdd.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddAmount.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the rate box hides the last-sale group.
    ''' </summary>
    Private Sub txtRate_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtRate.LostFocus
        GroupLastSale.Visible = False
    End Sub

    ''' <summary>
    ''' This is a two-click action. With an invoice loaded, the first click relabels the button
    ''' "Sure" and shows the invoice-type picker. The second click moves the invoice to the chosen
    ''' type. The button text is the only record of which stage is active.
    ''' </summary>
    Private Sub cmdTransfer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTransfer.Click
        If cmdTransfer.Text = "Transfer" Then
            If txtInvNo.Text = "" Then
                MsgBox("Please search Inv No.")
                Exit Sub
            Else
                cmdTransfer.Text = "Sure"
                cboDetailsFrom2.Visible = True
                cboDetailsFrom2.Focus()
            End If
        Else
            If cboDetailsFrom2.Text <> "" Then
                ' AutoCodeInvNo2 is called immediately before the updates, and each update writes
                ' the shared var value as the new InvNo.
                AutoCodeInvNo2()
                getSQLResult("update tblSalesDetails set DetailsFrom='" & Replace(cboDetailsFrom2.Text, "'", "''") & "',InvNo='" & var & "' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  ", False)
                getSQLResult("update tblSalesMaster set DetailsFrom='" & Replace(cboDetailsFrom2.Text, "'", "''") & "',InvNo='" & var & "' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  ", False)
                ' The details and master rows are matched by InvNo alone. The dues rows must also
                ' have DF='Sales', the current FYear and the date shown in DtpDate, which is
                ' wrapped in # delimiters.
                getSQLResult("update tblDuesMaster set InvNo='" & var & "' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' and  DF='Sales' and FYear='" & FYear & "' and Dated=#" & DtpDate.Text & "# ", False)
                cboDetailsFrom2.Visible = False
                cmdTransfer.Text = "Transfer"
                MsgBox("Transfer successfully.")
                ' Runs the form's load handler again so the screen is rebuilt after the
                ' renumbering.
                FrmSales1_Load(Me, e)
            Else
                ' Without an invoice type the button stays at "Sure", so the next click tries the
                ' transfer again.
                MsgBox("Please select Invoice Type")
                cboDetailsFrom2.Focus()
            End If
        End If
    End Sub

    Private Sub cboDetailsFrom2_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboDetailsFrom2.GotFocus
        cboDetailsFrom2.DroppedDown = True
    End Sub

    Private Sub txtCB_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCB.KeyPress
        ' Swallows the typed character whenever the shared nonNumberEntered flag is True at the
        ' moment KeyPress fires.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the stock row that matches both the current ProductId and the chosen batch number,
    ''' then recomputes and shows the quantity on hand for that batch.
    ''' </summary>
    Private Sub cboBatchNo1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboBatchNo1.SelectedIndexChanged
        strQuery = "select * from tblStockMaster where ProductID='" & ProductId & "'  and BatchNo1  ='" & Replace(cboBatchNo1.Text, "'", "''") & "' "
        loadindividualBatch(strQuery)
        ' Where is cleared before the quantity call so a value left from an earlier use is not
        ' carried into it.
        Where = ""
        CurrentQtyBatchWiseNew()
        txtCurrentQty.Text = CurrQty
    End Sub

    ''' <summary>
    ''' Marks every stock row of the product named in cboProductName as FullSale 'N', then
    ''' recomputes the current quantity batch by batch. The loop reuses the shared BatchId and
    ''' ProductId fields, so afterwards they hold the last row's values. When the product has no
    ''' rows, the loop body never runs.
    ''' </summary>
    Private Sub UpdateStockBatch()
        getSQLResult("Update tblStockMaster set FullSale='N' where ProductName='" & Replace(cboProductName.Text, "'", "''") & "'", False)
        mytable5 = getSQLResult("Select BatchId,ProductId from tblStockMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "'", False)
        For I As Integer = 0 To mytable5.Rows.Count - 1
            BatchId = mytable5.Rows(I)(0).ToString
            ProductId = mytable5.Rows(I)(1).ToString
            CurrentQtyBatchWiseNew()
        Next
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtSearch.KeyDown
        ' Enter runs the search as if the search button had been clicked.
        If e.KeyCode = Keys.Enter Then
            CmdSearch_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' The delivery-order fields begin the finance and insurance chain. Up from this first field
    ''' closes Panel4 instead of moving back.
    ''' </summary>
    Private Sub txtDONo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDONo.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpDODate.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            Panel4.Visible = False
        End If
    End Sub

    Private Sub dtpDODate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtpDODate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboHypothecation.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtDONo.Focus()
        End If
    End Sub

    Private Sub cboHypothecation_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboHypothecation.GotFocus
        ' The list is refilled from tblGeneralMaster each time the box gets focus, so names added
        ' elsewhere appear without reopening the form.
        FillCombo(cboHypothecation, conSoft, "select Name from tblGeneralMaster where Groupp = 'Hypothecation' order by Name", "Name", "")
        cboHypothecation.DroppedDown = True
    End Sub

    Private Sub cboHypothecation_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboHypothecation.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFinanceAmount.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            dtpDODate.Focus()
        End If
    End Sub

    Private Sub txtFinanceAmount_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtFinanceAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The percentage comes from the C1 column of the tblGeneralMaster row whose Name
            ' equals the chosen hypothecation.
            mytable = getSQLResult("Select C1 from tblGeneralMaster where Name='" & Replace(cboHypothecation.Text, "'", "''") & "'", False)
            If mytable.Rows.Count > 0 Then
                ' Example: an amount of 200000 with a C1 of 1.5 shows 1.50 and a payout of 200000
                ' × 1.50 / 100 = 3000.00. Val returns 0 for blank text, so an empty amount gives a
                ' payout of 0.00.
                txtDOPercentage.Text = Format(CDec(Val(mytable.Rows(0)(0))), "0.00")
                txtDOPayoutValue.Text = Format(CDec(Val(txtFinanceAmount.Text) * Val(txtDOPercentage.Text) / 100), "0.00")
            Else
                ' When no name matches, only the payout is reset. txtDOPercentage keeps whatever
                ' it already held.
                txtDOPayoutValue.Text = "0.00"
            End If
            txtDOAmount.Focus()
            txtDOAmount.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboHypothecation.Focus()
        End If
    End Sub

    Private Sub txtDOAmount_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDOAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPolicyNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtFinanceAmount.Focus()
        End If
    End Sub

    Private Sub txtPolicyNo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPolicyNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpPolicyDate.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtDOAmount.Focus()
        End If
    End Sub

    Private Sub dtpPolicyDate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtpPolicyDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter sets the valid-until date to exactly one calendar year after the policy date,
            ' then moves on to the insurer.
            dtpValidOn.Value = DateAdd(DateInterval.Year, 1, dtpPolicyDate.Value)
            cboInsurance.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPolicyNo.Focus()
        End If
    End Sub

    Private Sub cboInsurance_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboInsurance.GotFocus
        FillCombo(cboInsurance, conSoft, "select Name from tblGeneralMaster where Groupp = 'Insurance' order by Name", "Name", "")
        cboInsurance.DroppedDown = True
    End Sub

    Private Sub cboInsurance_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboInsurance.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes to the policy type, and Left returns to the policy date.
            cboType.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            dtpPolicyDate.Focus()
        End If
    End Sub

    Private Sub cboType_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboType.GotFocus
        cboType.DroppedDown = True
    End Sub

    Private Sub cboType_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboType.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPremium.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboInsurance.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter calculates the OD amount and the commission from the premium before moving to txtOD.
    ''' </summary>
    Private Sub txtPremium_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPremium.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim varInsurancePercentage As String
            Dim varMerchandisePercentage As String
            ' The insurer's percentage comes from its C1 value. If the insurer has no row, both
            ' outputs become 0 and the product lookup is skipped.
            mytable = getSQLResult("Select C1 from tblGeneralMaster where Name='" & Replace(cboInsurance.Text, "'", "''") & "'", False)
            If mytable.Rows.Count > 0 Then
                varInsurancePercentage = Format(CDec(Val(mytable.Rows(0)(0))), "0.00")
                ' The product's C9 column is used only when the type is exactly "Private". Any
                ' other type uses C10. When the product name has no row, the value is 0.
                If cboType.Text = "Private" Then
                    mytable = getSQLResult("Select C9 from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "'", False)
                Else
                    mytable = getSQLResult("Select C10 from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "'", False)
                End If
                If mytable.Rows.Count > 0 Then
                    varMerchandisePercentage = Format(CDec(Val(mytable.Rows(0)(0))), "0.00")
                Else
                    varMerchandisePercentage = "0"
                End If
                ' The premium is multiplied by 100 / 112.36, and the product value is then
                ' subtracted as a flat amount. Example: a premium of 1123.60 with C9 = 5 gives
                ' 1000 − 5 = 995.00.
                txtOD.Text = Format(CDec(Val(txtPremium.Text) * 100 / (Val(100) + Val(12.36)) - Val(varMerchandisePercentage)), "0.00")
                ' The commission is the insurer's percentage of the OD amount just written.
                ' Example: OD 995.00 at a C1 of 10 gives 995 × 10 / 100 = 99.50.
                txtInsuranceCommission.Text = Format(CDec(Val(txtOD.Text) * Val(varInsurancePercentage) / 100), "0.00")
            Else
                txtOD.Text = "0"
                txtInsuranceCommission.Text = "0"
            End If
            txtOD.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboType.Focus()
        End If
    End Sub

    Private Sub txtOD_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtOD.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' From OD, Enter steps through the add-on amounts one by one, and Up steps back one
            ' box.
            txtShield.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPremium.Focus()
        End If
    End Sub

    Private Sub txtShield_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtShield.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTaflon.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtOD.Focus()
        End If
    End Sub

    Private Sub txtTaflon_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtTaflon.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRemodling.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtShield.Focus()
        End If
    End Sub

    Private Sub txtRemodling_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtRemodling.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPaidAccessories.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtTaflon.Focus()
        End If
    End Sub

    Private Sub txtPaidAccessories_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPaidAccessories.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFreeAccessories.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtRemodling.Focus()
        End If
    End Sub

    Private Sub txtFreeAccessories_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtFreeAccessories.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter here leaves the chain for cboBranch. Up from txtRegistration still returns to
            ' this box.
            cboBranch.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPaidAccessories.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Registration begins the last chain of amounts, which ends at txtRSA.
    ''' </summary>
    Private Sub txtRegistration_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtRegistration.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLoyalti.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtFreeAccessories.Focus()
        End If
    End Sub

    Private Sub txtLoyalti_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtLoyalti.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtExchange.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtRegistration.Focus()
        End If
    End Sub

    Private Sub txtExchange_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtExchange.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTCS.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLoyalti.Focus()
        End If
    End Sub

    Private Sub txtTCS_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtTCS.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRSA.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtExchange.Focus()
        End If
    End Sub

    Private Sub txtRSA_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtRSA.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the final field commits the line through cmdOk_Click.
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtTCS.Focus()
        End If
    End Sub

    Private Sub cboProductName_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboProductName.LostFocus
        ' Leaving the product box hides the product pop-up panel.
        PanelProduct.Visible = False
    End Sub

End Class
