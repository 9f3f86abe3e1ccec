' Command-button and keyboard handlers for a credit note entry form. New assigns an invoice
' number, clears the header and line controls, locks navigation and moves focus to the first field
' whose stop setting is on. Add, Modify and Cancel set the shared flags flagSubmit, flagSave,
' flagSaveUpdate and flagGridClick, which decide what Cancel and the save path do with the current
' line. Deleting lines or whole notes resets full-sale markers in tblStockMaster, and searches
' build the invoice number from the chosen source before reloading the grid and master. Text
' values put into SQL strings have single quotes doubled first.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows
Imports CrystalDecisions.Shared
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form
#Region "Variable Declaration"
#End Region
    'Code End for variable Declaration
#Region "Code to format Form View"

#End Region
#Region "COMMAND BUTTON EVENT"
#Region "NEW BUTTON EVENTS"
#Region "SMS"

    ''' <summary>
    ''' Sends a sales SMS only when a network is available. The page name is assigned before
    ''' SMSAuthetication is called, and SMSURL is tested only after that call, so an empty URL means
    ''' nothing is sent and nothing is flagged.
    ''' </summary>
    Private Sub SMS()
        If My.Computer.Network.IsAvailable Then
            SMSPages = "Sales"
            SMSAuthetication()
            If SMSURL <> "" Then
                ' The four fields are account name, payable amount, invoice number and date, each
                ' URL-escaped so spaces or ampersands in a name cannot split the query string.
                SMSMessage = "&F1=" & Uri.EscapeDataString(cboAccountName.Text) & "&F2=" & Uri.EscapeDataString(txtPayableAmount.Text) & "&F3=" & Uri.EscapeDataString(txtInvNo.Text) & "&F4=" & Uri.EscapeDataString(dtpDated.Text) & ""
                SendSMS()
                ' The cash-book row whose EntryNo equals the invoice number is marked SMS='Y' once
                ' SendSMS returns.
                getSQLResult("Update tblCashBook set SMS='Y' where EntryNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
            End If
        Else
            MsgBox("SMS could not be sent due to Internet is not connected.")
        End If
    End Sub
#End Region

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Permission settings are held as the strings "True" or "False", so any other value counts
        ' as no permission.
        If CreditNoteNew = "True" Then
            txtDiscPercent.ReadOnly = False
            gridBatch.Visible = False
            ' When reuse of vacant numbers is on, VaccantInvNo is tried first, and AutoCodeInvNo
            ' generates a new number only if FlagVaccantInvNo shows that no vacant number was
            ' taken.
            If VaccantInv = "True" Then
                VaccantInvNo()
                If FlagVaccantInvNo = False Then
                    AutoCodeInvNo()
                End If
            Else
                AutoCodeInvNo()
            End If

            ClearControlsSave()
            ClearControlsSubmit()
            fillgrid()
            ' Both flags set together mark a brand new note. Add clears flagSubmit to keep the
            ' header, and Modify sets flagSaveUpdate instead.
            flagSubmit = True
            flagSave = True
            cmdAdd.Visible = True
            cmdModify.Visible = True
            cmdCancel.Visible = True
            cmdNew.Enabled = False
            CmdPrint.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdOk.Enabled = True
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            flagGridClick = False
            txtRemarks.Text = Remarks
            ' The date becomes today only if today lies inside the financial year from dtpFYear1
            ' to dtpFYear2. If today falls after dtpFYear2, the date control keeps its previous
            ' value.
            If MDIForm2.dtpFYear1.Value > MDIForm2.dtpToday.Text Or MDIForm2.dtpFYear2.Value < MDIForm2.dtpToday.Text Then
            Else
                DtpDate.Value = MDIForm2.dtpToday.Text
            End If
            cboMode.Text = SInvMode
            ' Focus goes to the first visible control in this order whose stop setting is "True".
            ' The details branch does not test visibility; it shows Panel1 itself. If no stop
            ' applies, cmdOk_Click runs at once, so the entry is confirmed with no further input.
            If cboAccountName.Visible = True And SalesStopAccountName = "True" Then
                cboAccountName.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                cboMode.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                cboSalesMan.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                txtTransport.Focus()
            ElseIf SalesStopDetails = "True" Then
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
        Else
            MsgPermision()
        End If
    End Sub
#End Region
#Region "ADD BUTTON EVENTS"
    ''' <summary>
    ''' Adds another line to the note already on screen. Only the line controls are cleared, so
    ''' header fields such as account and date stay as entered. Add, Modify and Cancel stay hidden
    ''' until the line is confirmed.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        txtDiscPercent.ReadOnly = False
        flagSubmit = False
        flagSave = True
        cmdOk.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        CmdPrint.Enabled = False
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False
        ClearControlsSave()
        flagGridClick = False
        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        If txtCode.Visible = True Then
            txtCode.Focus()
        Else
            cboProductName.Focus()
        End If
    End Sub
#End Region
#Region "UPDATE DELETED BATCH FULL SALE"
    ''' <summary>
    ''' Releases every batch used by this note's lines by setting Fullsale back to 'N' by BatchId.
    ''' Fullsale2 is reset by BatchNo2 and ProductId only when that line has a second batch number.
    ''' The shared BatchId, var and ProductId fields are overwritten, so afterwards they hold the
    ''' last row's values.
    ''' </summary>
    Private Sub UpdateDeletedBatchFullSale()
        Try
            mytable = ModFunction.getSQLResult("Select BatchId,BatchNo2,ProductId from tblCreditNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            For i = 0 To mytable.Rows.Count - 1
                BatchId = mytable.Rows(i)(0).ToString
                var = mytable.Rows(i)(1).ToString
                ProductId = mytable.Rows(i)(2).ToString
                getSQLResult("update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' ", False)
                If var <> "" Then
                    getSQLResult("update tblStockMaster set Fullsale2='N' where BatchNo2= '" & Replace(var, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                End If
            Next
        Catch ex As Exception
            ' Rows handled before an error stay updated, because each update runs on its own.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
#Region "DELETE BUTTON EVENTS"
    ''' <summary>
    ''' The recycle-bin setting chooses between DeleteMode and Delete. Both are reached only with
    ''' delete permission.
    ''' </summary>
    Private Sub cmdDelete_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If CreditNoteDelete = "True" Then
            If UseRecycleBin = "True" Then
                DeleteMode()
            Else
                Delete()
            End If
        Else
            MsgPermision()
        End If
    End Sub
#End Region
#Region "SEARCH INVOICE NO."
    ''' <summary>
    ''' txtInvNo is set to the searched number before the grid and master are reloaded, so the form
    ''' ends up showing that note's number even when no master row matches.
    ''' </summary>
    Private Sub SearchInvNo()
        Try
            txtInvNo.Text = txtSearch.Text
            fillgrid()
            loadindividualSubmit("select * from tblCreditNoteMaster where InvNo='" & Replace(txtSearch.Text, "'", "''") & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
#Region "SEARCH BUTTON EVENTS"
    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If CreditNoteSearch = "True" Then
            If txtSearch.Text <> "" Then
                txtSearch.Text = UCase(txtSearch.Text)
                ' The text is upper-cased first, so a typed "i42" is seen as already carrying the
                ' "I" prefix.
                var = Mid(txtSearch.Text, 1, 1)
                If cboDetailsFrom.Text = "Invoice" Then
                    If var <> "I" AndAlso IsNumeric(txtSearch.Text) Then
                        ' A bare number is padded to five digits and given the source letter, so
                        ' 42 with "Invoice" becomes I00042. Other text is searched as typed.
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "I" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    ' Same rule as for invoices, with the letter R: 7 becomes R00007. Text that
                    ' already starts with R, or is not numeric such as "R12", is left as typed. A
                    ' number longer than five digits keeps all its digits, so 123456 becomes
                    ' R123456.
                    If var <> "R" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "R" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    If var <> "C" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "C" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    If var <> "N" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "N" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    If var <> "P" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "P" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    If var <> "M" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "M" & txtSearch.Text
                    End If
                End If
                ' A source that matches none of the branches searches the upper-cased text
                ' unchanged.
                SearchInvNo()
            Else
                MsgBox("Please enter Inv. No ")
                txtSearch.Focus()
            End If
        Else
            MsgPermision()
        End If
    End Sub

#End Region
#Region "MODIFY BUTTON EVENTS"
    ''' <summary>
    ''' Puts the selected grid line into edit mode. Line controls are not cleared, so the current
    ''' values can be changed. flagGridClick True makes a following Cancel remove this line.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        txtDiscPercent.ReadOnly = False
        flagSubmit = False
        flagSaveUpdate = True
        cmdOk.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        CmdPrint.Enabled = False
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False
        flagGridClick = True
    End Sub
