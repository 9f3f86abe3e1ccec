' Handles keyboard navigation, batch-grid dismissal, invoice-number checks, the transfer panel and
' the sales-rate entry fields of the purchase form. Most entry handlers react to Enter by moving
' focus to the next visible field whose matching PurchaseStop setting is the string "True". They
' react to the Up arrow (key code 38) by walking a similar chain backwards. When no later sales
' field qualifies, Enter hides GroupSale and calls cmdOk_Click. Lookups build SQL text from
' control values with single quotes doubled and run it through conSoft, isidexist and the
' loadindividual helpers, and changing cboDF reloads the last record of that document type.
Imports System.IO
Imports System.Resources
Imports PrintingAPI
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Drawing
Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the given query and takes only its first row: the Id column goes into SalesManId and
    ''' the Name column into cboCompany.Text. An empty result clears both, and any failure is
    ''' reported with a message box instead of being raised.
    ''' </summary>
    Private Sub LoadSalesMan(ByVal strsql As String)
        Try
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As DataSet
            Dim dr As DataRow

            ds = New DataSet
            ds.Clear()

            da = New OleDb.OleDbDataAdapter(strsql, conSoft)
            ' The rows are read back from the table name given here, so the name passed to Fill
            ' must match the lookups below.
            da.Fill(ds, "tblGeneralMaster")
            If ds.Tables("tblGeneralMaster").Rows.Count > 0 Then
                dr = ds.Tables("tblGeneralMaster").Rows(0)
                SalesManId = dr.Item("Id").ToString
                cboCompany.Text = (dr.Item("Name").ToString)
                da.Dispose()
                ds.Dispose()
            Else
                SalesManId = ""
                cboCompany.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

#Region " BATCH OUT "
    ''' <summary>
    ''' Leaves batch-entry mode and returns the form to browsing. It sets flagSaveBatch, clears
    ''' flagVaccantInvNo, hides the batch grid with its add, modify and cancel buttons, and
    ''' re-enables navigation and record commands while disabling cmdOk. Panel1 becomes read-only
    ''' and flagGridClick is set. cboDF's GotFocus handler calls this before opening its list.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        flagSaveBatch = True
        flagVaccantInvNo = False
        gridBatch.Visible = False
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
        flagGridClick = True

    End Sub

    ''' <summary>
    ''' Clicks and current-cell moves both go through GridClickBatch, so choosing a batch with the
    ''' mouse or with the arrow keys has the same effect.
    ''' </summary>
    Private Sub gridBatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridBatch.Click
        GridClickBatch()
    End Sub

    Private Sub gridBatch_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridBatch.CurrentCellChanged
        GridClickBatch()
    End Sub
    ''' <summary>
    ''' The row count of mytable is read before anything else, because it decides whether focus
    ''' moves to txtRate afterwards. The grid-click logic then runs, the grid and this button are
    ''' hidden, and Escape is mapped back to cmdExit. With an empty table the handler stops after
    ''' hiding the grid and leaves focus where it is.
    ''' </summary>
    Private Sub cmdVisible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVisible.Click
        Dim flagMyGrid As Boolean
        If mytable.Rows.Count = 0 Then
            flagMyGrid = False
        Else
            flagMyGrid = True
        End If
        gridBatch_Click(Me, e)
        gridBatch.Visible = False
        cmdVisible.Visible = False
        Me.CancelButton = cmdExit
        If flagMyGrid = False Then Exit Sub
        txtRate.Focus()
    End Sub
    ''' <summary>
    ''' Enter closes the batch grid, restores cmdExit as the Escape button and continues entry at
    ''' txtMrp. Every other key is ignored here.
    ''' </summary>
    Private Sub gridBatch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridBatch.KeyDown
        If e.KeyCode = Keys.Enter Then
            gridBatch.Visible = False
            cmdVisible.Visible = False
            Me.CancelButton = cmdExit
            txtMrp.Focus()
        Else
            Exit Sub
        End If
    End Sub
