Imports System.Data.OleDb

Partial Public Class frmAccountControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These check boxes belong to the Show row: LoadShow sets them from the Debit, Credit and
    ''' Remarks columns, and SaveShow writes them back to the same columns.
    ''' </summary>
    Friend WithEvents chkShowDebit As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowCredit As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowRemarks As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label

    ''' <summary>
    ''' InitializeComponent has to run before Load, since every load and save method here reads the
    ''' controls it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each of the three tblAccountControl rows, picked by Desc, fills its own set of controls:
    ''' Show and Stop rows hold check-box states, and the Text row holds text box contents. LoadShow
    ''' catches its own errors, so LoadStop and LoadText still run if it fails.
    ''' </summary>
    Private Sub frmAccountControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadShow("Select * from tblAccountControl where Desc='Show'")
        LoadStop("Select * from tblAccountControl where Desc='Stop'")
        LoadText("Select * from tblAccountControl where Desc='Text'")
    End Sub

    ''' <summary>
    ''' When ExitAlert is "True", the code reads Answer straight after MsgExitWindow and closes only
    ''' on Yes; any other ExitAlert value closes the form at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The three rows are written by separate commands with no Try here. An error in a later save
    ''' leaves the earlier rows already updated and the form open; on success, the form closes
    ''' without asking.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveShow()
        SaveStop()
        SaveText()
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' OleDb binds "?" placeholders by position, so the values must follow the SET list exactly: 43
    ''' columns, then "Show" for Desc. A new column has to go into both lists at the same position.
    ''' Each check box is stored as the text "True" or "False", which LoadShow turns back into
    ''' Checked. Only this row sets DuesPanel.
    ''' </summary>
    Private Sub SaveShow()
        ExecuteWithParameters("Update tblAccountControl set Address=?,MobileNo=?,EmailId=?,TINNo=?,CSTNo=?,DLNO=?,Status=?,Prefix=?,BillingOn=?,NameToPrint=?,MS=?,City=?,Station=?,SalesMan=?,CashDisc=?,CreditDisc=?,CreditAllow=?,CreditDays=?,CreditLimit=?,LockingDays=?,BillsForLocking=?,ODr=?,OCr=?,AcNo=?,AcName=?,Groupp=?,GSTIN=?,State=?,StateCode=?,Aadhaar=?,PAN=?,DuesAdjust=?,Mode=?,Salary=?,OpeningDate=?,InvNo=?,Dated=?,DueDate=?,Debit=?,Credit=?,Remarks=?,OpeningDate2=?,DuesPanel=? where Desc=?", _
            chkShowAddress.Checked.ToString, chkShowMobileNo.Checked.ToString, chkShowEmail.Checked.ToString, chkShowTINNo.Checked.ToString, _
            chkShowCSTNo.Checked.ToString, chkShowDLNo.Checked.ToString, chkShowStatus.Checked.ToString, chkShowPrefix.Checked.ToString, _
            chkShowBillingOn.Checked.ToString, chkShowNameToPrint.Checked.ToString, chkShowMS.Checked.ToString, chkShowCity.Checked.ToString, _
            chkShowStation.Checked.ToString, chkShowSalesMan.Checked.ToString, chkShowCashDisc.Checked.ToString, chkShowCreditDisc.Checked.ToString, _
            chkShowCreditAllow.Checked.ToString, chkShowCreditDays.Checked.ToString, chkShowCreditLimit.Checked.ToString, _
            chkShowLockingDays.Checked.ToString, chkShowBillsForLocking.Checked.ToString, chkShowODr.Checked.ToString, chkShowOCr.Checked.ToString, _
            chkShowAcNo.Checked.ToString, chkShowAcName.Checked.ToString, chkShowGroup.Checked.ToString, chkShowGSTIN.Checked.ToString, _
            chkShowState.Checked.ToString, chkShowStateCode.Checked.ToString, chkShowAadhaar.Checked.ToString, chkShowPAN.Checked.ToString, _
            chkShowDuesAdjust.Checked.ToString, chkShowMode.Checked.ToString, chkShowSalary.Checked.ToString, chkShowOpeningDate.Checked.ToString, _
            chkShowInvNo.Checked.ToString, chkShowDated.Checked.ToString, chkShowDueDate.Checked.ToString, chkShowDebit.Checked.ToString, _
            chkShowCredit.Checked.ToString, chkShowRemarks.Checked.ToString, chkShowOpeningDate2.Checked.ToString, chkShowDuesPanel.Checked.ToString, "Show")
    End Sub
    ''' <summary>
    ''' Uses the same column order as SaveShow but without DuesPanel: 42 columns, then "Stop". The
    ''' Stop row's DuesPanel column is therefore never changed here.
    ''' </summary>
    Private Sub SaveStop()
        ExecuteWithParameters("Update tblAccountControl set Address=?,MobileNo=?,EmailId=?,TINNo=?,CSTNo=?,DLNO=?,Status=?,Prefix=?,BillingOn=?,NameToPrint=?,MS=?,City=?,Station=?,SalesMan=?,CashDisc=?,CreditDisc=?,CreditAllow=?,CreditDays=?,CreditLimit=?,LockingDays=?,BillsForLocking=?,ODr=?,OCr=?,AcNo=?,AcName=?,Groupp=?,GSTIN=?,State=?,StateCode=?,Aadhaar=?,PAN=?,DuesAdjust=?,Mode=?,Salary=?,OpeningDate=?,InvNo=?,Dated=?,DueDate=?,Debit=?,Credit=?,Remarks=?,OpeningDate2=? where Desc=?", _
            chkStopAddress.Checked.ToString, chkStopMobileNo.Checked.ToString, chkStopEmail.Checked.ToString, chkStopTINNo.Checked.ToString, _
            chkStopCSTNo.Checked.ToString, chkStopDLNo.Checked.ToString, chkStopStatus.Checked.ToString, chkStopPrefix.Checked.ToString, _
            chkStopBillingOn.Checked.ToString, chkStopNameToPrint.Checked.ToString, chkStopMS.Checked.ToString, chkStopCity.Checked.ToString, _
            chkStopStation.Checked.ToString, chkStopSalesMan.Checked.ToString, chkStopCashDisc.Checked.ToString, chkStopCreditDisc.Checked.ToString, _
            chkStopCreditAllow.Checked.ToString, chkStopCreditDays.Checked.ToString, chkStopCreditLimit.Checked.ToString, _
            chkStopLockingDays.Checked.ToString, chkStopBillsForLocking.Checked.ToString, chkStopODr.Checked.ToString, chkStopOCr.Checked.ToString, _
            chkStopAcNo.Checked.ToString, chkStopAcName.Checked.ToString, chkStopGroup.Checked.ToString, chkStopGSTIN.Checked.ToString, _
            chkStopState.Checked.ToString, chkStopStateCode.Checked.ToString, chkStopAadhaar.Checked.ToString, chkStopPAN.Checked.ToString, _
            chkStopDuesAdjust.Checked.ToString, chkStopMode.Checked.ToString, chkStopSalary.Checked.ToString, chkStopOpeningDate.Checked.ToString, _
            chkStopInvNo.Checked.ToString, chkStopDated.Checked.ToString, chkStopDueDate.Checked.ToString, chkStopDebit.Checked.ToString, _
            chkStopCredit.Checked.ToString, chkStopRemarks.Checked.ToString, chkStopOpeningDate2.Checked.ToString, "Stop")
    End Sub
    ''' <summary>
    ''' The Text row takes each text box's text as typed, with the same 42 columns in the same order
    ''' as SaveStop.
    ''' </summary>
    Private Sub SaveText()
        ExecuteWithParameters("Update tblAccountControl set Address=?,MobileNo=?,EmailId=?,TINNo=?,CSTNo=?,DLNO=?,Status=?,Prefix=?,BillingOn=?,NameToPrint=?,MS=?,City=?,Station=?,SalesMan=?,CashDisc=?,CreditDisc=?,CreditAllow=?,CreditDays=?,CreditLimit=?,LockingDays=?,BillsForLocking=?,ODr=?,OCr=?,AcNo=?,AcName=?,Groupp=?,GSTIN=?,State=?,StateCode=?,Aadhaar=?,PAN=?,DuesAdjust=?,Mode=?,Salary=?,OpeningDate=?,InvNo=?,Dated=?,DueDate=?,Debit=?,Credit=?,Remarks=?,OpeningDate2=? where Desc=?", _
            txtAddress.Text, txtMobileNo.Text, txtEmail.Text, txtTinNo.Text, txtCSTNo.Text, txtDLNo.Text, txtStatus.Text, txtPrefix.Text, _
            txtBillingOn.Text, txtNameToPrint.Text, txtMS.Text, txtCity.Text, txtStation.Text, txtSalesMan.Text, txtCashDisc.Text, _
            txtCreditDisc.Text, txtCreditAllow.Text, txtCreditDays.Text, txtCreditLimit.Text, txtLockingDays.Text, txtBillsForLocking.Text, _
            txtODr.Text, txtOCr.Text, txtAcNo.Text, txtAcName.Text, txtGroup.Text, txtGSTIN.Text, txtState.Text, txtStateCode.Text, txtAadhaar.Text, _
            txtPAN.Text, txtDuesAdjust.Text, txtMode.Text, txtSalary.Text, txtOpeningDate.Text, txtInvNo.Text, txtDated.Text, txtDueDate.Text, _
            txtDebit.Text, txtCredit.Text, txtRemarks.Text, txtOpeningDate2.Text, "Text")
    End Sub
    ''' <summary>
    ''' Opens the shared conSoft1 only when its state is Closed and leaves it open afterwards, so
    ''' the three saves run one after another on the same connection. Errors from the command are
    ''' not caught here and reach the caller.
    ''' </summary>
    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        If conSoft1.State = ConnectionState.Closed Then conSoft1.Open()
        Dim cmd As New OleDbCommand(sql, conSoft1)
        For Each value As Object In values
            ' OleDb ignores the parameter name and binds by order only. A Nothing value is bound
            ' as an empty string, and since every value passed here is a string, each one binds as
            ' text.
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Reads the first row of the query into the Show check boxes. Each column's text is converted
    ''' to Boolean: "True" or "False" in any letter case loads, numeric text loads as true when
    ''' non-zero, and empty text from a null column throws.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter, dstest As DataSet, drow As DataRow

            dstest = New DataSet
            dstest.Clear()
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(dstest, "tblAccountControl")

            ' When no Show row exists, the check boxes keep their designer states.
            If dstest.Tables("tblAccountControl").Rows.Count > 0 Then

                drow = dstest.Tables("tblAccountControl").Rows(0)
                chkShowAddress.Checked = drow.Item("Address").ToString
                chkShowMobileNo.Checked = drow.Item("MobileNo").ToString
                chkShowEmail.Checked = drow.Item("EmailId").ToString
                chkShowTINNo.Checked = drow.Item("TINNo").ToString
                chkShowCSTNo.Checked = drow.Item("CSTNo").ToString
                chkShowDLNo.Checked = drow.Item("DLNO").ToString
                chkShowStatus.Checked = drow.Item("Status").ToString
                chkShowPrefix.Checked = drow.Item("Prefix").ToString
                chkShowBillingOn.Checked = drow.Item("BillingOn").ToString
                chkShowNameToPrint.Checked = drow.Item("NameToPrint").ToString
                chkShowMS.Checked = drow.Item("MS").ToString
                chkShowCity.Checked = drow.Item("City").ToString
                chkShowStation.Checked = drow.Item("Station").ToString
                chkShowSalesMan.Checked = drow.Item("SalesMan").ToString
                chkShowCashDisc.Checked = drow.Item("CashDisc").ToString
                chkShowCreditDisc.Checked = drow.Item("CreditDisc").ToString
                chkShowCreditAllow.Checked = drow.Item("CreditAllow").ToString
                chkShowCreditDays.Checked = drow.Item("CreditDays").ToString
                chkShowCreditLimit.Checked = drow.Item("CreditLimit").ToString
                chkShowLockingDays.Checked = drow.Item("LockingDays").ToString
                chkShowBillsForLocking.Checked = drow.Item("BillsForLocking").ToString
                chkShowODr.Checked = drow.Item("ODr").ToString
                chkShowOCr.Checked = drow.Item("OCr").ToString
                chkShowAcNo.Checked = drow.Item("AcNo").ToString
                chkShowAcName.Checked = drow.Item("AcName").ToString
                chkShowGroup.Checked = drow.Item("Groupp").ToString
                chkShowGSTIN.Checked = drow.Item("GSTIN").ToString
                chkShowState.Checked = drow.Item("State").ToString
                chkShowStateCode.Checked = drow.Item("StateCode").ToString
                chkShowAadhaar.Checked = drow.Item("Aadhaar").ToString
                chkShowPAN.Checked = drow.Item("PAN").ToString
                chkShowDuesAdjust.Checked = drow.Item("DuesAdjust").ToString
                chkShowMode.Checked = drow.Item("Mode").ToString
                chkShowSalary.Checked = drow.Item("Salary").ToString
                chkShowOpeningDate.Checked = drow.Item("OpeningDate").ToString
                chkShowInvNo.Checked = drow.Item("InvNo").ToString
                chkShowDated.Checked = drow.Item("Dated").ToString
                chkShowDueDate.Checked = drow.Item("DueDate").ToString
                chkShowDebit.Checked = drow.Item("Debit").ToString
                chkShowCredit.Checked = drow.Item("Credit").ToString
                chkShowRemarks.Checked = drow.Item("Remarks").ToString
                chkShowOpeningDate2.Checked = drow.Item("OpeningDate2").ToString
                chkShowDuesPanel.Checked = drow.Item("DuesPanel").ToString

                da.Dispose()
                dstest.Dispose()
            End If
        Catch
            ' Err.Description carries the caught exception's message. Check boxes set before the
            ' failing column keep their new states, and the rest keep what they had.
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
