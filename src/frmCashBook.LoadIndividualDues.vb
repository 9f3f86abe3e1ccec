' Form logic for a cash book: it loads a stored entry and its account into the form fields,
' validates and saves a new entry with its GST split, deletes entries together with their
' adjustment rows, and recomputes paid flags on dues. State is shared through form-level variables
' rather than parameters. AcNo, AcGroup, DuesAdjust and the GSTIN/State fields are filled by
' loadindividual and loadindividualAcName, and then read by the save, delete and dues code. For
' that reason an account lookup has to run before any step that checks the group or the account
' number. All SQL is built by string concatenation, with each single quote doubled.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports vb = Microsoft.VisualBasic
Partial Public Class frmCashBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows only the first row the query returns, copying its company, invoice number and amount
    ''' into the adjustment fields. When no row matches, those three fields are blanked.
    ''' </summary>
    Private Sub loadAdjust(ByVal strsql As String)
        Try
            Dim dtr As DataRow
            Dim ds As New DataSet
            ds.Clear()
            Dim dad As New OleDbDataAdapter(strsql, conSoft)
            dad.Fill(ds, "tblCashBookAdjust")
            If ds.Tables("tblCashBookAdjust").Rows.Count > 0 Then
                dtr = ds.Tables("tblCashBookAdjust").Rows(0)
                cboCompany.Text = dtr("Company").ToString
                cboInvNo.Text = dtr("InvNo").ToString
                txtAmount.Text = dtr("Amount").ToString
                dad.Dispose()
                ds.Dispose()
            Else
                cboCompany.Text = ""
                cboInvNo.Text = ""
                txtAmount.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the read-only grid with every entry not marked deleted, in entry-number order. The ten
    ''' widths go to the ten selected columns in the same order, from EntryNo to AdjustInvNo.
    ''' </summary>
    Private Sub fillgrid()
        Try
            Dim ColumnWidth() As Integer
            strQuery = "select EntryNo,Dated,AcName,Mode,Debit,Credit,Disc,GST,Remarks1 as [Remarks],AdjustInvNo from tblCashBook  where DeleteMode='N' order by EntryNo"
            mytable = ModFunction.getSQLResult(strQuery)
            gridView.DataSource = mytable
            ColumnWidth = New Integer() {100, 80, 150, 80, 80, 80, 80, 50, 100, 100}
            SetGridColWidth(mytable, gridView, ColumnWidth, "Ravi")
            gridView.ReadOnly = True
        Catch parameterExp As Exception
            MsgBox(parameterExp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The confirmation prompt only appears when DeleteAlert is "True". For a Rice Meal company
    ''' with a Sundry Creditors account, UpdatePurchasePaddy runs before the rows are removed.
    ''' </summary>
    Private Sub delete()
        Try
            If DeleteAlert = "True" Then
                Dim answer As DialogResult
                answer = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If answer = Windows.Forms.DialogResult.No Then Exit Sub
            End If
            If CompanyNature = "Rice Meal" And AcGroup = "Sundry Creditors" Then
                UpdatePurchasePaddy()
            End If
            ' The cash book row and its adjustment rows are deleted under the same entry number,
            ' so no adjustment is left pointing at a missing entry.
            ModFunction.getSQLResult("Delete from tblCashBook where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "' ")
            ModFunction.getSQLResult("Delete from tblCashBookAdjust where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "' ")

            ' After MaxCode, the form reloads whatever entry number txtEntryNo then holds. If that
            ' number has no row, loadindividual clears the fields instead.
            MaxCode()
            loadindividual("SELECT * FROM tblCashBook Where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "'")
            flagInsert = False
            txtMsg.Text = "Delete successfully."
            ' The delete sound only plays when background music is enabled and the audio file
            ' exists on disk.
            If BackgroundMusic = "True" Then
                Var1 = AppStartupPath & "\Files\Audio\DataDelete.mp3"
                If IO.File.Exists(Var1) Then
                    frmVideo.VideoPlayer.URL = Var1
                End If
            End If
        Catch parameterExp As Exception
            MsgBox(parameterExp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passing False makes the amount, bank, cheque, GST and interest boxes editable, and True
    ''' locks them.
    ''' </summary>
    Private Sub ReadOnlyPanel1(ByVal status As Boolean)
        Me.txtDebit.ReadOnly = status
        Me.txtCredit.ReadOnly = status
        Me.txtDisc.ReadOnly = status
        Me.txtBank.ReadOnly = status
        Me.txtChqNo.ReadOnly = status
        Me.txtChqDate.ReadOnly = status
        Me.txtBankCharges.ReadOnly = status
        Me.txtRemarks.ReadOnly = status
        Me.txtGST.ReadOnly = status
        Me.txtGSTOn.ReadOnly = status
        Me.txtInterest.ReadOnly = status
    End Sub
    ''' <summary>
    ''' Passing True enables the account, mode and adjustment combos, which is the opposite sense to
    ''' ReadOnlyPanel1.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboAccountName.Enabled = status
        cboMode.Enabled = status
        cboAdjustInBank.Enabled = status
        cboAdjustInvNo.Enabled = status
    End Sub


    ''' <summary>
    ''' Loads the first row the query returns into the entry fields and sets AcNo and AcGroup. It
    ''' then calls loadindividualAcName, which overwrites the address, group and GST fields with the
    ''' account master's values.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim dtr As DataRow
            Dim ds As New DataSet
            ds.Clear()
            Dim dad As New OleDbDataAdapter(strsql, conSoft)
            dad.Fill(ds, "tblCashBook")
            If ds.Tables("tblCashBook").Rows.Count > 0 Then
                dtr = ds.Tables("tblCashBook").Rows(0)
                txtEntryNo.Text = dtr("EntryNo").ToString
                dtpDated.Text = dtr("Dated").ToString
                AcGroup = dtr("AcGroup").ToString()
                ' The group decides which amount can be typed. For Sundry Debtors only Credit is
                ' editable, for Sundry Creditors only Debit, and for any other group both are.
                If AcGroup = "Sundry Debtors" Then
                    txtDebit.ReadOnly = True
                    txtCredit.ReadOnly = False
                ElseIf AcGroup = "Sundry Creditors" Then
                    txtDebit.ReadOnly = False
                    txtCredit.ReadOnly = True
                Else
                    txtDebit.ReadOnly = False
                    txtCredit.ReadOnly = False
                End If
                AcNo = dtr("AcNo").ToString()
                cboAccountName.Text = dtr("AcName").ToString
                txtAddress.Text = dtr("Address").ToString()
                cboMode.Text = dtr("Mode").ToString
                VisibleOk()
                txtBank.Text = dtr("Bank").ToString
                txtChqNo.Text = dtr("ChqNo").ToString
                txtChqDate.Text = dtr("ChqDate").ToString
                txtBankCharges.Text = dtr("BankCharges").ToString
                cboAdjustInBank.Text = dtr("AdjustInBank").ToString
                txtDebit.Text = dtr("Debit").ToString
                txtCredit.Text = dtr("Credit").ToString
                txtDisc.Text = dtr("Disc").ToString
                txtRemarks.Text = dtr("Remarks1").ToString
                ' CBool raises an error if the stored text is not a boolean value, such as an
                ' empty string. The Catch then reports it, and the fields after this line keep
                ' their old values.
                chkChequeReturn.Checked = CBool(dtr("ChequeReturn").ToString)
                cboAdjustInvNo.Text = dtr("AdjustInvNo").ToString
                GSTIN = dtr("GSTIN").ToString
                State = dtr("State").ToString
                StateCode = dtr("StateCode").ToString
                DealerType = dtr("DealerType").ToString
                txtGST.Text = dtr("GST").ToString
                txtGSTOn.Text = dtr("GSTOn").ToString
                txtInterest.Text = dtr("Interest").ToString
                cboCompany.Text = dtr("Company").ToString()

                If AcGroup = "Sundry Debtors" Then
                    txtDebit.ReadOnly = True
                    txtCredit.ReadOnly = False
                ElseIf AcGroup = "Sundry Creditors" Then
                    txtDebit.ReadOnly = False
                    txtCredit.ReadOnly = True
                Else
                    txtDebit.ReadOnly = False
                    txtCredit.ReadOnly = False
                End If
                ' Looked up by AcNo, so the account master's group and manual-adjust setting
                ' decide which controls are visible and editable.
                loadindividualAcName("Select * from tblAccountMaster where AccountNo='" & Replace(AcNo, "'", "''") & "'")
                dad.Dispose()
                ds.Dispose()
                txtformat()
            Else
                ' When no entry is found, the form is cleared and the cheque-return box unticked.
                chkChequeReturn.Checked = False
                ClearText()
            End If
            txtformat()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Text fields are reset to blank, and the amount, bill and balance fields to "0.00". The entry
    ''' number and date are left unchanged.
    ''' </summary>
    Private Sub ClearText()
        AcNo = "" : cboAccountName.Text = "" : txtAddress.Text = "" : cboMode.Text = "" : txtBank.Text = "" : txtChqNo.Text = "" : txtChqDate.Text = ""
        txtBankCharges.Text = "" : cboAdjustInBank.Text = "" : txtDebit.Text = "" : txtCredit.Text = "" : txtDisc.Text = "" : txtRemarks.Text = "" : cboAdjustInvNo.Text = ""
        GSTIN = "" : State = "" : StateCode = "" : DealerType = "" : txtGST.Text = "" : txtGSTOn.Text = "" : txtInterest.Text = ""
        cboCompany.Text = "" : cboInvNo.Text = "" : txtAmount.Text = "0.00" : txtBillDate.Text = "" : txtBillAmount.Text = "0.00" : txtPaidAmount.Text = "0.00" : txtBalance.Text = "0.00"
    End Sub

    ''' <summary>
    ''' Recomputes FullPaid for every dues row of the current account. For each invoice it adds up
    ''' cash book debits and credits tagged with that invoice, and adds the adjustment amounts to
    ''' the credit side. For example, a debtor invoice with Debit 1000, cash credits of 600 and
    ''' adjustments of 400 gives 1000, so FullPaid is set to 'Y'. Any other total gives 'N'.
    ''' </summary>
    Private Sub FillDuesAdjust()
        Dim acNoText As String = Replace(AcNo, "'", "''")
        mytable = getSQLResult("Select InvNo,Debit,Credit,FYear from tblDuesMaster where AccountNo ='" & acNoText & "' ")
        Dim eCredit, eDebit, dInvNo, dFYear As String
        Dim smnt As String
        Dim CashDebit, CashCredit As String
        For i = 0 To mytable.Rows.Count - 1
            dInvNo = Replace(mytable.Rows(i)(0).ToString, "'", "''")
            eDebit = mytable.Rows(i)(1).ToString
            eCredit = mytable.Rows(i)(2).ToString
            dFYear = Replace(mytable.Rows(i)(3).ToString, "'", "''")
            mytable1 = getSQLResult("Select Sum(Debit),Sum(Credit) from tblCashBook where AcNo='" & acNoText & "' and AdjustInvNo='" & dInvNo & "'  ")
            ' An invoice with no matching rows sums to NULL, which becomes an empty string and
            ' then 0 through Val. The total therefore counts as nothing paid.
            CashDebit = Val(mytable1.Rows(0)(0).ToString)
            CashCredit = Val(mytable1.Rows(0)(1).ToString)

            mytable1 = getSQLResult("Select Sum(Amount) from tblCashBookAdjust where AccountNo='" & acNoText & "' and InvNo='" & dInvNo & "'  ")

            CashCredit = Val(CashCredit) + Val(mytable1.Rows(0)(0).ToString)
            ' Debtor invoices are compared with what was received, and creditor invoices with what
            ' was paid. Accounts in any other group are left unchanged.
            If AcGroup = "Sundry Debtors" Then
                If Val(eDebit) = Val(CashCredit) Then
                    smnt = "Update tblDuesMaster set FullPaid='Y' where AccountNo='" & acNoText & "' and InvNo='" & dInvNo & "' and FYear='" & dFYear & "' "
                    getSQLResult(smnt)
                Else
                    smnt = "Update tblDuesMaster set FullPaid='N' where AccountNo='" & acNoText & "' and InvNo='" & dInvNo & "' and FYear='" & dFYear & "' "
                    getSQLResult(smnt)
                End If
            ElseIf AcGroup = "Sundry Creditors" Then
                If Val(eCredit) = Val(CashDebit) Then
                    smnt = "Update tblDuesMaster set FullPaid='Y' where AccountNo='" & acNoText & "' and InvNo='" & dInvNo & "' and FYear='" & dFYear & "' "
                    getSQLResult(smnt)
                Else
                    smnt = "Update tblDuesMaster set FullPaid='N' where AccountNo='" & acNoText & "' and InvNo='" & dInvNo & "' and FYear='" & dFYear & "' "
                    getSQLResult(smnt)
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Resolves an account master row into AcNo, AcGroup, DuesAdjust, GST details and the SMS
    ''' number. The invoice-adjust controls are shown only when DuesAdjust is "Manual".
    ''' </summary>
    Private Sub loadindividualAcName(ByVal strsql As String)
        Try
            Dim dtr As DataRow
            Dim ds As New DataSet
            ds.Clear()
            Dim dad As New OleDbDataAdapter(strsql, conSoft)
            dad.Fill(ds, "tblAccountMaster")
            If ds.Tables("tblAccountMaster").Rows.Count > 0 Then
                dtr = ds.Tables("tblAccountMaster").Rows(0)
                AcNo = dtr("AccountNo").ToString()
                txtAddress.Text = dtr("Address1").ToString()
                SMSMobileNo = dtr("ContactNo1").ToString
                AcGroup = dtr("Groupp").ToString()
                DuesAdjust = dtr("DuesAdjust").ToString()
                GSTIN = dtr("GSTIN").ToString
                State = dtr("State").ToString
                StateCode = dtr("StateCode").ToString
                DealerType = dtr("BillingType").ToString
                If DuesAdjust = "Manual" Then
                    lblAdjustInvNo.Visible = True
                    cboAdjustInvNo.Visible = True
                    cmdAdjust.Visible = True
                Else
                    lblAdjustInvNo.Visible = False
                    cboAdjustInvNo.Visible = False
                    cmdAdjust.Visible = False
                End If
                If AcGroup = "Sundry Debtors" Then
                    txtDebit.ReadOnly = True
                    txtCredit.ReadOnly = False
                ElseIf AcGroup = "Sundry Creditors" Then
                    txtDebit.ReadOnly = False
                    txtCredit.ReadOnly = True
                Else
                    txtDebit.ReadOnly = False
                    txtCredit.ReadOnly = False
                End If
                dad.Dispose()
                ds.Dispose()
            Else
                ' When no account is found, all account-derived variables are cleared and the
                ' adjust controls hidden. The Debit and Credit read-only state stays as it was.
                AcNo = ""
                txtAddress.Text = ""
                AcGroup = ""
                SMSMobileNo = ""
                DuesAdjust = ""
                GSTIN = ""
                State = ""
                StateCode = ""
                DealerType = ""
                lblAdjustInvNo.Visible = False
                cboAdjustInvNo.Visible = False
                cmdAdjust.Visible = False
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the adjustment bank account into AdjBankNo and BankGroup. When no account matches,
    ''' the combo text is cleared as well.
    ''' </summary>
    Private Sub loadindividualBankAcName(ByVal strsql As String)
        Try
            Dim dtr As DataRow
            Dim ds As New DataSet
            ds.Clear()
            Dim dad As New OleDbDataAdapter(strsql, conSoft)
            dad.Fill(ds, "tblAccountMaster")
            If ds.Tables("tblAccountMaster").Rows.Count > 0 Then
                dtr = ds.Tables("tblAccountMaster").Rows(0)
                AdjBankNo = dtr("AccountNo").ToString()
                BankGroup = dtr("Groupp").ToString()
                dad.Dispose()
                ds.Dispose()
            Else
                AdjBankNo = ""
                BankGroup = ""
                cboAdjustInBank.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNew.Click
        ' The handler only works when the user has CashBookNew permission. In Educational mode, a
        ' new entry is refused once the table holds 100 or more rows.
        If CashBookNew = "True" Then
            If Mode = "Educational" Then
                mytable = getSQLResult("Select count(*) from tblCashBook")
                Var1 = mytable.Rows(0)(0).ToString
                If Val(Var1) >= "100" Then
                    MsgBox("Sorry! You exceed limit Education Version.")
                    Exit Sub
                End If
            End If
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            Me.CmdNew.Enabled = False
            Me.CmdUpdate.Enabled = False
            Me.CmdDelete.Enabled = False
            Me.cmdGrid.Enabled = False
            Me.cmdPrint.Enabled = False
            Me.cmdSave.Enabled = True
            ' ClearText runs before AutoCode, so the fresh entry number is the last value written.
            ' Adjustment rows already stored under that number are then deleted, so the new entry
            ' starts with none.
            ClearText()
            AutoCode()
            strQuery = "Delete from tblCashBookAdjust where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "' "
            ModFunction.getSQLResult(strQuery)
            cboMode.Text = "Cash"
            VisibleOk()
            flagInsert = True
            flagUpdate = False
            chkChequeReturn.Checked = False
            dtpDated.Value = MDIForm2.dtpToday.Text
            txtMsg.Text = ""
            lblInWords.Text = ""
            PanelAdjustment.Visible = False
            cboAccountName.Focus()
        Else : MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order. First remarks are checked for quotes and mode is checked.
    ''' Next the account and bank are resolved, and the amounts are checked against the account
    ''' group. Then the narration and GST are built, and finally the entry is submitted and the
    ''' balance refreshed.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ' Walks txtRemarks one character at a time and refuses the save if any character is a
        ' single quote.
        Var1 = 1
        For i = 0 To txtRemarks.TextLength - 1
            Var2 = Mid(txtRemarks.Text, Var1, 1)
            Var1 = Val(Var1) + 1
            If Var2 = "'" Then
                MsgBox("This symbol (" & Var2 & ")  not allowed.")
                txtRemarks.Focus()
                Exit Sub
            End If
        Next
        If Me.cmdSave.Enabled = False Then MsgBox("Invalid Update") : Exit Sub
        If cboMode.Text = "" Then
            MsgBox("Please select Mode of Payment") : cboMode.Focus() : Exit Sub
        End If
        ' Resolving the account here makes AcNo and AcGroup match the typed name before the amount
        ' rules below use them.
        txtformat()
        '----------A/c Name-------------
        loadindividualAcName("Select * from tblAccountMaster where AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'")
        '----------Bank Name-------------
        If cboAdjustInBank.Visible = False Or cboMode.Text = "Cash" Then
            cboAdjustInBank.Text = "" : BankGroup = "" : AdjBankNo = ""
        Else
            loadindividualBankAcName("Select * from tblAccountMaster where AccountName='" & Replace(cboAdjustInBank.Text, "'", "''") & "'")
        End If

        ' Exactly one of Debit and Credit must be nonzero. If both are zero, or both hold amounts,
        ' the save stops.
        If Val(txtCredit.Text) = "0" And Val(txtDebit.Text) = "0" Then
            MsgBox("Please enter Amount.") : Exit Sub
        ElseIf (Val(txtCredit.Text) <> "0" And Val(txtDebit.Text) <> "0") Then
            MsgBox("Please verify amount!") : Exit Sub
        End If
        ' These checks mirror the read-only rules: a debtor entry may carry only Credit, and a
        ' creditor entry only Debit.
        If AcGroup = "Sundry Debtors" Then
            If Val(txtDebit.Text) <> "0" Then
                MsgBox("Please verify amount!") : txtDebit.Focus() : Exit Sub
            End If
        ElseIf AcGroup = "Sundry Creditors" Then
            If Val(txtCredit.Text) <> "0" Then
                MsgBox("Please verify amount!") : txtCredit.Focus() : Exit Sub
            End If
        End If

        ' This compares account numbers. With Cash mode AdjBankNo is blank, so it
        ' also stops the save when the account name was not found and AcNo is blank.
        If AcNo = AdjBankNo Then MsgBox("A/c and Adjustment A/c is same.") : Exit Sub

        ' Each optional part adds its own label text in front of the value, and an empty or zero
        ' part adds nothing. Cash mode with 50 discount gives "By Cash", then the discount label,
        ' then "50".
        If txtBank.Text <> "" Then
            BankName = " " & lblBankName.Text & " " & txtBank.Text
        Else : BankName = ""
        End If
        If txtChqNo.Text <> "" Then
            ChqNo = " " & lblChqNo.Text & " " & txtChqNo.Text
        Else : ChqNo = ""
        End If
        If txtChqDate.Text <> "" Then
            ChqDate = " " & lblChqDate.Text & " " & txtChqDate.Text
        Else : ChqDate = ""
        End If
        If Val(txtBankCharges.Text) <> "0" Then
            BankCharges = " " & lblBankCharges.Text & " " & txtBankCharges.Text
        Else : BankCharges = ""
        End If
        If Val(txtDisc.Text) <> "0" Then
            Disc = " " & lblDiscount.Text & " " & txtDisc.Text
        Else : Disc = ""
        End If
        Remarks2 = "By " & cboMode.Text & BankName & ChqNo & ChqDate & BankCharges & Disc
        If cboAdjustInvNo.Text <> "" Then
            Remarks2 = Remarks2 & " (" & cboAdjustInvNo.Text & "," & lblDated.Text & ")"
        End If
        ' Interstate dealers are charged the whole rate as IGST, and all others are split evenly
        ' into CGST and SGST. With GST 18 on 1000, a local dealer gets CGST 9 and SGST 9 (90
        ' each), while an interstate dealer gets IGSTAmt 180. Either way the Total is 1180.
        If Val(txtGST.Text) <> "0" Then
            If DealerType = "Interstate" Then
                IGST = Val(txtGST.Text) : IGSTAmt = (Val(IGST) * Val(txtGSTOn.Text)) / 100
                CGST = "0" : CGSTAmt = "0" : SGST = "0" : SGSTAmt = "0"
            Else
                IGST = "0" : IGSTAmt = "0"
                CGST = Val(txtGST.Text) / 2 : CGSTAmt = (Val(CGST) * Val(txtGSTOn.Text)) / 100 : SGST = Val(txtGST.Text) / 2 : SGSTAmt = (Val(SGST) * Val(txtGSTOn.Text)) / 100
            End If
            Total = Val(IGSTAmt) + Val(CGSTAmt) + Val(SGSTAmt) + Val(txtGSTOn.Text)
        Else
            IGST = "0" : IGSTAmt = "0"
            CGST = "0" : CGSTAmt = "0" : SGST = "0" : SGSTAmt = "0" : Total = "0"
        End If
        txtformat()
        Submit()
        CurrentBalance()

        txtCurrBalance.Text = CBalance & " " & DrCr
        ' These updates are not limited to the current entry. AdjustInBank is blanked on every
        ' Cash row, and every Processing purchase row of this account is marked Paid.
        ModFunction.getSQLResult("Update tblCashBook set AdjustInBank='' where Mode='Cash'")
        ModFunction.getSQLResult("Update tblPurchasePaddy set status='Paid' where Status='Processing' and AccountNo='" & Replace(AcNo, "'", "''") & "' ")
        PanelAdjustment.Visible = False
    End Sub


    ''' <summary>
    ''' Leaving the account box resolves the typed name. The group and number are copied into Groupp
    ''' and AccountNo before CurrentBalance runs, and the balance it returns is shown with its Dr/Cr
    ''' side.
    ''' </summary>
    Private Sub cboAccountName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.LostFocus
        loadindividualAcName("Select * from tblAccountMaster where AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'")
        Groupp = AcGroup : AccountNo = AcNo
        CurrentBalance()
        txtCurrBalance.Text = CBalance & " " & DrCr
    End Sub

End Class