#End Region


    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then cboMode.Focus()
    End Sub
    ''' <summary>
    ''' When BackgroundMusic is the string "True", the invoice-number audio cue is loaded into
    ''' frmVideo's player, but only if the file exists under the application's Files\Audio folder.
    ''' </summary>
    Private Sub txtInvNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvNo.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\InvoiceNoT.mp3"
            If (File.Exists(Var1) = True) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter with a non-empty invoice number asks isidexist about a count of purchases with the
    ''' same InvNo and AccountNo. A match shows a message and keeps focus here, so the same invoice
    ''' number can still be used for a different account. An empty box also keeps focus. Up arrow
    ''' hides Panel1 and goes back to cboMode when it is visible and its stop setting is on,
    ''' otherwise to cboAccountName.
    ''' </summary>
    Private Sub txtInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtInvNo.Text <> "" Then
                Dim flag As Boolean
                flag = isidexist("select count(InvNo) from tblPurchaseMaster where  InvNo = '" & txtInvNo.Text.Replace("'", "''") & "' and AccountNo='" & txtAccountNo.Text.Replace("'", "''") & "' ")
                If flag = True Then
                    MsgBox("This Purchase is already exist.")
                    txtInvNo.Focus()
                    Exit Sub
                End If
                dtpBDate.Focus()
            Else
                txtInvNo.Focus()
            End If
        End If
        If e.KeyCode = 38 Then
            If cboMode.Visible = True And PurchaseStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving the box converts the invoice number to upper case, so the duplicate check above
    ''' compares the text as the user typed it, not as it is finally stored.
    ''' </summary>
    Private Sub txtInvNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvNo.LostFocus
        txtInvNo.Text = StrConv(txtInvNo.Text, VbStrConv.Uppercase, 3)
    End Sub
    ''' <summary>
    ''' Opening the document-type list first resets the batch state through cmdOut_Click, so no
    ''' batch grid or batch buttons stay visible while the user switches type.
    ''' </summary>
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDF.GotFocus
        Try
            cmdOut_Click(Me, e)
            cboDF.DroppedDown = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cboDetailsFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDF.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdNew.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Switching the document type records it in DetailsFromPurchase, moves to the last record and
    ''' makes the form read-only. The details query (ordered by Sl) and the master query (filtered
    ''' by this DF) both read txtPurNo.Text after MoveLast has run, so the order of these calls
    ''' decides which purchase is loaded. The entry controls are then cleared and the combo and grid
    ''' flags reset.
    ''' </summary>
    Private Sub cboDetailsFrom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDF.SelectedIndexChanged
        DetailsFromPurchase = cboDF.Text
        Call MoveLast()
        OnlyRead(True)
        Call fillgrid()
        Call loadindividualSave("select * from tblPurchaseDetails where PurNo = '" & txtPurNo.Text.Replace("'", "''") & "' Order by Sl  ")
        Call loadindividualSubmit("select * from tblPurchaseMaster  where DF= '" & cboDF.Text.Replace("'", "''") & "'and PurNo = '" & txtPurNo.Text.Replace("'", "''") & "'  ")
        Call ClearControlsSave()
        FlagcomboAccount = False
        FlagcomboProduct = False
        flagGridClick = False
        txtFormat()
    End Sub
    ''' <summary>
    ''' F10 on cmdNext, txtPurNo or cmdAdd jumps straight to the document-type list.
    ''' </summary>
    Private Sub cmdNext_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdNext.KeyDown
        If e.KeyCode = Keys.F10 Then cboDF.Focus()
    End Sub
    Private Sub txtPurNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPurNo.KeyDown
        If e.KeyCode = Keys.F10 Then cboDF.Focus()
    End Sub
    Private Sub cmdAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        If e.KeyCode = Keys.F10 Then cboDF.Focus()
    End Sub
    ''' <summary>
    ''' With no transfer account chosen, a search term is required. After that, details are
    ''' transferred before the master record, a success message is shown and the form is reloaded
    ''' through frmPurchase_Load. With an account chosen, the code first counts that account's
    ''' pack-slip rows still marked Transfer='N'. Only if some exist does it copy the transfer mode
    ''' and invoice number into the main fields before calling PackSlipTransfer.
    ''' </summary>
    Private Sub cmdSure_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSure.Click
        If cboAccountName2.Text = "" Then
            If txtSearch.Text = "" Then
                GroupTransfer.Visible = False
                MsgBox("Please search InvNo for Transfer.")
                txtSearch.Focus()
                Exit Sub
            End If
            TransferToPurchaseDetails()
            TransferToPurchaseMaster()
            lblTransferMsg.Text = "Transfer Successfully."
            GroupTransfer.Visible = False
            frmPurchase_Load(Me, e)
        Else
            Dim flag As Boolean
            flag = isidexist("select count(PurNo) from tblPurchaseDetails where  DF='Pack Slip' and Transfer='N' and AccountNo='" & txtAccountNo.Text.Replace("'", "''") & "' ")
            If flag = True Then
                cboMode.Text = cboTransferMode.Text
                txtInvNo.Text = txtTransferInvNo.Text
                PackSlipTransfer()
            Else
                MsgBox("Pending Pack Slip Not found of this Account.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each type radio button writes the same label into both DetailsFromPurchase and cboDF.Text.
    ''' Note that the Sales button maps to "Purchase" and the Net Sales button to "Net Purchase".
    ''' </summary>
    Private Sub rdoInvoice_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoInvoice.CheckedChanged
        DetailsFromPurchase = "Invoice"
        cboDF.Text = "Invoice"
    End Sub
    Private Sub rdoSales_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSales.CheckedChanged
        DetailsFromPurchase = "Purchase"
        cboDF.Text = "Purchase"
    End Sub

    Private Sub rdoChallan_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoChallan.CheckedChanged
        DetailsFromPurchase = "Challan"
        cboDF.Text = "Challan"
    End Sub
    Private Sub rdoNetSales_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNetSales.CheckedChanged
        DetailsFromPurchase = "Net Purchase"
        cboDF.Text = "Net Purchase"
    End Sub
    ''' <summary>
    ''' Closing the transfer panel re-enables cboDF and clears the status text left by a previous
    ''' transfer.
    ''' </summary>
    Private Sub cmdExitTransfer_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitTransfer.Click
        GroupTransfer.Visible = False
        cboDF.Enabled = True
        lblTransferMsg.Text = ""
    End Sub
    Private Sub PackSlipTransfer()

    End Sub
    ''' <summary>
    ''' The account list is refilled from tblAccountMaster, restricted to one GroupId and sorted by
    ''' name, every time the combo gains focus. FlagcomboAccount is then set and the list is opened.
    ''' </summary>
    Private Sub cboAccountName2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName2.GotFocus
        FillCombo(cboAccountName2, conSoft, "Select AccountName from tblAccountMaster where (GroupId ='G00003') order by AccountName", "AccountName", "")
        FlagcomboAccount = True
        cboAccountName2.DroppedDown = True
    End Sub
    Private Sub cboAccountName2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName2.KeyDown
        If e.KeyCode = Keys.Enter Then dtpTransferDate.Focus()
    End Sub
    ''' <summary>
    ''' Selecting an account loads that account's record by exact name, with quotes in the name
    ''' doubled.
    ''' </summary>
    Private Sub cboAccountName2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName2.SelectedIndexChanged
        loadindividualAccountName("Select * from tblAccountMaster where AccountName = '" & cboAccountName2.Text.Replace("'", "''") & "'")
    End Sub
    Private Sub dtpTransferDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpTransferDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdSure.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The transfer date is mirrored into the bill date, and flagDate is set to record that the
    ''' date was changed.
    ''' </summary>
    Private Sub dtpTransferDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTransferDate.ValueChanged
        dtpBDate.Value = dtpTransferDate.Value
        flagDate = True
    End Sub
    ''' <summary>
    ''' Closing the last-rate grid hides it and its close button, restores cmdExit as the Escape
    ''' button and returns to quantity entry.
    ''' </summary>
    Private Sub cmdExitPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitPrint.Click
        gridLastRate.Visible = False
        cmdExitPrint.Visible = False
        Me.CancelButton = cmdExit
        txtQty.Focus()
    End Sub
    ''' <summary>
    ''' Besides the optional audio cue, a "Medicine Retail" company copies the MRP into sales rate A
    ''' each time the field gains focus, replacing whatever was typed there before.
    ''' </summary>
    Private Sub txtSRateA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSRateA.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\SalesRateT.mp3"
            If (File.Exists(Var1) = True) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If

        If CompanyNature = "Medicine Retail" Then Me.txtSRateA.Text = Me.txtMrp.Text
    End Sub
    ''' <summary>
    ''' nonNumberEntered becomes True for any key except unshifted top-row digits, numpad digits,
    ''' Backspace, the numpad Decimal key and an unshifted period. Enter and the arrow keys are
    ''' flagged too.
    ''' </summary>
    Private Sub txtSRateA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSRateA.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then

                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            ' Rates B and C are copied from A only while B is still empty, so C is overwritten in
            ' that case even if it already held a value. The copy happens before A is formatted,
            ' so B and C receive A's raw text.
            If txtSRateB.Text = "" Then
                txtSRateB.Text = txtSRateA.Text
                txtSRateC.Text = txtSRateA.Text
            End If
            If txtSRateA.Text <> "" Then txtSRateA.Text = Format(CDec(txtSRateA.Text), "0.00")
            ' Enter goes to the first field in the order B, C, sales discount, CST, excise,
            ' surcharge, bonus 1, bonus 2, batch-in-invoice that is visible and has its stop
            ' setting on. For example, with B hidden and C visible with PurchaseStopSRateC "True",
            ' focus lands on C. If no field qualifies, the sale group closes and the line is saved
            ' through cmdOk_Click.
            If txtSRateB.Visible = True And PurchaseStopSRateB = "True" Then
                txtSRateB.Focus()
            ElseIf txtSRateC.Visible = True And PurchaseStopSRateC = "True" Then
                txtSRateC.Focus()
            ElseIf txtSDisc.Visible = True And PurchaseStopSDisc = "True" Then
                txtSDisc.Focus()
            ElseIf txtSCst.Visible = True And PurchaseStopSCst = "True" Then
                txtSCst.Focus()
            ElseIf txtSExice.Visible = True And PurchaseStopSExice = "True" Then
                txtSExice.Focus()
            ElseIf txtSSurcharge.Visible = True And PurchaseStopSSurcharge = "True" Then
                txtSSurcharge.Focus()
            ElseIf txtSBonus1.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus1.Focus()
            ElseIf txtSBonus2.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus2.Focus()
            ElseIf txtSBatchInInv.Visible = True And PurchaseStopSBatchInInv = "True" Then
                txtSBatchInInv.Focus()
            Else
                GroupSale.Visible = False
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up arrow leaves the sales group and walks back through the purchase-side fields, from
        ' surcharge down to free quantity, stopping at the first visible one with its stop setting
        ' on. It falls back to txtQty.
        If e.KeyCode = 38 Then
            GroupSale.Visible = False
            If txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then
                txtSurcharge.Focus()
            ElseIf txtExice.Visible = True And PurchaseStopExice = "True" Then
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
        ' F8 removes VAT and cess from the rate: rate × 100 / (100 + VAT + Cess). For example, 118
        ' with VAT 18 and cess 0 gives 100.00. Val turns a non-numeric VAT text into 0.
        If e.KeyCode = Keys.F8 Then
            txtSRateA.Text = Format(CDec(Val(txtSRateA.Text) * 100 / (Val(100) + Val(cboVat.Text) + Val(Cess))), "0.00")
        End If
    End Sub
    ''' <summary>
    ''' Uses the same key flag and F8 tax removal as rate A. Enter formats B to two decimals and
    ''' resumes the forward chain at C. Up arrow always returns to rate A.
    ''' </summary>
    Private Sub txtSRateB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSRateB.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then

                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If txtSRateB.Text <> "" Then txtSRateB.Text = Format(CDec(txtSRateB.Text), "0.00")
            If txtSRateC.Visible = True And PurchaseStopSRateC = "True" Then
                txtSRateC.Focus()
            ElseIf txtSDisc.Visible = True And PurchaseStopSDisc = "True" Then
                txtSDisc.Focus()
            ElseIf txtSCst.Visible = True And PurchaseStopSCst = "True" Then
                txtSCst.Focus()
            ElseIf txtSExice.Visible = True And PurchaseStopSExice = "True" Then
                txtSExice.Focus()
            ElseIf txtSSurcharge.Visible = True And PurchaseStopSSurcharge = "True" Then
                txtSSurcharge.Focus()
            ElseIf txtSBonus1.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus1.Focus()
            ElseIf txtSBonus2.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus2.Focus()
            ElseIf txtSBatchInInv.Visible = True And PurchaseStopSBatchInInv = "True" Then
                txtSBatchInInv.Focus()
            Else
                GroupSale.Visible = False
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = 38 Then
            txtSRateA.Focus()
        End If
        If e.KeyCode = Keys.F8 Then
            txtSRateB.Text = Format(CDec(Val(txtSRateB.Text) * 100 / (Val(100) + Val(cboVat.Text) + Val(Cess))), "0.00")
        End If

    End Sub
    ''' <summary>
    ''' Enter formats C to two decimals and resumes the forward chain at the sales discount. Up
    ''' arrow prefers rate B when it is visible and its stop setting is on, otherwise rate A. F8
    ''' strips VAT and cess with the same formula as rate A.
    ''' </summary>
    Private Sub txtSRateC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSRateC.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then

                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If txtSRateC.Text <> "" Then txtSRateC.Text = Format(CDec(txtSRateC.Text), "0.00")
            If txtSDisc.Visible = True And PurchaseStopSDisc = "True" Then
                txtSDisc.Focus()
            ElseIf txtSCst.Visible = True And PurchaseStopSCst = "True" Then
                txtSCst.Focus()
            ElseIf txtSExice.Visible = True And PurchaseStopSExice = "True" Then
                txtSExice.Focus()
            ElseIf txtSSurcharge.Visible = True And PurchaseStopSSurcharge = "True" Then
                txtSSurcharge.Focus()
            ElseIf txtSBonus1.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus1.Focus()
            ElseIf txtSBonus2.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus2.Focus()
            ElseIf txtSBatchInInv.Visible = True And PurchaseStopSBatchInInv = "True" Then
                txtSBatchInInv.Focus()
            Else
                GroupSale.Visible = False
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = 38 Then
            If txtSRateB.Visible = True And PurchaseStopSRateB = "True" Then
                txtSRateB.Focus()
            Else
                txtSRateA.Focus()
            End If
        End If
        If e.KeyCode = Keys.F8 Then
            txtSRateC.Text = Format(CDec(Val(txtSRateC.Text) * 100 / (Val(100) + Val(cboVat.Text) + Val(Cess))), "0.00")
        End If
    End Sub
    ''' <summary>
    ''' Enter formats the sales discount to two decimals and resumes the forward chain at CST,
    ''' saving through cmdOk_Click when nothing follows. Up arrow steps back to C, then B, then A,
    ''' taking the first one that is visible and stopped on. Unlike the rate fields, this field has
    ''' no F8 handling.
    ''' </summary>
    Private Sub txtSDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSDisc.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then

                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If txtSDisc.Text <> "" Then txtSDisc.Text = Format(CDec(txtSDisc.Text), "0.00")
            If txtSCst.Visible = True And PurchaseStopSCst = "True" Then
                txtSCst.Focus()
            ElseIf txtSExice.Visible = True And PurchaseStopSExice = "True" Then
                txtSExice.Focus()
            ElseIf txtSSurcharge.Visible = True And PurchaseStopSSurcharge = "True" Then
                txtSSurcharge.Focus()
            ElseIf txtSBonus1.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus1.Focus()
            ElseIf txtSBonus2.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus2.Focus()
            ElseIf txtSBatchInInv.Visible = True And PurchaseStopSBatchInInv = "True" Then
                txtSBatchInInv.Focus()
            Else
                GroupSale.Visible = False
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = 38 Then
            If txtSRateC.Visible = True And PurchaseStopSRateC = "True" Then
                txtSRateC.Focus()
            ElseIf txtSRateB.Visible = True And PurchaseStopSRateB = "True" Then
                txtSRateB.Focus()
            Else
                txtSRateA.Focus()
            End If
        End If
    End Sub

End Class
