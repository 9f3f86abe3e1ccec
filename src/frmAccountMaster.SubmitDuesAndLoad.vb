Imports System.Data.OleDb
Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These flags choose the branch in SubmitDues, and each is cleared only at the end of its own
    ''' successful path.
    ''' </summary>
    Private flagInsertDues As Boolean
    Private flagUpdateDues As Boolean
    Private FullPaid As String

    ''' <summary>
    ''' Validates the dues entry for the account on the form, then inserts or updates its
    ''' tblDuesMaster row and refreshes the dues grid. Checks run in this order: invoice number,
    ''' account number, group-specific amount, duplicate invoice (insert only), then the account's
    ''' presence in tblAccountMaster. Each failed check shows a message, focuses a control and exits
    ''' without saving.
    ''' </summary>
    Private Sub SubmitDues()
        Try
            If txtInvNo.Text = "" Then
                MsgBox("Please enter InvNo")
                txtInvNo.Focus()
                Exit Sub
            Else
                ' Upper-cased before the duplicate check and the save, so "inv7" and "INV7" count
                ' as the same invoice number.
                txtInvNo.Text = UCase(txtInvNo.Text)
            End If

            If txtAcNo.Text = "" Then
                MsgBox("You can`t save this Dues without Account.")
                cmdNew.Focus()
                Exit Sub
            End If
            ' A Sundry Creditors account needs a credit amount, and a blank debit becomes "0.00";
            ' Sundry Debtors is the mirror case. Any other group skips the amount checks, so both
            ' boxes may be saved blank.
            If Me.cboGroup.Text = "Sundry Creditors" Then
                If Me.txtDebit.Text = "" Then
                    Me.txtDebit.Text = "0.00"
                End If
                If Me.txtCredit.Text = "" Then
                    MsgBox("Please enter Cr. Amount")
                    txtCredit.Focus()
                    Exit Sub
                End If
            ElseIf Me.cboGroup.Text = "Sundry Debtors" Then
                If Me.txtCredit.Text = "" Then
                    Me.txtCredit.Text = "0.00"
                End If
                If Me.txtDebit.Text = "" Then
                    MsgBox("Please enter Dr. Amount")
                    txtDebit.Focus()
                    Exit Sub
                End If

            End If
            ' The duplicate key is invoice number, the date part of dtpDated, the account and the
            ' current FYear, so the same invoice number on another date, account or year is
            ' accepted. Updates skip this check.
            If Me.flagInsertDues = True And RecordExists("select count(InvNo) from tblDuesMaster where InvNo = ? and Dated = ? and AccountNo = ? and FYear = ?", Me.txtInvNo.Text, Me.dtpDated.Value.Date, Me.txtAcNo.Text, FYear) = True Then
                MsgBox("This Inv No is already exist.")
                txtInvNo.Focus()
                Exit Sub
            End If

            ' The non-empty test above cannot tell whether the number belongs to a saved account.
            ' This lookup does, so this method never stores dues against an account number missing
            ' from tblAccountMaster.
            If RecordExists("select count(AccountNo) from tblAccountMaster where AccountNo = ?", Me.txtAcNo.Text) = False Then
                MsgBox("You can`t save this Dues without Account.")
                cmdNew.Focus()
                Exit Sub
            End If

            If Me.flagInsertDues = True Then
                ' DuesId is read after AutoCodeDues runs, and DF is fixed to 'Account Master'. The
                ' 14 values below fill the 14 placeholders in column order.
                AutoCodeDues()
                strQuery = "insert into tblDuesMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,FYear,AccountNo,AccountName,DF,DuesId,InvNo,Dated,DueDate,Debit,Credit,Remarks,OpDate,Company) values(?,?,'','',?,?,?,'Account Master',?,?,?,?,?,?,?,?,?)"
                ExecuteWithParameters(strQuery, UserId, UserName, FYear, Me.txtAcNo.Text, Me.txtAcName.Text, DuesId, Me.txtInvNo.Text, Me.dtpDated.Text, Me.dtpDueDate.Text, Me.txtDebit.Text, Me.txtCredit.Text, Me.txtRemarks.Text, Me.dtpOpDate2.Text, Me.cboCompany.Text)
            ElseIf Me.flagUpdateDues = True Then
                ' Keys on DuesId, InvNo, AccountNo and FYearUpdate, all taken from the row
                ' LoadDues last loaded, so the row keeps its own financial year even when the
                ' current FYear differs. InvNo and Dated are only matched here, never changed.
                strQuery = "Update tblDuesMaster set UIdUpdate=?,UNameUpdate=?,DueDate=?,Debit=?,Credit=?,Remarks=?,OpDate=?,Company=? where DuesId=? and InvNo=? and AccountNo=? and FYear=?"
                ExecuteWithParameters(strQuery, UserId, UserName, Me.dtpDueDate.Text, Me.txtDebit.Text, Me.txtCredit.Text, Me.txtRemarks.Text, Me.dtpOpDate2.Text, Me.cboCompany.Text, Me.DuesId, Me.txtInvNo.Text, Me.txtAcNo.Text, FYearUpdate)
            End If
            ' The grid is refreshed before the flags are cleared below, and it lists only rows
            ' still marked FullPaid = 'N'.
            fillgridDues()
            Me.cmdAdd.Enabled = True
            Me.cmdModify.Enabled = True
            Me.cmdCancel.Enabled = True : Me.cmdOk.Enabled = False
            ReadOnlyPanel1(True)
            EnabledTruePanel1(False)
            ' flagInsertDues is cleared only in this branch and flagUpdateDues only in the next.
            ' An exception or early exit leaves them set, so the save can be repeated.
            If Me.flagInsertDues = True Then
                If BackgroundMusic = "True" Then
                    Var1 = Application.StartupPath + "\Files\Audio\DataSave.mp3"
                    If System.IO.File.Exists(Var1) Then
                        frmVideo.VideoPlayer.URL = Var1
                    End If
                End If
                lblMsg.Text = "Save Successfully."
                flagInsertDues = False
                Me.cmdNew.Focus()
            ElseIf Me.flagUpdateDues = True Then
                If BackgroundMusic = "True" Then
                    Var1 = Application.StartupPath + "\Files\Audio\DataUpdate.mp3"
                    If System.IO.File.Exists(Var1) Then
                        frmVideo.VideoPlayer.URL = Var1
                    End If
                End If
                lblMsg.Text = "Update Successfully."
                Me.cmdNew.Focus()
                flagUpdateDues = False
            End If
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the account for the selected grid row by the AccountName in column 1 (column 0 is
    ''' Group in fillgrid's select). If several accounts share that name, Load shows the first row
    ''' returned.
    ''' </summary>
    Private Sub GridClick()
        If Me.gridView.VisibleRowCount > 0 Then
            Dim rw As Integer = Me.gridView.CurrentRowIndex
            strQuery = "select * from tblAccountMaster where AccountName = ?"
            Load(strQuery, Me.gridView.Item(rw, 1))
            Me.flagInsert = False
        End If
    End Sub

    ''' <summary>
    ''' Column 0 is InvNo and column 1 is Dated in fillgridDues's select, so the current row plus
    ''' the account on the form picks the dues row for LoadDues.
    ''' </summary>
    Private Sub GridClickDues()
        If Me.gridDues.VisibleRowCount > 0 Then
            Dim rw As Integer = Me.gridDues.CurrentRowIndex
            strQuery = "select * from tblDuesMaster where InvNo = ? and Dated = ? and AccountNo = ?"
            LoadDues(strQuery, Me.gridDues.Item(rw, 0), Me.gridDues.Item(rw, 1), Me.txtAcNo.Text)
            Me.flagInsert = False
        End If
    End Sub

    ''' <summary>
    ''' Lists accounts with DeleteMode 'N' sorted by name; the six widths match the six selected
    ''' columns in order.
    ''' </summary>
    Private Sub fillgrid()
        Try
            strQuery = "select Groupp as [Group],AccountName,Address1,GSTIN,State,StateCode from tblAccountMaster where DeleteMode='N' order by AccountName"
            mytable = getSQLResult(strQuery, False)
            Me.gridView.DataSource = mytable
            Dim expr() As Integer = {120, 200, 200, 150, 100, 80}
            SetGridColWidth(mytable, Me.gridView, expr, "Arjun")
            Me.gridView.ReadOnly = True
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    Private Sub fillgridDues()
        Try
            ' The account number is embedded in the SQL text with each single quote doubled, so it
            ' stays inside the string literal; for example A'1 becomes 'A''1'. Rows are listed
            ' highest DuesId first.
            strQuery = "select InvNo,Dated,DueDate,Debit, Credit,Remarks,OpDate as [OpeningDate],Company from tblDuesMaster where AccountNo = '" & Replace(Me.txtAcNo.Text, "'", "''") & "' and FullPaid ='N' order by DuesId desc"
            mytable = getSQLResult(strQuery, False)
            Me.gridDues.DataSource = mytable
            ' Eight widths for the eight selected columns, in select order.
            Dim expr() As Integer = {70, 90, 90, 70, 70, 140, 90, 100}
            SetGridColWidth(mytable, Me.gridDues, expr, "Arjun")
            Me.gridDues.ReadOnly = True
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the account row whose AccountNo is on the form, then reloads the form with the first
    ''' account by name, or clears it if the table is empty.
    ''' </summary>
    Private Sub Delete()
        Try
            ' The confirmation appears only when the DeleteAlert setting is the string "True";
            ' otherwise the delete runs at once.
            If DeleteAlert = "True" Then
                Dim msgrb As DialogResult
                msgrb = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If msgrb = DialogResult.No Then Exit Sub
            End If
            strQuery = "Delete * from tblAccountMaster where AccountNo = ?"
            ExecuteWithParameters(strQuery, Me.txtAcNo.Text)
            ' With no values given, the one-argument Load overload supplies an empty array, and
            ' Load fills the form from the first returned row only.
            Load("SELECT * FROM tblAccountMaster order by AccountName")
            Me.lblMsg.Text = "Delete successfully."
            If BackgroundMusic = "True" Then
                Var1 = Application.StartupPath + "\Files\Audio\DataDelete.mp3"
                If System.IO.File.Exists(Var1) Then
                    frmVideo.VideoPlayer.URL = Var1
                End If
            End If
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the dues row matched by DuesId, invoice number, the date part of dtpDated and the
    ''' account. It then loads the account's remaining dues row with the lowest DuesId into the
    ''' fields and refreshes the grid.
    ''' </summary>
    Private Sub DeleteDues()
        Try
            If DeleteAlert = "True" Then
                Dim msgrb As DialogResult
                msgrb = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If msgrb = DialogResult.No Then Exit Sub
            End If
            strQuery = "Delete * from tblDuesMaster where DuesId = ? and InvNo = ? and Dated = ? and AccountNo = ?"
            ExecuteWithParameters(strQuery, DuesId, Me.txtInvNo.Text, Me.dtpDated.Value.Date, Me.txtAcNo.Text)
            ' If no dues remain, LoadDues resets the dues fields, showing "0.00" in both amount
            ' boxes.
            LoadDues("SELECT * FROM tblDuesMaster where AccountNo = ? order by DuesId", Me.txtAcNo.Text)
            Me.lblMsg.Text = "Delete successfully."
            If BackgroundMusic = "True" Then
                Var1 = Application.StartupPath + "\Files\Audio\DataDelete.mp3"
                If System.IO.File.Exists(Var1) Then
                    frmVideo.VideoPlayer.URL = Var1
                End If
            End If
            fillgridDues()
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Forwards an empty array so AddParameters adds nothing, for queries without placeholders.
    ''' </summary>
    Private Sub Load(ByVal strsql As String)
        Load(strsql, New Object() {})
    End Sub

    ''' <summary>
    ''' Runs the select with positional values and copies the first row into the account fields,
    ''' where ToString turns DBNull columns into empty text. With no rows the fields are cleared,
    ''' and any error is shown in a message box instead of being thrown.
    ''' </summary>
    Private Sub Load(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim ds As New DataSet
            ds.Clear()
            Dim dd As New OleDbDataAdapter(strsql, conSoft)
            AddParameters(dd.SelectCommand, values)
            ' The result table is named tblAccountMaster whatever the query, and the code below
            ' reads it by that name.
            dd.Fill(ds, "tblAccountMaster")
            If ds.Tables("tblAccountMaster").Rows.Count > 0 Then

                Dim row As DataRow = ds.Tables("tblAccountMaster").Rows(0)

                Me.txtAcNo.Text = row.Item("AccountNo").ToString()
                Me.txtPrefix.Text = row.Item("Prefix").ToString()
                Me.txtCode.Text = row.Item("AccountCode").ToString()
                Me.txtAcName.Text = row.Item("AccountName").ToString()
                Me.cboType.Text = row.Item("Type").ToString()
                Me.txtNameToPrint.Text = row.Item("NameToPrint").ToString()
                Me.txtProprietor.Text = row.Item("Proprietor").ToString()
                Me.txtPartner.Text = row.Item("Partner").ToString()
                Me.cboGroup.Text = row.Item("Groupp").ToString()
                Me.cboStatus.Text = row.Item("Status").ToString()
                Me.cboBillingOn.Text = row.Item("BillingOn").ToString()
                Me.cboStation.Text = row.Item("Station").ToString()
                Me.cboSalesMan.Text = row.Item("SalesMan").ToString()
                Me.cboCreditAllow.Text = row.Item("CreditAllow").ToString()
                Me.txtDLNo.Text = row.Item("DlNo").ToString()
                Me.txtTinNo.Text = row.Item("TinNo").ToString()
                Me.txtCST.Text = row.Item("Cst").ToString()
                Me.txtCashDisc.Text = row.Item("CashDisc").ToString()
                Me.txtCreditDisc.Text = row.Item("CreditDisc").ToString()
                Me.txtAddress1.Text = row.Item("Address1").ToString()
                Me.txtAddress2.Text = row.Item("Address2").ToString()
                Me.cboCity.Text = row.Item("City").ToString()
                Me.txtDistric.Text = row.Item("Distric").ToString()
                Me.cboState.Text = row.Item("State").ToString()
                Me.txtStateCode.Text = row.Item("StateCode").ToString()
                Me.txtGSTIN.Text = row.Item("GSTIN").ToString()
                Me.txtPinCode.Text = row.Item("PinCode").ToString()
                Me.txtRefrenceBy.Text = row.Item("RefrenceBy").ToString()
                Me.txtHistory.Text = row.Item("History").ToString()
                Me.txtMobileNo.Text = row.Item("ContactNo1").ToString()
                Me.txtContact2.Text = row.Item("ContactNo2").ToString()
                Me.txtContact3.Text = row.Item("ContactNo3").ToString()
                Me.txtFaxNo.Text = row.Item("FaxNo").ToString()
                Me.txtEmail.Text = row.Item("Email").ToString()
                Me.txtCreditDays.Text = row.Item("CreditDays").ToString()
                Me.txtCreditLimit.Text = row.Item("CreditLimit").ToString()
                Me.txtLockingDays.Text = row.Item("LockingDays").ToString()
                Me.txtBillsForLocking.Text = row.Item("BillsForLocking").ToString()
                Me.txtBank.Text = row.Item("Bank").ToString()
                Me.txtTransport.Text = row.Item("Transport").ToString()
                Me.txtVehicleNo.Text = row.Item("VehicleNo").ToString()
                Me.txtContactNo.Text = row.Item("ContactNo").ToString()
                Me.dtpOpDate.Text = row.Item("OpeningDate").ToString()
                Me.txtAreaSl.Text = row.Item("AreaSl").ToString()
                Me.txtMarzine.Text = row.Item("Marzine").ToString
                Me.txtLastRate.Text = row.Item("LastRate").ToString
                ' C1 and C2 hold cboMode and txtWages, the same pairing Submit uses when writing.
                Me.cboMode.Text = row.Item("C1").ToString
                Me.txtWages.Text = row.Item("C2").ToString
                Me.txtODr.Text = row.Item("ODr").ToString
                Me.txtOCr.Text = row.Item("OCr").ToString
                Me.cboDuesAdjust.Text = row.Item("DuesAdjust").ToString
                Me.txtAadhaar.Text = row.Item("Aadhaar").ToString
                Me.txtPAN.Text = row.Item("PAN").ToString
                Me.dtpGSTINDate.Text = row.Item("GSTINDate").ToString
                dd.Dispose()
                ds.Dispose()
                txtFormat()
            Else
                ClearText()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the account fields for a new entry or a missing record. dtpOpDate is left as it is,
    ''' cboDuesAdjust defaults to "Auto", and dtpGSTINDate is set to the same text used as the
    ''' cutoff in Submit's GST queries.
    ''' </summary>
    Private Sub ClearText()
        Me.txtAcNo.Text = ""
        Me.txtCode.Text = ""
        Me.txtAcName.Text = ""
        Me.txtNameToPrint.Text = ""
        Me.txtProprietor.Text = ""
        Me.txtPartner.Text = ""
        Me.cboGroup.Text = ""
        Me.cboStatus.Text = ""
        Me.cboBillingOn.Text = ""
        Me.cboStation.Text = ""
        Me.cboSalesMan.Text = ""
        Me.cboCreditAllow.Text = ""
        Me.txtDLNo.Text = ""
        Me.txtTinNo.Text = ""
        Me.txtCST.Text = ""
        Me.txtCashDisc.Text = ""
        Me.txtCreditDisc.Text = ""
        Me.txtAddress1.Text = ""
        Me.txtAddress2.Text = ""
        Me.cboCity.Text = ""
        Me.txtDistric.Text = ""
        Me.cboState.Text = ""
        Me.txtStateCode.Text = ""
        Me.txtGSTIN.Text = ""
        Me.txtPinCode.Text = ""
        Me.txtRefrenceBy.Text = ""
        Me.txtHistory.Text = ""
        Me.txtMobileNo.Text = ""
        Me.txtContact2.Text = ""
        Me.txtContact3.Text = ""
        Me.txtFaxNo.Text = ""
        Me.txtEmail.Text = ""
        Me.txtCreditDays.Text = ""
        Me.txtCreditLimit.Text = ""
        Me.txtLockingDays.Text = ""
        Me.txtBillsForLocking.Text = ""
        Me.txtBank.Text = ""
        Me.txtTransport.Text = ""
        Me.txtVehicleNo.Text = ""
        Me.txtContactNo.Text = ""
        Me.txtAreaSl.Text = ""
        Me.txtMarzine.Text = ""
        txtLastRate.Text = ""
        cboMode.Text = ""
        txtWages.Text = ""
        txtOCr.Text = ""
        txtODr.Text = ""
        txtAadhaar.Text = ""
        txtPAN.Text = ""
        txtPrefix.Text = ""
        cboDuesAdjust.Text = "Auto"
        dtpGSTINDate.Text = "01-Jul-17"
    End Sub

    ''' <summary>
    ''' Adds the values in array order, all named "?"; OLE DB matches parameters to the ? markers by
    ''' position, so callers must pass values in placeholder order. Nothing becomes an empty string,
    ''' while DBNull.Value passes through unchanged.
    ''' </summary>
    Private Sub AddParameters(ByVal cmd As OleDbCommand, ByVal values() As Object)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
    End Sub

    ''' <summary>
    ''' Runs a count query and returns True only when its first cell is non-null and above zero. An
    ''' empty result or a count of 0 gives False, and a count of 2 gives True.
    ''' </summary>
    Private Function RecordExists(ByVal sql As String, ByVal ParamArray values() As Object) As Boolean
        Dim table As New DataTable
        Using dd As New OleDbDataAdapter(sql, conSoft)
            AddParameters(dd.SelectCommand, values)
            dd.Fill(table)
        End Using
        ' AndAlso stops at the first False, so table.Rows(0) is only read when a row exists, and
        ' CInt only runs on a non-null cell.
        Return table.Rows.Count > 0 AndAlso Not IsDBNull(table.Rows(0)(0)) AndAlso CInt(table.Rows(0)(0)) > 0
    End Function

    ''' <summary>
    ''' Executes a non-query through the adapter's SelectCommand, which already holds the SQL and
    ''' connection.
    ''' </summary>
    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        Using dd As New OleDbDataAdapter(sql, conSoft)
            Dim cmd As OleDbCommand = dd.SelectCommand
            AddParameters(cmd, values)
            ' The connection is opened only if it was closed, and only then closed in Finally. A
            ' connection the caller left open stays open, and one opened here is closed even when
            ' the statement fails.
            Dim opened As Boolean = (cmd.Connection.State = ConnectionState.Closed)
            If opened Then cmd.Connection.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                If opened Then cmd.Connection.Close()
            End Try
        End Using
    End Sub

    Private Sub LoadDues(ByVal strsql As String)
        LoadDues(strsql, New Object() {})
    End Sub

    ''' <summary>
    ''' Works like Load, but for a dues row. Besides the visible fields it sets FYearUpdate,
    ''' DFAccount and DuesId, which SubmitDues and DeleteDues use as keys.
    ''' </summary>
    Private Sub LoadDues(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim ds As New DataSet
            ds.Clear()
            Dim dd As New OleDbDataAdapter(strsql, conSoft)
            AddParameters(dd.SelectCommand, values)
            dd.Fill(ds, "tblDuesMaster")
            If ds.Tables("tblDuesMaster").Rows.Count > 0 Then
                Dim row As DataRow = ds.Tables("tblDuesMaster").Rows(0)
                FYearUpdate = row.Item("FYear").ToString()
                DFAccount = row.Item("DF").ToString()
                DuesId = row.Item("DuesId").ToString()
                Me.txtInvNo.Text = row.Item("InvNo").ToString()
                Me.dtpDated.Text = row.Item("Dated").ToString()
                Me.dtpDueDate.Text = row.Item("DueDate").ToString()
                Me.txtDebit.Text = row.Item("Debit").ToString()
                Me.txtCredit.Text = row.Item("Credit").ToString()
                Me.txtRemarks.Text = row.Item("Remarks").ToString()
                Me.dtpOpDate2.Text = row.Item("OpDate").ToString()
                dd.Dispose()
                ds.Dispose()
                txtFormat()
                ' Locks the amount side the group does not use, matching SubmitDues's checks. For
                ' any other group both amounts are read-only and skipped by Tab.
                If Me.cboGroup.Text = "Sundry Creditors" Then
                    Me.txtDebit.ReadOnly = True
                    Me.txtCredit.ReadOnly = False
                ElseIf Me.cboGroup.Text = "Sundry Debtors" Then
                    Me.txtCredit.ReadOnly = True
                    Me.txtDebit.ReadOnly = False
                Else
                    Me.txtDebit.TabStop = False : Me.txtCredit.TabStop = False
                    Me.txtDebit.ReadOnly = True : Me.txtCredit.ReadOnly = True
                End If
            Else
                FYearUpdate = ""
                DFAccount = ""
                Me.txtInvNo.Text = ""
                Me.dtpDated.Text = ""
                Me.dtpDueDate.Text = ""
                ' With no matching row the amounts show "0.00" rather than blank, so SubmitDues's
                ' blank-amount checks pass until the user clears a box.
                Me.txtDebit.Text = "0.00"
                Me.txtCredit.Text = "0.00"
                Me.txtRemarks.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a new account only when the AccountNew setting is the string "True". It disables
    ''' browse and edit buttons, clears the fields, runs AutoCode and sets flagInsert so the next
    ''' Submit inserts.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If AccountNew = "True" Then
            Me.cmdNew.Enabled = False
            Me.cmdUpdate.Enabled = False : Me.cmdDelete.Enabled = False
            Me.cmdGrid.Enabled = False : Me.cmdSave.Enabled = True
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            ClearText()
            AutoCode()
            ' Runs after AutoCode, so the dues lookup and grid use whatever account number the
            ' form holds at that point. With no dues for it, the dues fields reset to blanks and
            ' zero amounts.
            LoadDues("select * from tblDuesMaster where AccountNo = ?", Me.txtAcNo.Text)
            fillgridDues()
            Me.flagInsert = True
            ' The opening date is parsed with CDate from the text of MDIForm2.dtpToday.
            Me.dtpOpDate.Value = CDate(MDIForm2.dtpToday.Text)
            dtpGSTINDate.Text = "01-Jul-17"
            Me.lblMsg.Text = ""
            Me.cboGroup.Focus()
        Else
            MsgPermision()
        End If
    End Sub
End Class
