' Drives the debit note form's command buttons and keyboard movement: starting a new note, adding
' or modifying a line, cancelling a line, deleting, searching and jumping to the first note. The
' handlers share form-level flags (flagSubmit, flagSave, flagSaveUpdate, flagGridClick) and shared
' fields (BatchId, ProductId, Sl, mytable), so what one button sets decides what a later button
' does. Focus moves along chains of SalesStop settings, each compared with the string "True": the
' first field that is visible and has its setting on gets focus. When lines are removed, the
' matching tblStockMaster rows get their Fullsale markers set back to 'N'. SQL text is built by
' concatenation, with single quotes doubled in each value.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

#Region "Variable"

#End Region

#Region "Control Events"

    ''' <summary>
    ''' Runs only when the DebitNoteNew setting is "True"; otherwise MsgPermision is shown and
    ''' nothing else happens.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        If DebitNoteNew = "True" Then
            txtDiscPercent.ReadOnly = False
            gridBatch.Visible = False
            ' With VaccantInv on, VaccantInvNo tries first, and AutoCodeInvNo runs only if
            ' FlagVaccantInvNo is still False afterwards. With it off, AutoCodeInvNo always
            ' assigns the number.
            If VaccantInv = "True" Then
                VaccantInvNo()
                If FlagVaccantInvNo = False Then
                    AutoCodeInvNo()
                End If
            Else
                AutoCodeInvNo()
            End If
            ' Both the line entry controls and the header controls are cleared, and the grid is
            ' refilled only after a number has been assigned.
            ClearControlsSave()
            ClearControlsSubmit()
            fillgrid()
            flagSubmit = True
            flagSave = True
            cmdAdd.Visible = True
            cmdModify.Visible = True
            cmdCancel.Visible = True
            ' While a new note is being entered, only Ok stays enabled; New, Print, Update, Delete
            ' and the four navigation buttons stay disabled until some other handler turns them
            ' back on.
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
            ' Today's date is parsed from MDIForm2.dtpToday.Text. It is copied into DtpDate only
            ' when it falls between dtpFYear1 and dtpFYear2, ends included. Outside that range the
            ' empty Then branch leaves DtpDate unchanged.
            If MDIForm2.dtpFYear1.Value > CDate(MDIForm2.dtpToday.Text) Or MDIForm2.dtpFYear2.Value < CDate(MDIForm2.dtpToday.Text) Then
            Else
                DtpDate.Value = CDate(MDIForm2.dtpToday.Text)
            End If
            cboMode.Text = SInvMode
            ' The first visible field whose SalesStop setting is "True" gets focus. The details
            ' step checks only SalesStopDetails, with no visibility test, and shows Panel1 before
            ' focusing txtA1.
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
                ' When no stop is enabled, cmdOk_Click runs at once, with this form as sender and
                ' the click's event args.
                cmdOk_Click(Me, eventArgs)
            End If
        Else
            MsgPermision()
        End If
    End Sub


    ''' <summary>
    ''' Prepares another line on the open note. Only the line controls are cleared, so the header
    ''' keeps its values. flagSubmit is set False and flagSave True, and Add, Modify and Cancel stay
    ''' hidden until another handler shows them again.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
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
        ' Focus goes to the code box if it is shown, otherwise to the product name.
        If txtCode.Visible = True Then
            txtCode.Focus()
        Else
            cboProductName.Focus()
        End If
    End Sub


    ''' <summary>
    ''' For each detail row of the current InvNo, sets Fullsale to 'N' on the stock row with that
    ''' BatchId. When the row has a BatchNo2, it also sets Fullsale2 to 'N' on the rows matching
    ''' that BatchNo2 and ProductId.
    ''' </summary>
    Private Sub UpdateDeletedBatchFullSale()
        Dim x As String
        Try


            mytable = getSQLResult("Select BatchId,BatchNo2,ProductId from tblDebitNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            For i = 0 To mytable.Rows.Count - 1
                ' The loop writes into the shared BatchId and ProductId fields, so after it ends
                ' they hold the last row's values. An exception shows a message and stops the
                ' remaining rows.
                BatchId = mytable.Rows(i).Item(0).ToString
                x = mytable.Rows(i).Item(1).ToString
                ProductId = mytable.Rows(i).Item(2).ToString
                getSQLResult("update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' ", False)
                ' Skipping an empty BatchNo2 keeps the update from matching every stock row of the
                ' product whose BatchNo2 is blank.
                If x <> "" Then
                    getSQLResult("update tblStockMaster set Fullsale2='N' where BatchNo2= '" & Replace(x, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Requires DebitNoteDelete to be "True". With UseRecycleBin on, DeleteMode handles the note;
    ''' otherwise Delete is called.
    ''' </summary>
    Private Sub cmdDelete_Click1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        If DebitNoteDelete = "True" Then
            If UseRecycleBin = "True" Then
                DeleteMode()
            Else
                Delete()
            End If
        Else
            MsgPermision()
        End If

    End Sub


    ''' <summary>
    ''' The search text is copied into txtInvNo before fillgrid runs. The header is then loaded with
    ''' a query on the same number, and any exception is shown in a message box.
    ''' </summary>
    Private Sub SearchInvNo()
        Try

            txtInvNo.Text = txtSearch.Text
            fillgrid()
            loadindividualSubmit("select * from tblDebitNoteMaster where InvNo='" & Replace(txtSearch.Text, "'", "''") & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Requires DebitNoteSearch to be "True". The text is uppercased before the prefix test, so
    ''' "i12" becomes "I12" and is searched as typed, without padding.
    ''' </summary>
    Private Sub CmdSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSearch.Click
        If DebitNoteSearch = "True" Then
            If txtSearch.Text <> "" Then
                txtSearch.Text = UCase(txtSearch.Text)
                ' A number that does not start with the prefix letter for the chosen source is
                ' padded to five digits and prefixed: "12" under Invoice becomes "I00012". Other
                ' text is searched as typed.
                Dim x As String = Mid(txtSearch.Text, 1, 1)
                If cboDetailsFrom.Text = "Invoice" Then
                    If x <> "I" AndAlso IsNumeric(txtSearch.Text) Then
                        ' Numbers with more than five digits keep all their digits ("123456"
                        ' becomes "I123456"). CInt rounds decimals, so "12.6" becomes "I00013". A
                        ' source not listed here leaves the text unchanged.
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "I" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    If x <> "R" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "R" & txtSearch.Text
                    End If

                ElseIf cboDetailsFrom.Text = "Challan" Then
                    If x <> "C" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "C" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    If x <> "N" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "N" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    If x <> "P" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "P" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    If x <> "M" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = "M" & txtSearch.Text
                    End If
                End If


                ' SearchInvNo uses txtSearch as rewritten above.
                SearchInvNo()
            Else
                MsgBox("Please enter Inv. No ")
                txtSearch.Focus()
            End If
        Else
            MsgPermision()
        End If
    End Sub


    ''' <summary>
    ''' Works like Add, but it sets flagSaveUpdate instead of flagSave and leaves the line controls
    ''' filled for editing. Setting flagGridClick True lets the next Cancel press remove that line.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModify.Click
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

    ''' <summary>
    ''' When flagGridClick is False, a press only sets it to True; the next press then takes the
    ''' removal branch.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        If flagGridClick = False Then
            flagGridClick = True
        Else
            ' After the line is deleted and the grid refilled, an empty mytable sends the whole
            ' note to Delete. Otherwise the note is recounted, its tax recomputed and saved again
            ' through Submit.
            DeleteProduct()
            fillgrid()
            If mytable.Rows.Count = 0 Then
                Delete()
            Else
                flagSubmit = False
                ' The payable amount is read into PayAmount only after CountItem and
                ' TaxCalculation have run, so the amount in words and the saved note use the
                ' recomputed figure.
                CountItem()
                TaxCalculation()
                PayAmount = txtPayableAmount.Text
                NumToWord()
                Submit()
                txtFormat()
            End If

            ' Runs in both branches and uses the shared BatchId and ProductId. Unlike
            ' DeleteProduct's update, it matches on ProductId as well as BatchId.
            getSQLResult("update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'", False)
            ' Navigation stays disabled after a removal, and focus returns to Cancel so that a
            ' further line can be removed.
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False
            cmdCancel.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless a product name is shown and Sl is set. Otherwise it resets the batch's
    ''' Fullsale, deletes the detail row matched by InvNo and Sl, and clears the line controls.
    ''' </summary>
    Private Sub DeleteProduct()
        Try
            If cboProductName.Text <> "" Then
                If Sl <> Nothing Then
                    getSQLResult("Update tblStockMaster set FullSale= 'N' where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                    ' Sl is joined without quotes, so its value goes into the SQL as a number.
                    strQuery = "delete from tblDebitNoteDetails where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' and Sl=" & Sl & " "
                    getSQLResult(strQuery, False)
                    ClearControlsSave()
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' MoveFirst runs first; the grid and the header are then loaded for whatever number txtInvNo
    ''' holds after it, and txtFormat formats the result.
    ''' </summary>
    Private Sub CmdFirst_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFirst.Click
        MoveFirst()
        fillgrid()
        loadindividualSubmit("select * from tblDebitNoteMaster  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
        txtFormat()
    End Sub

    ''' <summary>
    ''' Enter follows a focus chain like the one in cmdNew, but it starts after the account name.
    ''' Its details step checks SalesStopA1 rather than SalesStopDetails, txtCB comes before txtQty,
    ''' and txtDisc comes after the scheme discount.
    ''' </summary>
    Private Sub cboAccountName_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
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
                cmdOk_Click(Me, eventArgs)
            End If
        End If

        ' Left goes back to the date and F11 jumps to cboDetailsFrom. The key tests are separate
        ' Ifs, so each key triggers only its own branch.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            DtpDate.Focus()
        End If
        If eventArgs.KeyCode = System.Windows.Forms.Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' CurrentBalance runs before and after the account row is loaded through
    ''' loadindividualAccountName2.
    ''' </summary>
    Private Sub checkAccountStatus()
        Call CurrentBalance()
        strQuery = "select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "'  "
        loadindividualAccountName2(strQuery)

        ' The due date is DtpDate plus CreditDays, with "0" replaced by 30. For example, "15"
        ' gives a due date 15 days after the note date, and "0" gives 30 days.
        If CreditDays <> "0" Then
            Dim CreditDays1 As Integer = CInt(CreditDays)
            dtpDueDate.Value = DateAdd(DateInterval.Day, CreditDays1, DtpDate.Value)
        Else
            Dim CreditDays1 As Integer = CInt("30")
            dtpDueDate.Value = DateAdd(DateInterval.Day, CreditDays1, DtpDate.Value)
        End If
        ' ProperCase capitalises each word, so "abc traders" becomes "Abc Traders".
        cboAccountName.Text = StrConv(cboAccountName.Text, VbStrConv.ProperCase, 3)

        CurrentBalance()
    End Sub


    Private Sub cboProductName_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Enter on an empty product name returns only when txtCurrentQty is not "0". With a
            ' quantity of "0", the product search still runs.
            If cboProductName.Text = "" And txtCurrentQty.Text <> "0" Then
                Exit Sub
            End If
            ' For this company nature the product lookup and batch grid are skipped, and focus
            ' goes straight to the first batch box.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                cboBatchNo1.Focus()
                Exit Sub
            End If

            SearchProductFromProductMaster()
            fillgridBatch()

            ' Both batch lists are filled from the stock rows of the shared ProductId, ordered by
            ' BatchId, so their entries appear in the same batch order.
            FillCombo(cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo1", "")
            FillCombo(cboBatchNo2, conSoft, "Select BatchNo2 from tblStockMaster where ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo2", "")

            ' Making cmdVisible the form's CancelButton means Escape clicks it while the batch
            ' grid is open.
            CancelButton = cmdVisible

            gridBatch.Visible = True
            cmdVisible.Visible = True
            gridBatch.Focus()

        End If
        ' Left walks the fields backwards: A5 down to A1 with Panel1 shown, then transport,
        ' salesman and mode with Panel1 hidden. If none of those applies, focus ends on the
        ' account name.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            If SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA1 = "True" Then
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
        ' F8 and F9 show Panel1 together with the company or composition selector, then focus that
        ' selector.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.F8 Then
            Panel1.Visible = True
            lblCompany2.Visible = True
            cboCompany.Visible = True
            cboCompany.Focus()
        End If
        If eventArgs.KeyCode = System.Windows.Forms.Keys.F9 Then
            Panel1.Visible = True
            lblComposition.Visible = True
            cboComposition.Visible = True
            cboComposition.Focus()
        End If


    End Sub

#End Region

End Class
