' Drives data entry, record browsing and receipt printing on the cash book form. Enter, Up and
' Left keys move focus along a fixed field order. That order branches on the payment mode in
' cboMode and on whether txtDebit or txtCredit is read-only. VisibleOk shows or relabels the bank
' fields for the chosen mode. The amount boxes share the form-level nonNumberEntered flag: each
' KeyDown sets it and the KeyPress that follows discards the character. Browse buttons build
' EntryNo values as "M" plus seven digits for loadindividual, and printing writes header text into
' tblCompany before each Print call.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO

Partial Public Class frmCashBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Apostrophes in the account name are doubled so the name stays one SQL string literal. Groupp
    ''' and AccountNo are copied from AcGroup and AcNo only after the lookup call. CurrentBalance
    ''' runs before CBalance and DrCr are shown, so the balance box reflects the newly selected
    ''' account.
    ''' </summary>
    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        loadindividualAcName("Select * from tblAccountMaster where AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'")
        Groupp = AcGroup
        AccountNo = AcNo
        CurrentBalance()
        txtCurrBalance.Text = CBalance & " " & DrCr
    End Sub

    ''' <summary>
    ''' The audio prompt plays only when the BackgroundMusic setting is the exact string "True" and
    ''' the file exists; the list then opens so the user can pick with the arrow keys.
    ''' </summary>
    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\AccountNameS.mp3"
            If File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
        cboAccountName.DroppedDown = True
    End Sub

    Private Sub txtDebit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDebit.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\DebitAmountT.mp3"
            If File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub

    ''' <summary>
    ''' A key counts as non-numeric unless it is a top-row digit without Shift, a numpad digit,
    ''' Backspace or the numpad Decimal key. For example, Shift+5 fails the first group through
    ''' e.Shift and is not a numpad digit, so it is flagged. The main-keyboard period is also
    ''' flagged; only numpad Decimal passes.
    ''' </summary>
    Private Sub txtDebit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDebit.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift) AndAlso _
        (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
            If e.KeyCode <> Keys.Back Then
                If e.KeyCode <> Keys.Decimal Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' Enter skips the credit box when it is read-only and goes straight to the discount box.
        If e.KeyCode = Keys.Enter Then
            txtformat()
            If txtCredit.ReadOnly = True Then
                txtDisc.Focus()
            Else
                txtCredit.Focus()
            End If
        End If
        If e.KeyCode = Keys.Up Then
            txtformat()
            cboMode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' KeyPress fires after KeyDown for the same key, so the flag set there decides whether this
    ''' character is swallowed.
    ''' </summary>
    Private Sub txtDebit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDebit.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub dtpDated_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDated.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\DateT.mp3"
            If File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub

    Private Sub dtpDated_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDated.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' With ExitAlert "True", the form closes only if Answer equals Yes after MsgExitWindow;
    ''' otherwise it closes without asking.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Close()
                Dispose()
            End If
        Else
            Close()
            Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Restoring CmdExit as CancelButton undoes cmdGrid, so Escape exits the form again instead of
    ''' hiding the grid.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        cmdExcel.Visible = False
        Me.CancelButton = CmdExit
    End Sub

    Private Sub cboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then cboMode.Focus()
        If e.KeyCode = Keys.Left Then dtpDated.Focus()
    End Sub

    ''' <summary>
    ''' Access depends on the CashBookGrid setting string. While the grid is shown, Escape goes to
    ''' cmdClose and hides it.
    ''' </summary>
    Private Sub cmdGrid_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        If CashBookGrid = "True" Then
            gridView.Visible = True
            cmdClose.Visible = True
            cmdExcel.Visible = True
            txtMsg.Text = ""
            fillgrid()
            Me.CancelButton = cmdClose
            gridView.Focus()
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Enters edit mode: fields become editable and flagUpdate is set, and every toolbar button
    ''' except Save is disabled until cmdOut or a save path restores them.
    ''' </summary>
    Private Sub CmdUpdate_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click
        If CashBookUpdate = "True" Then
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            flagUpdate = True
            flagInsert = False
            CmdNew.Enabled = False
            CmdUpdate.Enabled = False
            CmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdPrint.Enabled = False
            cmdSave.Enabled = True
            txtMsg.Text = ""
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' With UseRecycleBin "True", the entry goes through DeleteMode; otherwise delete is called
    ''' directly.
    ''' </summary>
    Private Sub CmdDelete_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDelete.Click
        If CashBookDelete = "True" Then
            If UseRecycleBin = "True" Then
                DeleteMode()
            Else
                delete()
            End If
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Restores the browse state that CmdUpdate left: the toolbar is re-enabled, Save is disabled
    ''' and the panel fields go back to read-only. flagUpdate and flagInsert are left as they are.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        CmdNew.Enabled = True
        CmdUpdate.Enabled = True
        CmdDelete.Enabled = True
        cmdGrid.Enabled = True
        CmdExit.Enabled = True
        cmdPrint.Enabled = True
        cmdSave.Enabled = False
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)
    End Sub

    ''' <summary>
    ''' Both a click and a change of current cell call GridClick, so moving through the grid by
    ''' keyboard also loads the row.
    ''' </summary>
    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub

    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub

    ''' <summary>
    ''' Opening the list on focus lets the mode be chosen straight from the keyboard during
    ''' Enter-driven entry.
    ''' </summary>
    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\ModeS.mp3"
            If File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
        cboMode.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Cash, Credit Note, Debit Note and Goods have no bank details, so Enter goes to an amount
    ''' box. Any other mode text goes to txtBank first.
    ''' </summary>
    Private Sub cboMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboMode.Text = "Cash" Or cboMode.Text = "Credit Note" Or cboMode.Text = "Debit Note" Or cboMode.Text = "Goods" Then
                If txtDebit.ReadOnly = True Then
                    txtCredit.Focus()
                Else
                    txtDebit.Focus()
                End If
            Else
                txtBank.Focus()
            End If
        End If
        If e.KeyCode = Keys.Left Then cboAccountName.Focus()
    End Sub

    ''' <summary>
    ''' The bank name is stored in upper case once Enter confirms it.
    ''' </summary>
    Private Sub txtBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBank.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBank.Text = UCase(txtBank.Text)
            txtChqNo.Focus()
        End If
        If e.KeyCode = Keys.Up Then cboMode.Focus()
    End Sub

    ''' <summary>
    ''' The cheque, DD, UTR or reference number is upper-cased on Enter, as the bank name is.
    ''' </summary>
    Private Sub txtChqNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChqNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtChqNo.Text = UCase(txtChqNo.Text)
            txtChqDate.Focus()
        End If
        If e.KeyCode = Keys.Up Then txtBank.Focus()
    End Sub

    Private Sub txtCredit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCredit.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\CreditAmountT.mp3"
            If File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as txtDebit. Up returns to the debit box unless it is read-only, and then to
    ''' the mode box.
    ''' </summary>
    Private Sub txtCredit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCredit.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift) AndAlso _
        (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
            If e.KeyCode <> Keys.Back Then
                If e.KeyCode <> Keys.Decimal Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtformat()
            txtDisc.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtformat()
            If txtDebit.ReadOnly = True Then
                cboMode.Focus()
            Else
                txtDebit.Focus()
            End If
        End If
    End Sub

    Private Sub txtRemarks_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\RemarksT.mp3"
            If File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub

    ''' <summary>
    ''' Enter saves the entry by calling the Save button handler directly with these key arguments.
    ''' Up goes back to the adjust-in-bank list only for the bank modes, matching the forward path
    ''' from txtDisc.
    ''' </summary>
    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then Call CmdSave_Click(Me, e)
        If e.KeyCode = Keys.Up Then
            If cboMode.Text = "Cheque" Or cboMode.Text = "Draft" Or cboMode.Text = "NEFT" Or cboMode.Text = "RTGS" Or cboMode.Text = "Fund Transfer" Then
                cboAdjustInBank.Focus()
            Else
                txtDisc.Focus()
            End If
        End If
    End Sub

    Private Sub txtCredit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCredit.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtDisc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisc.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\DiscT.mp3"
            If File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub

    ''' <summary>
    ''' Enter and Up both copy txtDisc into PayAmount and show InWords after NumToWord, so the words
    ''' label follows this box. On Enter, focus goes to cboAdjustInBank for a bank mode, then to
    ''' cboAdjustInvNo if that box is visible, else to remarks.
    ''' </summary>
    Private Sub txtDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift) _
       AndAlso (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
            If e.KeyCode <> Keys.Back Then
                If e.KeyCode <> Keys.Decimal Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtformat()
            PayAmount = txtDisc.Text
            NumToWord()
            lblInWords.Text = InWords
            If cboAdjustInBank.Visible = True Then
                If cboMode.Text = "Cheque" Or cboMode.Text = "Draft" Or cboMode.Text = "NEFT" Or cboMode.Text = "RTGS" Or cboMode.Text = "Fund Transfer" Then
                    cboAdjustInBank.Focus()
                Else
                    txtRemarks.Focus()
                End If
            ElseIf cboAdjustInvNo.Visible = True Then
                cboAdjustInvNo.Focus()
            Else
                txtRemarks.Focus()
            End If
        End If
        If e.KeyCode = Keys.Up Then
            txtformat()
            PayAmount = txtDisc.Text
            NumToWord()
            lblInWords.Text = InWords
            If txtDebit.ReadOnly = True Then
                txtCredit.Focus()
            Else
                txtDebit.Focus()
            End If
        End If
    End Sub

    Private Sub txtDisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDisc.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Jumps to the highest EntryNo value in tblCashBook as returned by max.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        mytable = getSQLResult("Select max(EntryNo) from tblCashBook ", False)
        loadindividual("Select * from tblCashBook where EntryNo='" & mytable.Rows(0).Item(0).ToString & "'")
    End Sub

    ''' <summary>
    ''' Jumps to the lowest EntryNo value as returned by min.
    ''' </summary>
    Private Sub cmdFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        mytable = getSQLResult("Select min(EntryNo) from tblCashBook ", False)
        loadindividual("Select * from tblCashBook where EntryNo='" & mytable.Rows(0).Item(0).ToString & "'")
    End Sub

    ''' <summary>
    ''' Drops the first character (the "M" prefix) from both the highest and the current EntryNo,
    ''' then steps by one only while the current number is below the highest. For example,
    ''' "M0000041" with a highest of "M0000057" gives 41 &lt; 57, so the box becomes "M" &amp;
    ''' Format(42, "0000000") = "M0000042". At the last entry the same entry is reloaded. The number
    ''' is stepped, not looked up, so a missing number is queried as it stands.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        mytable = getSQLResult("Select max(EntryNo) from tblCashBook ", False)
        Dim Var2 As String
        Var2 = mytable.Rows(0).Item(0).ToString
        Var2 = Mid(Var2, 2, Var2.Length)

        Var1 = txtEntryNo.Text
        Var1 = Mid(Var1, 2, Var1.Length)

        If Val(Var1) < Val(Var2) Then
            Var1 = txtEntryNo.Text
            txtEntryNo.Text = Mid(Var1, 2, Var1.Length)
            txtEntryNo.Text = "M" & Format(CDec(Val(txtEntryNo.Text) + 1), "0000000")
        End If
        loadindividual("Select * from tblCashBook where EntryNo='" & txtEntryNo.Text & "'")
    End Sub

    ''' <summary>
    ''' Mirror of cmdNext against the lowest EntryNo. It steps down by one only while above it, e.g.
    ''' "M0000010" becomes "M0000009".
    ''' </summary>
    Private Sub cmdPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        mytable = getSQLResult("Select min(EntryNo) from tblCashBook ", False)
        Dim Var2 As String
        Var2 = mytable.Rows(0).Item(0).ToString
        Var2 = Mid(Var2, 2, Var2.Length)

        Var1 = txtEntryNo.Text
        Var1 = Mid(Var1, 2, Var1.Length)

        If Val(Var1) > Val(Var2) Then
            Var1 = txtEntryNo.Text
            txtEntryNo.Text = Mid(Var1, 2, Var1.Length)
            txtEntryNo.Text = "M" & Format(CDec(Val(txtEntryNo.Text) - 1), "0000000")
        End If
        loadindividual("Select * from tblCashBook where EntryNo='" & txtEntryNo.Text & "'")
    End Sub

    ''' <summary>
    ''' Input is upper-cased first, so a leading "m" also counts as an entry number. Text starting
    ''' with "M" is used as typed, with quotes doubled. Plain numbers are padded, e.g. "57" becomes
    ''' "M0000057". Anything else asks for a receipt number.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If txtSearch.Text <> "" Then
            txtSearch.Text = UCase(txtSearch.Text)
            Var1 = Mid(txtSearch.Text, 1, 1)
            If Var1 = "M" Then
                loadindividual("Select * from tblCashBook where EntryNo='" & Replace(txtSearch.Text, "'", "''") & "'")
            ElseIf IsNumeric(txtSearch.Text) Then
                txtSearch.Text = "M" & Format(CDec(txtSearch.Text), "0000000")
                loadindividual("Select * from tblCashBook where EntryNo='" & txtSearch.Text & "'")
            Else
                MsgBox("Please enter Receipt. No ")
                txtSearch.Focus()
            End If
        Else
            MsgBox("Please enter Receipt. No ")
            txtSearch.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Pages and DF are set before LoadPrintingSetting, and FH1 is written before any copy prints.
    ''' With DuplicateCopies "True", FH2 is rewritten between two Print calls. Each Print re-queries
    ''' tblCompany, so the first copy carries "Original Copy" and the second carries "Duplicate
    ''' Copy".
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If CashBookPrint = "True" Then
            Pages = "Cash Book"
            DF = cboCategory.Text
            LoadPrintingSetting()
            getSQLResult("Update tblCompany set FH1='Receipt'", False)
            If DuplicateCopies = "True" Then
                getSQLResult("Update tblCompany set FH2='Original Copy'", False)
                Print()
                getSQLResult("Update tblCompany set FH2='Duplicate Copy'", False)
                Print()
            Else
                getSQLResult("Update tblCompany set FH2=''", False)
                Print()
            End If
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Fills one DataSet with two tables and sends it to the report's first table. QryCashBook
    ''' joins tblCompany with no condition against the current tblCashBook entry, so every row
    ''' carries the company columns, including FH1 and FH2. QryCompany holds tblCompany alone. The
    ''' viewer is shown and then sent to the printer. Any exception is reported in a message box
    ''' instead of propagating.
    ''' </summary>
    Private Sub Print()
        Try
            Dim objRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
            objRpt = New CryCashBook001

            Dim pForm As New frmReport
            strQuery1 = "SELECT * FROM tblCompany, tblCashBook where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "'"
            strQuery2 = "SELECT * FROM tblCompany"

            Dim ds As New DataSet

            report1 = New OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(ds, "QryCashBook")
            report1.Dispose()

            report2 = New OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()

            ds.Dispose()
            objRpt.Database.Tables(0).SetDataSource(ds)

            pForm.CRV1.ReportSource = objRpt
            pForm.CRV1.RefreshReport()
            pForm.Show()
            pForm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sets the form layout for the mode text. Cash hides every bank field. Credit Note, Debit Note
    ''' and Goods show only the number box, labelled "Ref No.". Cheque, Draft, NEFT, RTGS and Fund
    ''' Transfer show bank name, number, date, charges and the adjust list, with labels per mode.
    ''' Each recognised mode clears cboAdjustInBank, and any other text leaves the layout unchanged.
    ''' </summary>
    Private Sub VisibleOk()
        If cboMode.Text = "Cash" Then
            lblBankName.Visible = False
            txtBank.Visible = False
            lblChqNo.Visible = False
            txtChqNo.Visible = False
            lblChqDate.Visible = False
            txtChqDate.Visible = False
            lblBankCharges.Visible = False
            txtBankCharges.Visible = False
            lblAdjustInBank.Visible = False
            cboAdjustInBank.Visible = False
            cboAdjustInBank.Text = ""
            chkChequeReturn.Visible = False


        ElseIf cboMode.Text = "Credit Note" Or cboMode.Text = "Debit Note" Or cboMode.Text = "Goods" Then
            lblBankName.Visible = False
            txtBank.Visible = False
            lblChqNo.Visible = True
            txtChqNo.Visible = True
            lblChqDate.Visible = False
            txtChqDate.Visible = False
            lblBankCharges.Visible = False
            txtBankCharges.Visible = False
            lblAdjustInBank.Visible = False
            cboAdjustInBank.Visible = False
            cboAdjustInBank.Text = ""
            chkChequeReturn.Visible = False

            lblChqNo.Text = "Ref No."

        ElseIf cboMode.Text = "Cheque" Then

            lblBankName.Visible = True
            txtBank.Visible = True
            lblChqNo.Visible = True
            txtChqNo.Visible = True
            lblChqDate.Visible = True
            txtChqDate.Visible = True
            lblBankCharges.Visible = True
            txtBankCharges.Visible = True
            lblAdjustInBank.Visible = True
            cboAdjustInBank.Visible = True

            lblBankName.Text = "Bank Name"
            lblChqNo.Text = "Cheque No."
            lblChqDate.Text = "Cheque Date."
            lblBankCharges.Text = "Bank Charges"
            lblAdjustInBank.Text = "Adjust in Bank"

            cboAdjustInBank.Text = ""
            chkChequeReturn.Visible = True

        ElseIf cboMode.Text = "Draft" Then
            lblBankName.Visible = True
            txtBank.Visible = True
            lblChqNo.Visible = True
            txtChqNo.Visible = True
            lblChqDate.Visible = True
            txtChqDate.Visible = True
            lblBankCharges.Visible = True
            txtBankCharges.Visible = True
            lblAdjustInBank.Visible = True
            cboAdjustInBank.Visible = True

            lblBankName.Text = "Bank Name"
            lblChqNo.Text = "DD No."
            lblChqDate.Text = "DD Date."
            lblBankCharges.Text = "Bank Charges"
            lblAdjustInBank.Text = "Adjust in Bank"

            cboAdjustInBank.Text = ""
            chkChequeReturn.Visible = False

        ElseIf cboMode.Text = "NEFT" Then
            lblBankName.Visible = True
            txtBank.Visible = True
            lblChqNo.Visible = True
            txtChqNo.Visible = True
            lblChqDate.Visible = True
            txtChqDate.Visible = True
            lblBankCharges.Visible = True
            txtBankCharges.Visible = True
            lblAdjustInBank.Visible = True
            cboAdjustInBank.Visible = True

            lblBankName.Text = "Bank Name"
            lblChqNo.Text = "UTR No."
            lblChqDate.Text = "UTR Date."
            lblBankCharges.Text = "Bank Charges"
            lblAdjustInBank.Text = "Adjust in Bank"

            cboAdjustInBank.Text = ""
            chkChequeReturn.Visible = False

        ElseIf cboMode.Text = "RTGS" Then
            lblBankName.Visible = True
            txtBank.Visible = True
            lblChqNo.Visible = True
            txtChqNo.Visible = True
            lblChqDate.Visible = True
            txtChqDate.Visible = True
            lblBankCharges.Visible = True
            txtBankCharges.Visible = True
            lblAdjustInBank.Visible = True
            cboAdjustInBank.Visible = True

            lblBankName.Text = "Bank Name"
            lblChqNo.Text = "UTR No."
            lblChqDate.Text = "UTR Date."
            lblBankCharges.Text = "Bank Charges"
            lblAdjustInBank.Text = "Adjust in Bank"

            cboAdjustInBank.Text = ""
            chkChequeReturn.Visible = False
        ElseIf cboMode.Text = "Fund Transfer" Then
            lblBankName.Visible = True
            txtBank.Visible = True
            lblChqNo.Visible = True
            txtChqNo.Visible = True
            lblChqDate.Visible = True
            txtChqDate.Visible = True
            lblBankCharges.Visible = True
            txtBankCharges.Visible = True
            lblAdjustInBank.Visible = True
            cboAdjustInBank.Visible = True

            lblBankName.Text = "Bank Name"
            lblChqNo.Text = "Ref. No."
            lblChqDate.Text = "Ref. Date."
            lblBankCharges.Text = "Bank Charges"
            lblAdjustInBank.Text = "Adjust in A/c"

            cboAdjustInBank.Text = ""
            chkChequeReturn.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Running the layout on LostFocus also covers a mode typed into the box, which need not raise
    ''' SelectedIndexChanged. This also clears cboAdjustInBank each time focus leaves the mode box.
    ''' </summary>
    Private Sub cboMode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.LostFocus
        VisibleOk()
    End Sub

    Private Sub cboMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged
        VisibleOk()
    End Sub

    ''' <summary>
    ''' Same key filter as the amount boxes. Enter refreshes the words label from the charges and
    ''' moves to whichever of debit or credit is editable, and Up returns to the cheque date.
    ''' </summary>
    Private Sub txtBankCharges_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBankCharges.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift) AndAlso _
        (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
            If e.KeyCode <> Keys.Back Then
                If e.KeyCode <> Keys.Decimal Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtformat()
            PayAmount = txtBankCharges.Text
            NumToWord()
            lblInWords.Text = InWords
            If txtDebit.ReadOnly = True Then
                txtCredit.Focus()
            Else
                txtDebit.Focus()
            End If
        End If
        If e.KeyCode = Keys.Up Then
            txtformat()
            PayAmount = txtBankCharges.Text
            NumToWord()
            lblInWords.Text = InWords
            txtChqDate.Focus()
        End If
    End Sub

    Private Sub txtBankCharges_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBankCharges.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Continues the bank-detail chain: Enter goes on to bank charges, and Up goes back to the
    ''' number box.
    ''' </summary>
    Private Sub txtChqDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChqDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBankCharges.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtChqNo.Focus()
        End If
    End Sub

    Private Sub cboAdjInBank_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAdjustInBank.GotFocus
        cboAdjustInBank.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves on to remarks, and Left returns to the discount box, reversing the path taken
    ''' from txtDisc.
    ''' </summary>
    Private Sub cboAdjInBank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAdjustInBank.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRemarks.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtDisc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The chosen category is read as DF when the receipt is printed.
    ''' </summary>
    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cboCategory.DroppedDown = True
    End Sub
End Class
