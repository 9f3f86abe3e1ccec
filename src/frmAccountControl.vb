' Loads one row of account-control settings into this form and lets the user flip between two
' pages of controls. LoadStop and LoadText each take SQL text from the caller and run it through
' an OleDb adapter on the shared connection conSoft1. Both read the same column names from the
' first returned row. LoadStop puts each column into a checkbox, and LoadText puts it into a
' textbox. Errors go to a message box instead of being raised. A click on lblPage shows or hides
' Panel2 and relabels itself to match.
Imports System.Data.OleDb

Partial Public Class frmAccountControl
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' These Stop checkboxes and the textboxes below are filled from the columns of the same name
    ''' in LoadStop and LoadText, such as Remarks, Credit, Debit and OpeningDate2.
    ''' </summary>
    Friend WithEvents chkStopRemarks As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopCredit As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopDebit As System.Windows.Forms.CheckBox
    Friend WithEvents txtOpeningDate2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCredit As System.Windows.Forms.TextBox
    Friend WithEvents txtDebit As System.Windows.Forms.TextBox
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
#End Region

    'Read Stop field to Fill

    Private Sub LoadStop(ByVal strsql As String)
        ' Any exception in here, including a failed conversion part way through the assignments,
        ' jumps to the Catch. Checkboxes assigned before the failure keep their new values, and
        ' the rest keep their old ones.
        Try
            Dim da As OleDbDataAdapter, dstest As DataSet, drow As DataRow

            dstest = New DataSet
            ' A freshly created DataSet is already empty, so Clear has no rows to remove here.
            dstest.Clear()
            da = New OleDbDataAdapter(strsql, conSoft1)
            ' Fill creates the DataTable named tblAccountControl inside the DataSet if it is not
            ' there. The query must return every column read below, or Item throws and the Catch
            ' reports it.
            da.Fill(dstest, "tblAccountControl")

            ' With no rows, nothing is assigned and every checkbox keeps its current state.
            If dstest.Tables("tblAccountControl").Rows.Count > 0 Then

                ' Only the first row is used, so for a query returning several rows the others are
                ' ignored.
                drow = dstest.Tables("tblAccountControl").Rows(0)

                ' Each value is turned into a string and then converted to Boolean by Visual
                ' Basic. "True" or "False" works, and a numeric string such as "1" or "0" gives
                ' True for nonzero. A null column becomes an empty string, which cannot convert
                ' and throws.
                chkStopAddress.Checked = drow.Item("Address").ToString
                chkStopMobileNo.Checked = drow.Item("MobileNo").ToString
                chkStopEmail.Checked = drow.Item("EmailId").ToString
                chkStopTINNo.Checked = drow.Item("TINNo").ToString
                chkStopCSTNo.Checked = drow.Item("CSTNo").ToString
                chkStopDLNo.Checked = drow.Item("DLNO").ToString
                chkStopStatus.Checked = drow.Item("Status").ToString
                chkStopPrefix.Checked = drow.Item("Prefix").ToString
                chkStopBillingOn.Checked = drow.Item("BillingOn").ToString
                chkStopNameToPrint.Checked = drow.Item("NameToPrint").ToString
                chkStopMS.Checked = drow.Item("MS").ToString
                chkStopCity.Checked = drow.Item("City").ToString
                chkStopStation.Checked = drow.Item("Station").ToString
                chkStopSalesMan.Checked = drow.Item("SalesMan").ToString
                chkStopCashDisc.Checked = drow.Item("CashDisc").ToString
                chkStopCreditDisc.Checked = drow.Item("CreditDisc").ToString
                chkStopCreditAllow.Checked = drow.Item("CreditAllow").ToString
                chkStopCreditDays.Checked = drow.Item("CreditDays").ToString
                chkStopCreditLimit.Checked = drow.Item("CreditLimit").ToString
                chkStopLockingDays.Checked = drow.Item("LockingDays").ToString
                chkStopBillsForLocking.Checked = drow.Item("BillsForLocking").ToString
                chkStopODr.Checked = drow.Item("ODr").ToString
                chkStopOCr.Checked = drow.Item("OCr").ToString
                chkStopAcNo.Checked = drow.Item("AcNo").ToString
                chkStopAcName.Checked = drow.Item("AcName").ToString
                chkStopGroup.Checked = drow.Item("Groupp").ToString
                chkStopGSTIN.Checked = drow.Item("GSTIN").ToString
                chkStopState.Checked = drow.Item("State").ToString
                chkStopStateCode.Checked = drow.Item("StateCode").ToString
                chkStopAadhaar.Checked = drow.Item("Aadhaar").ToString
                chkStopPAN.Checked = drow.Item("PAN").ToString
                chkStopDuesAdjust.Checked = drow.Item("DuesAdjust").ToString
                chkStopMode.Checked = drow.Item("Mode").ToString
                chkStopSalary.Checked = drow.Item("Salary").ToString
                chkStopOpeningDate.Checked = drow.Item("OpeningDate").ToString
                chkStopInvNo.Checked = drow.Item("InvNo").ToString
                chkStopDated.Checked = drow.Item("Dated").ToString
                chkStopDueDate.Checked = drow.Item("DueDate").ToString
                chkStopDebit.Checked = drow.Item("Debit").ToString
                chkStopCredit.Checked = drow.Item("Credit").ToString
                chkStopRemarks.Checked = drow.Item("Remarks").ToString
                ' OpeningDate2 is a separate column from OpeningDate above and has its own
                ' checkbox.
                chkStopOpeningDate2.Checked = drow.Item("OpeningDate2").ToString

                ' These two disposals sit inside the If, so they run only when a row was found and
                ' every assignment succeeded.
                da.Dispose()
                dstest.Dispose()

            End If
        Catch
            ' Err.Description gives the message of the exception caught by this Try.
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Works the same way as LoadStop but copies each column's string form into the matching
    ''' textbox. A null column becomes an empty string, so unlike LoadStop, nulls do not throw here.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter, dstest As DataSet, drow As DataRow

            dstest = New DataSet
            dstest.Clear()
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(dstest, "tblAccountControl")

            ' An empty result leaves every textbox showing its current text.
            If dstest.Tables("tblAccountControl").Rows.Count > 0 Then

                drow = dstest.Tables("tblAccountControl").Rows(0)
                txtAddress.Text = drow.Item("Address").ToString
                txtMobileNo.Text = drow.Item("MobileNo").ToString
                txtEmail.Text = drow.Item("EmailId").ToString
                txtTinNo.Text = drow.Item("TINNo").ToString
                txtCSTNo.Text = drow.Item("CSTNo").ToString
                txtDLNo.Text = drow.Item("DLNO").ToString
                txtStatus.Text = drow.Item("Status").ToString
                txtPrefix.Text = drow.Item("Prefix").ToString
                txtBillingOn.Text = drow.Item("BillingOn").ToString
                txtNameToPrint.Text = drow.Item("NameToPrint").ToString
                txtMS.Text = drow.Item("MS").ToString
                txtCity.Text = drow.Item("City").ToString
                txtStation.Text = drow.Item("Station").ToString
                txtSalesMan.Text = drow.Item("SalesMan").ToString
                txtCashDisc.Text = drow.Item("CashDisc").ToString
                txtCreditDisc.Text = drow.Item("CreditDisc").ToString
                txtCreditAllow.Text = drow.Item("CreditAllow").ToString
                txtCreditDays.Text = drow.Item("CreditDays").ToString
                txtCreditLimit.Text = drow.Item("CreditLimit").ToString
                txtLockingDays.Text = drow.Item("LockingDays").ToString
                txtBillsForLocking.Text = drow.Item("BillsForLocking").ToString
                txtODr.Text = drow.Item("ODr").ToString
                txtOCr.Text = drow.Item("OCr").ToString
                txtAcNo.Text = drow.Item("AcNo").ToString
                txtAcName.Text = drow.Item("AcName").ToString
                ' The column is spelled Groupp, not Group, and must match the query's column name
                ' exactly.
                txtGroup.Text = drow.Item("Groupp").ToString
                txtGSTIN.Text = drow.Item("GSTIN").ToString
                txtState.Text = drow.Item("State").ToString
                txtStateCode.Text = drow.Item("StateCode").ToString
                txtAadhaar.Text = drow.Item("Aadhaar").ToString
                txtPAN.Text = drow.Item("PAN").ToString
                txtDuesAdjust.Text = drow.Item("DuesAdjust").ToString
                txtMode.Text = drow.Item("Mode").ToString
                txtSalary.Text = drow.Item("Salary").ToString
                txtOpeningDate.Text = drow.Item("OpeningDate").ToString
                txtInvNo.Text = drow.Item("InvNo").ToString
                txtDated.Text = drow.Item("Dated").ToString
                txtDueDate.Text = drow.Item("DueDate").ToString
                txtDebit.Text = drow.Item("Debit").ToString
                txtCredit.Text = drow.Item("Credit").ToString
                txtRemarks.Text = drow.Item("Remarks").ToString
                ' OpeningDate2 gets its own textbox, apart from txtOpeningDate.
                txtOpeningDate2.Text = drow.Item("OpeningDate2").ToString

                ' As in LoadStop, the adapter and DataSet are disposed only on the path where a
                ' row was found.
                da.Dispose()
                dstest.Dispose()
            End If
        Catch
            ' Any failure, such as a column missing from the query, is shown to the user, and the
            ' textboxes filled before it keep their new text.
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub lblPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPage.Click
        ' Each click toggles Panel2, and the label text changes with it, so the label always
        ' reflects whether Panel2 is showing.
        If Panel2.Visible = False Then

            Panel2.Visible = True

            ' Panel2 is now shown, and the label reads Page No.1.
            lblPage.Text = "Page No.1"

        Else

            Panel2.Visible = False

            ' Panel2 is now hidden, and the label reads Page No.2.
            lblPage.Text = "Page No.2"

        End If
    End Sub

End Class
