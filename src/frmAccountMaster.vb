' Sets up the account master entry form and soft-deletes the current account. On load it fills the
' lookup combos from tblGroupMaster and tblGeneralMaster. It then reads the first
' tblAccountControl row for each of the Desc values Show, Stop and Text: the Show row sets which
' controls are visible, the Stop row is copied into shared AcStop variables, and the Text row
' supplies the label captions. Global string switches decide whether search, holds, the company
' picker, the last saved entry and background audio are used. DeleteMode flags the account in
' txtAcNo and its dues rows as deleted instead of removing them.
Imports System.Data.OleDb


Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses elsewhere in this partial
    ''' class can attach to their events; in the shown code only the Load handler changes lblCompany
    ''' and cboCompany, making them visible.
    ''' </summary>
    Friend WithEvents cmdExcel As System.Windows.Forms.Button
    Friend WithEvents dtpGSTINDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdExcel2 As System.Windows.Forms.Button
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents cmdBulkUpdate As System.Windows.Forms.Button

    ''' <summary>
    ''' Load runs in a fixed order: the combos are filled, the form state is reset, the three
    ''' tblAccountControl passes run, the global switches are applied, the last entry is shown if
    ''' enabled, and focus goes to cmdNew.
    ''' </summary>
    Private Sub frmAccountMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Group and Billing On entries are limited to Status='Show' and are sorted by SL rather
        ' than by Name, so the SL column sets their display order; the other lists are sorted
        ' alphabetically.
        FillCombo(cboGroup, conSoft, "select Name from tblGroupMaster where Groupp='Account' and Status='Show' order by SL", "Name", "")
        FillCombo(cboBillingOn, conSoft, "select Name from tblGroupMaster where Groupp='Billing On' and Status='Show' order by SL", "Name", "")
        FillCombo(cboStation, conSoft, "select Name from tblGeneralMaster where Groupp='Station' order by Name", "Name", "")
        FillCombo(cboCity, conSoft, "select Name from tblGeneralMaster where Groupp='City' order by Name", "Name", "")
        FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' order by Name", "Name", "")
        FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name ", "Name", "")
        ' These shared values are reset before any record is loaded, so each opening of the form
        ' starts from the same state.
        DetailsFromAccount = "Account"
        flagInsert = False
        lblMsg.Text = ""
        txtFormat()
        ' Each pass reads only Rows(0) of its query, so if several rows share a Desc value, only
        ' the first one returned counts. A pass that finds no row leaves the form unchanged and
        ' shows no message.
        LoadShow("Select * from tblAccountControl where Desc='Show'")
        LoadStop("Select * from tblAccountControl where Desc='Stop'")
        LoadText("Select * from tblAccountControl where Desc='Text'")
        ' The switches are compared as exact strings, so only "False" hides search or disables
        ' holds; an empty value or "false" in lower case leaves them enabled.
        If AccountSearch = "False" Then
            cboSearch.Visible = False
            lblSearch.Visible = False
        End If
        If AccountOpHolds = "False" Then
            cmdHolds.Enabled = False
        End If
        ' The company picker is shown only when FirmName equals this exact firm name, with the
        ' same case and spacing.
        If FirmName = "SAMPLE PHARMA" Then
            lblCompany.Visible = True
            cboCompany.Visible = True
        End If
        ' Whatever account number is in txtAcNo after MaxCode is used as the key for both the
        ' account query and the dues query. Apostrophes are doubled so the SQL literal stays
        ' intact, for example O'Neil becomes O''Neil.
        If DisplayLastEntry = "True" Then
            MaxCode()
            Load("select * from tblAccountMaster where AccountNo='" & txtAcNo.Text.Replace("'", "''") & "'")
            LoadDues("select * from tblDuesMaster where AccountNo = '" & txtAcNo.Text.Replace("'", "''") & "' ")
            fillgridDues()
            fillgridDues()
        End If
        ' The audio path is built from the application folder and is handed to frmVideo's player
        ' at full volume only when that file exists; if it is missing, nothing plays and no error
        ' is raised.
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\AccountMaster.mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.settings.volume = 100
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        cmdNew.Focus()
    End Sub
    ''' <summary>
    ''' Each column holds text that VB converts to Boolean when it is assigned to Visible. "True" or
    ''' "False" in any case works, and so do numeric strings such as "0" (False) or "1" (True). Any
    ''' other text raises an exception, the catch reports it, and every control after the failing
    ''' one keeps its previous visibility.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            ds.Clear()
            ' This query uses conSoft1, while the lookup combos in the Load handler use conSoft.
            Dim da As New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblAccountControl")
            ' An empty result skips every assignment, so the controls keep the visibility they had
            ' in the designer.
            If ds.Tables("tblAccountControl").Rows.Count > 0 Then
                Dim r As DataRow = ds.Tables("tblAccountControl").Rows(0)
                lblAcNo.Visible = r("AcNo").ToString()
                lblGroup.Visible = r("Groupp").ToString()
                lblAcName.Visible = r("AcName").ToString()
                lblAddress.Visible = r("Address").ToString()
                lblMobileNo.Visible = r("MobileNo").ToString()
                lblEmailId.Visible = r("EmailId").ToString()
                lblTINNo.Visible = r("TINNo").ToString()
                lblCSTNo.Visible = r("CSTNo").ToString()
                lblDLNO.Visible = r("DLNO").ToString()
                lblStatus.Visible = r("Status").ToString()
                lblPrefix.Visible = r("Prefix").ToString()
                lblBillingOn.Visible = r("BillingOn").ToString()
                lblNameToPrint.Visible = r("NameToPrint").ToString()
                lblCity.Visible = r("City").ToString()
                lblStation.Visible = r("Station").ToString()
                lblSalesMan.Visible = r("SalesMan").ToString()
                lblCashDisc.Visible = r("CashDisc").ToString()
                lblCreditDisc.Visible = r("CreditDisc").ToString()
                lblCreditAllow.Visible = r("CreditAllow").ToString()
                lblCreditDays.Visible = r("CreditDays").ToString()
                lblCreditLimit.Visible = r("CreditLimit").ToString()
                lblLockingDays.Visible = r("LockingDays").ToString()
                lblBillsForLocking.Visible = r("BillsForLocking").ToString()
                lblODr.Visible = r("ODr").ToString()
                lblOCr.Visible = r("OCr").ToString()
                lblState.Visible = r("State").ToString()
                lblStateCode.Visible = r("StateCode").ToString()
                lblGSTIN.Visible = r("GSTIN").ToString()
                lblAadhaar.Visible = r("Aadhaar").ToString()
                lblPAN.Visible = r("PAN").ToString()
                lblDuesAdjust.Visible = r("DuesAdjust").ToString()
                lblMode.Visible = r("Mode").ToString()
                lblWages.Visible = r("Salary").ToString()

                lblODr.Visible = r("ODr").ToString()
                lblOCr.Visible = r("OCr").ToString()
                lblOpeningDate.Visible = r("OpeningDate").ToString()
                lblInvNo.Visible = r("InvNo").ToString()
                lblDated.Visible = r("Dated").ToString()
                lblDueDate.Visible = r("DueDate").ToString()
                lblDebit.Visible = r("Debit").ToString()
                lblCredit.Visible = r("Credit").ToString()
                lblRemarks.Visible = r("Remarks").ToString()
                lblOpeningDate2.Visible = r("OpeningDate2").ToString()


                ' Each input control reads the same column as its caption label, so a field's
                ' label and its input appear or hide together. cboType follows the MS column,
                ' which has no label of its own here.
                txtAcNo.Visible = r("AcNo").ToString()
                cboGroup.Visible = r("Groupp").ToString()
                txtAcName.Visible = r("AcName").ToString()
                txtAddress1.Visible = r("Address").ToString()
                txtMobileNo.Visible = r("MobileNo").ToString()
                txtEmail.Visible = r("EmailId").ToString()
                txtTinNo.Visible = r("TINNo").ToString()
                txtCST.Visible = r("CSTNo").ToString()
                txtDLNo.Visible = r("DLNO").ToString()
                cboStatus.Visible = r("Status").ToString()
                txtPrefix.Visible = r("Prefix").ToString()
                cboBillingOn.Visible = r("BillingOn").ToString()
                txtNameToPrint.Visible = r("NameToPrint").ToString()
                cboType.Visible = r("MS").ToString()
                cboCity.Visible = r("City").ToString()
                cboStation.Visible = r("Station").ToString()
                cboSalesMan.Visible = r("SalesMan").ToString()
                txtCashDisc.Visible = r("CashDisc").ToString()
                txtCreditDisc.Visible = r("CreditDisc").ToString()
                cboCreditAllow.Visible = r("CreditAllow").ToString()
                txtCreditDays.Visible = r("CreditDays").ToString()
                txtCreditLimit.Visible = r("CreditLimit").ToString()
                txtLockingDays.Visible = r("LockingDays").ToString()
                txtBillsForLocking.Visible = r("BillsForLocking").ToString()
                txtODr.Visible = r("ODr").ToString()
                txtOCr.Visible = r("OCr").ToString()
                ' One DuesPanel column controls the visibility of the whole Panel2 container,
                ' independently of the per-field columns used for the dues controls inside it.
                Panel2.Visible = r("DuesPanel").ToString()

                cboState.Visible = r("State").ToString()
                txtStateCode.Visible = r("StateCode").ToString()
                txtGSTIN.Visible = r("GSTIN").ToString()


                txtAcNo.Visible = r("AcNo").ToString()
                cboGroup.Visible = r("Groupp").ToString()
                txtAcName.Visible = r("AcName").ToString()
                txtAadhaar.Visible = r("Aadhaar").ToString()
                txtPAN.Visible = r("PAN").ToString()
                cboDuesAdjust.Visible = r("DuesAdjust").ToString()
                cboMode.Visible = r("Mode").ToString()
                txtWages.Visible = r("Salary").ToString()


                txtInvNo.Visible = r("InvNo").ToString()
                dtpDated.Visible = r("Dated").ToString()
                dtpDueDate.Visible = r("DueDate").ToString()
                txtDebit.Visible = r("Debit").ToString()
                txtCredit.Visible = r("Credit").ToString()
                txtRemarks.Visible = r("Remarks").ToString()

                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' Err is VB's error object and holds the description of the exception just caught, so
            ' the message shown is that exception's text.
            MsgBox(Err.Description)

        End Try
    End Sub
    ''' <summary>
    ''' The Stop row is copied into shared AcStop variables as plain strings, without converting
    ''' them to Boolean, so the row's values cannot cause a cast error here. A column missing from
    ''' the table still throws, and the catch reports it, leaving the variables after it unassigned.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            ds.Clear()
            Dim da As New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblAccountControl")
            If ds.Tables("tblAccountControl").Rows.Count > 0 Then
                ' This row contains MS but not DuesPanel, so the set of AcStop variables differs
                ' from the set of controls that LoadShow handles.
                Dim r As DataRow = ds.Tables("tblAccountControl").Rows(0)
                AcStopAcNo = r("AcNo").ToString
                AcStopGroup = r("Groupp").ToString
                AcStopAcName = r("AcName").ToString
                AcStopAddress = r("Address").ToString()
                AcStopMobileNo = r("MobileNo").ToString()
                AcStopEmail = r("EmailId").ToString()
                AcStopTINNo = r("TINNo").ToString()
                AcStopCSTNo = r("CSTNo").ToString()
                AcStopDLNo = r("DLNO").ToString()
                AcStopStatus = r("Status").ToString()
                AcStopPrefix = r("Prefix").ToString()
                AcStopBillingOn = r("BillingOn").ToString()
                AcStopNameToPrint = r("NameToPrint").ToString()
                AcStopMS = r("MS").ToString()
                AcStopCity = r("City").ToString()
                AcStopStation = r("Station").ToString()
                AcStopSalesMan = r("SalesMan").ToString()
                AcStopCashDisc = r("CashDisc").ToString()
                AcStopCreditDisc = r("CreditDisc").ToString()
                AcStopCreditAllow = r("CreditAllow").ToString()
                AcStopCreditDays = r("CreditDays").ToString()
                AcStopCreditLimit = r("CreditLimit").ToString()
                AcStopLockingDays = r("LockingDays").ToString()
                AcStopBillsForLocking = r("BillsForLocking").ToString()
                AcStopState = r("State").ToString()
                AcStopStateCode = r("StateCode").ToString()
                AcStopGSTIN = r("GSTIN").ToString()
                AcStopAadhaar = r("Aadhaar").ToString()
                AcStopPAN = r("PAN").ToString()
                AcStopDuesAdjust = r("DuesAdjust").ToString()
                AcStopMode = r("Mode").ToString()
                AcStopWages = r("Salary").ToString()
                AcStopODr = r("ODr").ToString()
                AcStopOCr = r("OCr").ToString()
                AcStopOpDate = r("OpeningDate").ToString()
                AcStopInvNo = r("InvNo").ToString()
                AcStopDated = r("Dated").ToString()
                AcStopDueDate = r("DueDate").ToString()
                AcStopDebit = r("Debit").ToString()
                AcStopCredit = r("Credit").ToString()
                AcStopRemarks = r("Remarks").ToString()
                AcStopOpDate2 = r("OpeningDate2").ToString()

                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)

        End Try
    End Sub
    ''' <summary>
    ''' Captions come from the Text row and are set on hidden labels too, so a label made visible
    ''' later already shows its configured caption.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            ds.Clear()
            Dim da As New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblAccountControl")
            If ds.Tables("tblAccountControl").Rows.Count > 0 Then
                Dim r As DataRow = ds.Tables("tblAccountControl").Rows(0)

                ' ToString on a DBNull value gives an empty string, so a null column clears the
                ' label's caption rather than raising an error.
                lblAddress.Text = r("Address").ToString()
                lblMobileNo.Text = r("MobileNo").ToString()
                lblEmailId.Text = r("EmailId").ToString()
                lblTINNo.Text = r("TINNo").ToString()
                lblCSTNo.Text = r("CSTNo").ToString()
                lblDLNO.Text = r("DLNO").ToString()
                lblStatus.Text = r("Status").ToString()
                lblPrefix.Text = r("Prefix").ToString()
                lblBillingOn.Text = r("BillingOn").ToString()
                lblNameToPrint.Text = r("NameToPrint").ToString()
                lblCity.Text = r("City").ToString()
                lblStation.Text = r("Station").ToString()
                lblSalesMan.Text = r("SalesMan").ToString()
                lblCashDisc.Text = r("CashDisc").ToString()
                lblCreditDisc.Text = r("CreditDisc").ToString()
                lblCreditAllow.Text = r("CreditAllow").ToString()
                lblCreditDays.Text = r("CreditDays").ToString()
                lblCreditLimit.Text = r("CreditLimit").ToString()
                lblLockingDays.Text = r("LockingDays").ToString()
                lblBillsForLocking.Text = r("BillsForLocking").ToString()
                lblState.Text = r("State").ToString()
                lblStateCode.Text = r("StateCode").ToString()
                lblGSTIN.Text = r("GSTIN").ToString()
                lblAcNo.Text = r("AcNo").ToString()
                lblGroup.Text = r("Groupp").ToString()
                lblAcName.Text = r("AcName").ToString()
                lblAadhaar.Text = r("Aadhaar").ToString()
                lblPAN.Text = r("PAN").ToString()
                lblDuesAdjust.Text = r("DuesAdjust").ToString()
                lblMode.Text = r("Mode").ToString()
                lblWages.Text = r("Salary").ToString()
                lblODr.Text = r("ODr").ToString()
                lblOCr.Text = r("OCr").ToString()
                lblOpeningDate.Text = r("OpeningDate").ToString()
                lblInvNo.Text = r("InvNo").ToString()
                lblDated.Text = r("Dated").ToString()
                lblDueDate.Text = r("DueDate").ToString()
                lblDebit.Text = r("Debit").ToString()
                lblCredit.Text = r("Credit").ToString()
                lblRemarks.Text = r("Remarks").ToString()
                lblOpeningDate2.Text = r("OpeningDate2").ToString()

                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)

        End Try
    End Sub
    ''' <summary>
    ''' The delete is a soft delete: rows stay in both tables and are only flagged, keyed on the
    ''' account number currently in txtAcNo.
    ''' </summary>
    Private Sub DeleteMode()
        Try

            ' The confirmation appears only when DeleteAlert is exactly "True". Answering No exits
            ' before either update, and any other setting skips the prompt and deletes straight
            ' away.
            If DeleteAlert = "True" Then
                Dim RESULT As DialogResult = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If RESULT = DialogResult.No Then
                    Exit Sub
                End If
            End If
            Dim strNow As String
            ' Assigning Now() to a String uses the current culture's date format, so the text
            ' stored in DateTime1 depends on the machine's regional settings.
            strNow = Now()
            ' The account row gets the DeleteMode flag and the time stamp in one statement, with
            ' apostrophes doubled as in the Load handler.
            getSQLResult("update tblAccountMaster set DeleteMode='Y',DateTime1='" & strNow & "' where AccountNo='" & txtAcNo.Text.Replace("'", "''") & "'  ", False)
            ' The dues rows for the same account number are flagged in a separate statement and
            ' get no time stamp.
            getSQLResult("update tblDuesMaster set DeleteMode='Y' where AccountNo='" & txtAcNo.Text.Replace("'", "''") & "' ", False)
        Catch ex As Exception
            ' Unlike the load helpers, this handler shows ex.Message directly; the method returns
            ' after the message box whether or not the first update has already run.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