#End Region
#Region "CANCEL"
    ''' <summary>
    ''' When no grid line is selected, Cancel only sets flagGridClick. When a line is selected, it
    ''' deletes that line, reloads the grid, and deletes the whole note if no lines remain.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If flagGridClick = False Then
            flagGridClick = True

        Else
            DeleteProduct()
            fillgrid()
            ' The row count of the shared mytable, read just after fillgrid, decides whether the
            ' note still has lines.
            If mytable.Rows.Count = 0 Then
                Delete()
            Else
                ' After a line is removed, the item count, tax, amount in words and master totals
                ' are rebuilt from the remaining rows. flagSubmit is cleared first.
                flagSubmit = False
                CountItem()
                TaxCalculation()
                ' PayAmount is copied only after TaxCalculation, so NumToWord and Submit get the
                ' payable total recalculated without the removed line.
                PayAmount = txtPayableAmount.Text
                NumToWord()
                Submit()
                txtFormat()
            End If
            ' Runs in both branches. It uses the BatchId and ProductId left in the shared fields
            ' by the selected line, so that batch is no longer marked as fully sold.
            getSQLResult("update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'", False)
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False
            cmdCancel.Focus()
        End If
    End Sub
#End Region
#Region "CANCEL BUTTON EVENT"
    ''' <summary>
    ''' Removes the selected saved line. It does nothing when no product is shown or when Sl is 0,
    ''' which means the line has no saved serial. Otherwise it frees the batch, deletes the detail
    ''' row by InvNo and Sl, and clears the line controls.
    ''' </summary>
    Private Sub DeleteProduct()
        Try
            If cboProductName.Text = "" Then
                Exit Sub
            Else
                If Sl = 0 Then
                    Exit Sub
                Else
                    getSQLResult("Update tblStockMaster set FullSale= 'N' where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                    strQuery = "delete from tblCreditNoteDetails where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' and Sl=" & Sl & " "
                    getSQLResult(strQuery, False)
                    ClearControlsSave()
                End If
            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
#Region "FIRST BUTTON EVENTS"
    ''' <summary>
    ''' MoveFirst positions the form on the first note, and the grid and master are then reloaded
    ''' for whatever number it put in txtInvNo.
    ''' </summary>
    Private Sub CmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        MoveFirst()
        fillgrid()
        loadindividualSubmit("select * from tblCreditNoteMaster  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
        txtFormat()
    End Sub
#End Region

    ''' <summary>
    ''' Enter moves focus forward from the account to the next enabled stop. The order differs from
    ''' New: CB comes before Qty, discount comes after scheme discount, and the details panel uses
    ''' SalesStopA1. Left returns to the date, and F11 jumps to the source selector.
    ''' </summary>
    Private Sub cboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboMode.Visible = True And SalesStopMode = "True" Then
                cboMode.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                cboSalesMan.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                txtTransport.Focus()
            ElseIf SalesStopA1 = "True" Then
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
            Else
                cmdOk_Click(Me, e)

            End If
        End If
        If e.KeyCode = Keys.Left Then
            DtpDate.Focus()
        End If
        If e.KeyCode = (Keys.F11) Then
            cboDetailsFrom.Focus()
        End If
    End Sub
#End Region

#Region "ACCOUNT STATUS"
    ''' <summary>
    ''' Sets the due date from the account's credit days and refreshes the balance.
    ''' loadindividualAccountName2 must run before CreditDays is read. With a date of the 10th and
    ''' CreditDays "15", the due date is the 25th. A value of "0" falls back to 30 days.
    ''' </summary>
    Private Sub checkAccountStatus()
        CurrentBalance()
        Dim Days As Integer
        strQuery = "select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "'  "
        loadindividualAccountName2(strQuery)
        If CreditDays <> "0" Then
            Days = CInt(CreditDays)
            dtpDueDate.Value = DateAdd(DateInterval.Day, Days, DtpDate.Value)
        Else
            Days = CInt("30")
            dtpDueDate.Value = DateAdd(DateInterval.Day, Days, DtpDate.Value)
        End If

        ' The account name is changed to proper case, so "RAM TRADERS" becomes "Ram Traders",
        ' before CurrentBalance runs a second time on the reformatted name.
        cboAccountName.Text = StrConv((cboAccountName.Text), vbProperCase, 3)
        CurrentBalance()

    End Sub
#End Region 'ACCOUNT STATUS
End Class
