' Runs the cash book voucher form: loading fills the account, category and bank pickers, tidies
' paddy purchase statuses and can show an entry, and saving writes one tblCashBook row. Submit
' checks flagInsert and flagUpdate to choose between an insert, which takes a new number from
' AutoCode, and an update keyed on EntryNo. After an insert it may send an SMS. It then locks the
' panel and clears both flags. txtformat sets amounts to two decimals and the amount in words
' before display. Most text placed in SQL goes through SqlText, and scratch values pass between
' methods in the shared Var1, Var2, Var3, strQuery and mytable.
Imports System.IO
Imports System.Management
Imports System.Drawing.Printing
Partial Public Class frmCashBook
    Inherits System.Windows.Forms.Form

    Private Sub frmCashBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With SecurityAlert set to "Yes", accounts marked Hide are also left out of the debtor
        ' list. Otherwise only closed and deleted accounts are left out.
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' and Status<>'Hide' order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and DeleteMode='N' and Status<>'Close' order by AccountName ", "AccountName", "")
        End If
        FillCombo(cboCategory, conSoft, "select Name from tblGroupMaster where Groupp='Account' and Status<>'Close'  order by SL", "Name", "")
        ' The adjustment list takes both Bank A/c and Loan A/c accounts and has no status or
        ' delete filter, unlike the debtor list.
        FillCombo(cboAdjustInBank, conSoft, "select AccountName from tblAccountMaster where Groupp='Bank A/c' or Groupp='Loan A/c'  order by AccountName ", "AccountName", "")

        ' An empty CDF falls back to the Sundry Debtors category.
        If CDF = "" Then
            cboCategory.Text = "Sundry Debtors"
        Else
            cboCategory.Text = CDF
        End If

        ' Each time the form loads, every paddy purchase still marked Processing, across the whole
        ' table, goes back to Unpaid.
        getSQLResult("Update tblPurchasePaddy set status='Unpaid' where Status='Processing' ", False)

        ' Clearing flagInsert makes sure a later Submit does not insert until new-entry mode is
        ' set again.
        flagInsert = False

        txtMsg.Text = ""
        lblAmount.Text = ""
        lblDated.Text = ""
        ' With CashBookSearch set to "False", all search and record navigation controls are
        ' hidden.
        If CashBookSearch = "False" Then
            txtSearch.Visible = False
            cmdSearch.Visible = False
            lblSearch.Visible = False
            cmdFirst.Visible = False
            cmdPrev.Visible = False
            cmdNext.Visible = False
            cmdLast.Visible = False
        End If

        If SearchNo <> "" Then
            ' SearchNo works once: the entry is loaded, then the value is cleared so the next open
            ' starts normally.
            txtEntryNo.Text = SearchNo
            loadindividual("select * from tblCashBook where EntryNo='" & SqlText(txtEntryNo.Text) & "' ")
            SearchNo = ""
        Else

            If DisplayLastEntry = "True" Then
                ' MaxCode puts the highest existing EntryNo into txtEntryNo, so the latest entry
                ' is the one loaded.
                MaxCode()
                loadindividual("select * from tblCashBook where EntryNo='" & SqlText(txtEntryNo.Text) & "' ")
            End If
        End If

        ' Formatting runs after loading, so loaded amounts are shown with two decimals and in
        ' words.
        txtformat()
        CmdNew.Focus()

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal; for example O'Neil
    ''' becomes O''Neil. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(Convert.ToString(value), "'", "''")
    End Function

    ''' <summary>
    ''' Reads invoice numbers out of the remarks and sets each one back to Unpaid in
    ''' tblPurchasePaddy.
    ''' </summary>
    Private Sub UpdatePurchasePaddy()
        Try
            If txtRemarks.TextLength > 10 Then
                Var2 = ""
                ' Reading starts at character 13 of the remarks. Mid returns an empty string when
                ' the remarks are shorter.
                Var1 = Mid(txtRemarks.Text, 13, txtRemarks.TextLength)
                j = Var1.Length
                Var3 = "1"
                ' Characters are gathered one at a time into Var2. Once six are gathered, that
                ' invoice number is used, and Var1 drops those six plus one separator. For
                ' example, "A00001,A00002" yields A00001 and then A00002. A trailing group shorter
                ' than six characters is ignored.
                For i = 0 To j - 1
                    If Var1 <> "" Then
                        Var2 = Var2 & Mid(Var1, Var3, 1)
                        If Var2.Length = "6" Then
                            Var1 = Mid(Var1, 8, Var1.Length)
                            getSQLResult("Update tblPurchasePaddy set Status='Unpaid' where InvNo='" & SqlText(Var2) & "'", False)
                            ' Var3 is set to "0" so that the increment below makes it 1, the start
                            ' of the shortened Var1.
                            Var3 = "0"
                            Var2 = ""
                        End If
                        Var3 = Val(Var3) + 1
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a balance notice for the current entry and marks the entry SMS='Y'.
    ''' </summary>
    Private Sub SMS()
        If My.Computer.Network.IsAvailable Then
            CurrentBalance()
            SMSPages = "Cash Book"
            SMSAuthetication()
            ' A zero debit means the entry is a receipt, so the text reports the credit. CBalance
            ' and DrCr come from CurrentBalance.
            If Val(txtDebit.Text) = "0" Then
                Var2 = "Cr Rs." & txtCredit.Text & " Bal " & CBalance & DrCr
            Else
                Var2 = "Dr Rs." & txtDebit.Text & " Bal " & CBalance & DrCr
            End If


            ' With a gateway URL, the fields are URL-escaped because they are added as query
            ' parameters. SMSTypeNo "1" sends name and text only; any other type also sends the
            ' date and the balance.
            If SMSURL <> "" Then
                If SMSTypeNo = "1" Then
                    AccountNo = AcNo
                    CurrentBalance()
                    SMSMessage = "&F1=" & Uri.EscapeDataString(cboAccountName.Text) & "&F2=" & Uri.EscapeDataString(Var2)
                    SendSMS()
                    getSQLResult("Update tblCashBook set SMS='Y' where EntryNo='" & SqlText(txtEntryNo.Text) & "'", False)
                Else
                    AccountNo = AcNo
                    CurrentBalance()
                    SMSMessage = "&F1=" & Uri.EscapeDataString(cboAccountName.Text) & "&F2=" & Uri.EscapeDataString(Var2) & "&F3=" & Uri.EscapeDataString(dtpDated.Text) & "&F4=" & Uri.EscapeDataString(CBalance & DrCr) & ""
                    SendSMS()
                    getSQLResult("Update tblCashBook set SMS='Y' where EntryNo='" & SqlText(txtEntryNo.Text) & "'", False)
                End If
            Else
                ' Without a URL, each message uses up one SMSCredit, and the new count is stored
                ' in tblControl. When no credit is left, nothing is sent and no message is shown.
                If Val(SMSCredit) > 0 Then
                    SMSCredit = Val(SMSCredit) - 1
                    getSQLResult("Update tblControl set SMSCredit='" & SqlText(SMSCredit) & "'", False)
                    SMSMessage = "Dear " & cboAccountName.Text & ", we " & Var2 & " on " & dtpDated.Text & " thanks from " & FirmName & ", " & FirmCity
                    ' In this path the entry is marked as sent before SendSMS is called.
                    getSQLResult("Update tblCashBook set SMS='Y' where EntryNo='" & SqlText(txtEntryNo.Text) & "'", False)
                    SMSDemo = "True"
                    SendSMS()
                End If
            End If
        Else
            MsgBox("SMS could not be sent due to Internet is not connected.")
        End If

    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in the table, flagged DeleteMode='Y', with the deleting user and
    ''' time.
    ''' </summary>
    Private Sub DeleteMode()
        Try
            ' A confirmation is asked for only when DeleteAlert is "True"; otherwise the delete
            ' goes ahead at once.
            If DeleteAlert = "True" Then
                Dim dr As DialogResult
                dr = MessageBox.Show("Do you want to delete ?", "Valrador", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question)
                If dr = System.Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' Now() is turned into a string in the current culture's date format.
            Dim d1 As String = Now()
            strQuery = "update tblCashBook set UIDDelete='" & SqlText(UserId) & "',UNameDelete='" & SqlText(UserName) & "',DeleteMode='Y',DateTime1='" & SqlText(d1) & "' where EntryNo='" & SqlText(txtEntryNo.Text) & "'  "
            getSQLResult(strQuery, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the next entry number from the current maximum. The first character is kept as a
    ''' prefix, and the rest is raised by one and padded to seven digits. For example, M0000041
    ''' becomes M0000042. An empty table starts at M0000001.
    ''' </summary>
    Private Function AutoCode() As String
        mytable = getSQLResult("Select max(EntryNo) from tblCashBook ", False)
        txtEntryNo.Text = mytable.Rows(0).Item(0).ToString()
        If txtEntryNo.Text = "" Then
            txtEntryNo.Text = "M0000001"
        Else
            Var1 = txtEntryNo.Text
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            txtEntryNo.Text = Var3 & Format(CInt(Val(Var2) + 1), "0000000")
        End If

        Return txtEntryNo.Text
    End Function

    ''' <summary>
    ''' Unlike AutoCode, this shows the highest existing number without raising it.
    ''' </summary>
    Private Function MaxCode() As String
        mytable = getSQLResult("Select max(EntryNo) from tblCashBook ", False)
        txtEntryNo.Text = mytable.Rows(0).Item(0).ToString()
        Return txtEntryNo.Text
    End Function

    ''' <summary>
    ''' Every empty amount field and shared GST or product value becomes "0.00". Any other value
    ''' goes through CDec, which throws on text that is not a number.
    ''' </summary>
    Private Sub txtformat()
        If txtDebit.Text <> "" Then
            txtDebit.Text = Format(CDec(txtDebit.Text), "0.00")
        Else
            txtDebit.Text = "0.00"
        End If
        If txtCredit.Text <> "" Then
            txtCredit.Text = Format(CDec(txtCredit.Text), "0.00")
        Else
            txtCredit.Text = "0.00"
        End If
        If txtDisc.Text <> "" Then
            txtDisc.Text = Format(CDec(txtDisc.Text), "0.00")
        Else
            txtDisc.Text = "0.00"
        End If
        If txtBankCharges.Text <> "" Then
            txtBankCharges.Text = Format(CDec(txtBankCharges.Text), "0.00")
        Else
            txtBankCharges.Text = "0.00"
        End If

        If DrProduct <> "" Then
            DrProduct = Format(CDec(DrProduct), "0.00")
        Else
            DrProduct = "0.00"
        End If

        If CrProduct <> "" Then
            CrProduct = Format(CDec(CrProduct), "0.00")
        Else
            CrProduct = "0.00"
        End If
        If txtGST.Text <> "" Then
            txtGST.Text = Format(CDec(txtGST.Text), "0.00")
        Else
            txtGST.Text = "0.00"
        End If

        If txtGSTOn.Text <> "" Then
            txtGSTOn.Text = Format(CDec(txtGSTOn.Text), "0.00")
        Else
            txtGSTOn.Text = "0.00"
        End If

        If IGST <> "" Then
            IGST = Format(CDec(IGST), "0.00")
        Else
            IGST = "0.00"
        End If

        If IGSTAmt <> "" Then
            IGSTAmt = Format(CDec(IGSTAmt), "0.00")
        Else
            IGSTAmt = "0.00"
        End If

        If CGST <> "" Then
            CGST = Format(CDec(CGST), "0.00")
        Else
            CGST = "0.00"
        End If
        If CGSTAmt <> "" Then
            CGSTAmt = Format(CDec(CGSTAmt), "0.00")
        Else
            CGSTAmt = "0.00"
        End If

        If SGST <> "" Then
            SGST = Format(CDec(SGST), "0.00")
        Else
            SGST = "0.00"
        End If
        If SGSTAmt <> "" Then
            SGSTAmt = Format(CDec(SGSTAmt), "0.00")
        Else
            SGSTAmt = "0.00"
        End If
        If Total <> "" Then
            Total = Format(CDec(Total), "0.00")
        Else
            Total = "0.00"
        End If

        If txtInterest.Text <> "" Then
            txtInterest.Text = Format(CDec(txtInterest.Text), "0.00")
        Else
            txtInterest.Text = "0.00"
        End If

        'AMOUNT IN WORDS
        If Val(txtCredit.Text) <> "0" Then
            PayAmount = txtCredit.Text
            NumToWord()
            lblInWords.Text = InWords
        ElseIf Val(txtDebit.Text) <> "0" Then
            PayAmount = txtDebit.Text
            NumToWord()
            lblInWords.Text = InWords
        Else
            lblInWords.Text = ""
        End If

    End Sub

    Private Sub Submit()
        Try
            ' Cash entries clear all bank adjustment values, so stale bank data is not saved with
            ' them.
            If cboMode.Text = "Cash" Then
                cboAdjustInBank.Text = ""
                BankGroup = ""
                AdjBankNo = ""
            End If

            ' Days counts from the entry date to the financial year end date on the main form. For
            ' example, 1 January to 31 March in a non-leap year is 89 days, so a credit of 500
            ' gives CrProduct 44500.
            Dim Days As Integer = DateDiff(DateInterval.Day, dtpDated.Value, MDIForm2.dtpFYear2.Value)
            ' These local CrProduct and DrProduct hide the shared values of the same name that
            ' txtformat formats.
            Dim CrProduct As String = Val(txtCredit.Text) * Val(Days)
            Dim CrDays As Integer = Days
            Dim DrProduct As String = Val(txtDebit.Text) * Val(Days)
            Dim DrDays As Integer = Days
            ' Only the side that has an amount keeps its day count; the product for a zero side is
            ' already 0.
            If Val(txtCredit.Text) = "0" Then
                CrDays = "0"
            End If
            If Val(txtDebit.Text) = "0" Then
                DrDays = "0"
            End If

            If flagInsert = True Then
                ' The number is taken just before the insert, so txtEntryNo holds the new number
                ' when it is saved.
                AutoCode()
                ' ChequeReturn is added without quotes, as the text True or False.
                strQuery = "insert into tblCashBook(UIdNew,UNameNew,UNameUpdate,UNameDelete,EntryNo,Dated,AcGroup,AcNo, AcName,Address,Mode,Bank,ChqNo,ChqDate,BankCharges,AdjustBankNo,AdjustInBank,BankGroup,Debit,Credit,Disc,Remarks1,Remarks2,CrDays,CrProduct,DrDays,DrProduct,ChequeReturn,AdjustInvNo,GSTIN, State, StateCode, DealerType, GST,IGST, IGSTAmt, CGST, CGSTAmt, SGST, SGSTAmt, Total,Interest,GSTOn,Company) " & _
                          "values( '" & SqlText(UserId) & "','" & SqlText(UserName) & "','','','" & SqlText(txtEntryNo.Text) & "','" & SqlText(dtpDated.Text) & "','" & SqlText(AcGroup) & "','" & SqlText(AcNo) & "','" & SqlText(cboAccountName.Text) & "','" & SqlText(txtAddress.Text) & "','" & SqlText(cboMode.Text) & "','" & SqlText(txtBank.Text) & "','" & SqlText(txtChqNo.Text) & "','" & SqlText(txtChqDate.Text) & "','" & SqlText(txtBankCharges.Text) & "','" & SqlText(AdjBankNo) & "','" & SqlText(cboAdjustInBank.Text) & "','" & SqlText(BankGroup) & "', '" & SqlText(txtDebit.Text) & "', '" & SqlText(txtCredit.Text) & "','" & SqlText(txtDisc.Text) & "','" & SqlText(txtRemarks.Text) & "','" & SqlText(Remarks2) & "','" & CrDays & "','" & CrProduct & "','" & DrDays & "','" & DrProduct & "'," & chkChequeReturn.Checked & ", '" & SqlText(cboAdjustInvNo.Text) & "', '" & SqlText(GSTIN) & "','" & SqlText(State) & "','" & SqlText(StateCode) & "','" & SqlText(DealerType) & "','" & SqlText(txtGST.Text) & "','" & SqlText(IGST) & "','" & SqlText(IGSTAmt) & "','" & SqlText(CGST) & "','" & SqlText(CGSTAmt) & "','" & SqlText(SGST) & "','" & SqlText(SGSTAmt) & "','" & SqlText(Total) & "','" & SqlText(txtInterest.Text) & "','" & SqlText(txtGSTOn.Text) & "','" & SqlText(cboCompany.Text) & "')"
                getSQLResult(strQuery, False)
                ' An SMS is sent only for new entries, never for updates.
                If SMSFacility = "True" Then
                    SMS()
                End If
            ElseIf flagUpdate = True Then
                ' The update rewrites every field of the row that matches the displayed EntryNo,
                ' but leaves the creating user as it was.
                strQuery = "update tblCashBook set UIdUpdate='" & SqlText(UserId) & "',UNameUpdate='" & SqlText(UserName) & "', Dated ='" & SqlText(dtpDated.Text) & "',AcGroup='" & SqlText(AcGroup) & "',AcNo='" & SqlText(AcNo) & "',AcName='" & SqlText(cboAccountName.Text) & "',Address='" & SqlText(txtAddress.Text) & "',Mode='" & SqlText(cboMode.Text) & "',Bank='" & SqlText(txtBank.Text) & "',ChqNo='" & SqlText(txtChqNo.Text) & "',ChqDate='" & SqlText(txtChqDate.Text) & "',BankCharges='" & SqlText(txtBankCharges.Text) & "',AdjustBankNo='" & SqlText(AdjBankNo) & "',AdjustInBank='" & SqlText(cboAdjustInBank.Text) & "',BankGroup='" & SqlText(BankGroup) & "',Debit='" & SqlText(txtDebit.Text) & "',Credit='" & SqlText(txtCredit.Text) & "',Disc='" & SqlText(txtDisc.Text) & "',Remarks1='" & SqlText(txtRemarks.Text) & "',Remarks2='" & SqlText(Remarks2) & "',CrDays='" & CrDays & "',CrProduct='" & CrProduct & "',DrDays='" & DrDays & "',DrProduct='" & DrProduct & "',ChequeReturn=" & chkChequeReturn.Checked & ",AdjustInvNo='" & SqlText(cboAdjustInvNo.Text) & "',GSTIN='" & SqlText(GSTIN) & "',State='" & SqlText(State) & "',StateCode='" & SqlText(StateCode) & "',DealerType='" & SqlText(DealerType) & "',GST='" & SqlText(txtGST.Text) & "',IGST='" & SqlText(IGST) & "',IGSTAmt='" & SqlText(IGSTAmt) & "',CGST='" & SqlText(CGST) & "',CGSTAmt='" & SqlText(CGSTAmt) & "',SGST='" & SqlText(SGST) & "',SGSTAmt='" & SqlText(SGSTAmt) & "',Total='" & SqlText(Total) & "',Interest='" & SqlText(txtInterest.Text) & "',GSTOn='" & SqlText(txtGSTOn.Text) & "',Company='" & SqlText(cboCompany.Text) & "'  where EntryNo  = '" & SqlText(txtEntryNo.Text) & "'  "
                getSQLResult(strQuery, False)
            End If
            ' If a query throws, execution jumps to the handler and skips these steps. The form
            ' then stays editable and the flags are kept, so the save can be tried again.
            ReadOnlyPanel1(True)
            EnabledTruePanel1(False)

            CmdNew.Enabled = True
            CmdUpdate.Enabled = True
            CmdDelete.Enabled = True
            CmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdPrint.Enabled = True
            cmdSave.Enabled = False

            ' The flags still hold the mode here, so they choose the sound and message before
            ' being cleared below.
            If flagInsert = True Then
                If BackgroundMusic = "True" Then
                    Var1 = AppStartupPath & "\Files\Audio\DataSave.mp3"
                    If File.Exists(Var1) = True Then
                        frmVideo.VideoPlayer.URL = Var1
                    End If
                End If
                txtMsg.Text = "Save Successfully."
                CmdNew.Focus()

            ElseIf flagUpdate = True Then
                If BackgroundMusic = "True" Then
                    Var1 = AppStartupPath & "\Files\Audio\DataUpdate.mp3"
                    If File.Exists(Var1) = True Then
                        frmVideo.VideoPlayer.URL = Var1
                    End If
                End If
                txtMsg.Text = "Update Successfully."
                CmdUpdate.Focus()
            End If

            ' Both flags are cleared, so a repeated Submit writes nothing until a mode is set
            ' again.
            flagInsert = False
            flagUpdate = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            Dim iRow1 As Integer = gridView.CurrentRowIndex
            ' Column 0 of the selected grid row holds the EntryNo that is loaded.
            strQuery = "select * from tblCashBook where EntryNo ='" & SqlText(gridView.Item(iRow1, 0)) & "' "
            loadindividual(strQuery)
            flagInsert = False
        End If
    End Sub

    Private Sub GridClickAdjust()
        If gridAdjustment.VisibleRowCount > 0 Then
            Dim iRow1 As Integer = gridAdjustment.CurrentRowIndex
            ' An adjustment row is found by the current EntryNo together with the InvNo in column
            ' 1 of the selected row.
            loadAdjust("select * from tblCashBookAdjust where EntryNo ='" & SqlText(txtEntryNo.Text) & "' and InvNo ='" & SqlText(gridAdjustment.Item(iRow1, 1)) & "'  ")
        End If
    End Sub

End Class
