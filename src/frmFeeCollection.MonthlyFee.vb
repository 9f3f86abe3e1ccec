Imports CrystalDecisions.CrystalReports.Engine
Imports System.Runtime.InteropServices.Marshal
Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, because the
    ''' queries in MonthlyFee build their WHERE clauses by joining text: "A'12" becomes "A''12". It
    ''' behaves the same as SqlLiteralText in the other part of this class.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal value As String) As String
        ' Nothing yields an empty string, so Replace is never called on a null reference and the
        ' literal in the query becomes ''.
        If value Is Nothing Then Return ""
        ' Strings are immutable, so a new escaped string is returned and the caller's text box
        ' value is left as typed.
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Prices the month range chosen in cboM1 and cboM2 for the student in txtAdmNo. It runs a
    ''' fixed series of gates, each of which shows a message and returns early, and only when all
    ''' pass does it load the class fee heads into the Head01 to Head30 fields. It then adjusts them
    ''' for transport, hostel, miscellaneous dues and rebate, and calls FeeCalculation and Total.
    ''' cboM2_KeyDown reads flagExit straight after this call to decide whether focus moves on to
    ''' cboPrev, so the paid-month gates set flagExit to True and the success path clears it.
    ''' </summary>
    Private Sub MonthlyFee()
        ' Either month combo left blank ends the call with no message and no change to flagExit.
        ' cboM2_SelectedIndexChanged only calls this with a non-blank cboM2, but cboM1 may still
        ' be empty at that point.
        If cboM1.Text = "" Then
            Exit Sub
        ElseIf cboM2.Text = "" Then
            Exit Sub
        ElseIf txtAdmNo.Text = "" Then
            MsgBox("Please enter Admission No.")
            ' Focus returns to the admission number so it can be entered before any month is
            ' priced.
            txtAdmNo.Focus()
            Exit Sub
        ElseIf txtClass.Text = "" Then
            MsgBox("Class of this Candidate is not available.")
            txtAdmNo.Focus()
            Exit Sub
        ElseIf isidexist("select count(Paid" & cboM1.Text & ") from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and Paid" & cboM1.Text & "='Y' ") Then 'this condition added to check fee received against month which already selected in 1st combo
            ' This check runs before any earlier-month check, so an already paid first month is
            ' reported even when earlier months are also unpaid.
            MsgBox("Payment of month has been already received.")
            cboM1.Focus()
            ' Focus has just been put back on cboM1. Setting flagExit stops cboM2_KeyDown from
            ' then moving it to cboPrev, so the user stays on the month to change. Every later
            ' "not clear" branch repeats this focus and flag pair.
            flagExit = True
            Exit Sub
        Else
            ' Mon1 keeps the first month of the range. The ElseIf chain that follows checks, for
            ' that month, every earlier month of an April-to-March order one by one. The first
            ' month still marked 'N' stops the call, and the message names that month.
            Mon1 = cboM1.Text
            ' May needs only April cleared. "Apr", or any text not in the chain, matches no
            ' branch, so no earlier month is checked at all.
            If Mon1 = "May" Then
                ' Each check counts rows whose earlier month is still 'N'. Only the literal 'N' is
                ' looked for, so a month left blank or holding any other value does not block.
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            ElseIf Mon1 = "Jun" Then
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidMay='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of May is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            ElseIf Mon1 = "Jul" Then
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidMay='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of May is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJun) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJun='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jun is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            ElseIf Mon1 = "Aug" Then
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidMay='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of May is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJun) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJun='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jun is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJul) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJul='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jul is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            ElseIf Mon1 = "Sep" Then
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidMay='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of May is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJun) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJun='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jun is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJul) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJul='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jul is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidAug) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidAug='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Aug is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            ElseIf Mon1 = "Oct" Then
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidMay='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of May is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJun) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJun='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jun is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJul) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJul='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jul is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidAug) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidAug='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Aug is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidSep) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidSep='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Sep is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            ElseIf Mon1 = "Nov" Then
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidMay='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of May is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJun) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJun='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jun is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJul) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJul='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jul is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidAug) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidAug='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Aug is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidSep) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidSep='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Sep is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidOct) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidOct='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Oct is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            ElseIf Mon1 = "Dec" Then
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidMay='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of May is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJun) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJun='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jun is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJul) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJul='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jul is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidAug) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidAug='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Aug is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidSep) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidSep='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Sep is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidOct) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidOct='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Oct is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidNov) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidNov='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Nov is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            ElseIf Mon1 = "Jan" Then
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidMay='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of May is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJun) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJun='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jun is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJul) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJul='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jul is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidAug) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidAug='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Aug is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidSep) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidSep='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Sep is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidOct) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidOct='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Oct is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidNov) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidNov='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Nov is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidDec) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidDec='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Dec is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            ElseIf Mon1 = "Feb" Then
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidMay='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of May is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJun) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJun='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jun is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJul) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJul='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jul is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidAug) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidAug='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Aug is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidSep) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidSep='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Sep is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidOct) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidOct='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Oct is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidNov) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidNov='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Nov is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidDec) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidDec='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Dec is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJan) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJan='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jan is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            ElseIf Mon1 = "Mar" Then
                If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidApr='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of April is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidMay='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of May is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJun) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJun='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jun is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJul) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJul='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jul is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidAug) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidAug='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Aug is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidSep) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidSep='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Sep is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidOct) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidOct='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Oct is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidNov) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidNov='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Nov is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidDec) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidDec='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Dec is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidJan) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidJan='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Jan is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                ElseIf isidexist("select count(PaidFeb) from tblFeeStatus where  AdmNo = '" & SqlLiteral(txtAdmNo.Text) & "'  and PaidFeb='N' ") Then 'If Paid status = "N" then Exists = "true"
                    MsgBox("Payment of Feb is not clear.")
                    cboM1.Focus()
                    flagExit = True
                    Exit Sub
                End If
            End If
            ' The setting is compared as the text "True", and any other value takes MonthAllow.
            ' The earlier-month checks above always start from April, whatever this setting holds.
            If SessionJulApr = "True" Then
                MonthAllowJulApr()
            Else
                MonthAllow()
            End If
            ' Old Admission reads the 'Current Session' fee row, and any other AdmissionStatus,
            ' blank included, reads 'New Session'. The same AdmissionStatus later picks column C1
            ' or C2 for the transport charge.
            If AdmissionStatus = "Old Admission" Then
                ' The thirty head columns are selected by name in a fixed order, and the
                ' assignments below read them by position. So Item(0) is Head01 and Item(29) is
                ' Head30, and reordering the column list would shift amounts between heads.
                mytable1 = getSQLResult("select Head01,Head02,Head03,Head04,Head05,Head06,Head07,Head08,Head09,Head10,Head11,Head12,Head13,Head14,Head15,Head16,Head17,Head18,Head19,Head20,Head21,Head22,Head23,Head24,Head25,Head26,Head27,Head28,Head29,Head30 from tblFeeStructure where Class='" & SqlLiteral(txtClass.Text) & "' and Session1='Current Session' ", False)
            Else
                mytable1 = getSQLResult("select Head01,Head02,Head03,Head04,Head05,Head06,Head07,Head08,Head09,Head10,Head11,Head12,Head13,Head14,Head15,Head16,Head17,Head18,Head19,Head20,Head21,Head22,Head23,Head24,Head25,Head26,Head27,Head28,Head29,Head30 from tblFeeStructure where Class='" & SqlLiteral(txtClass.Text) & "' and Session1='New Session' ", False)
            End If
            ' Only the first matching row is used. With no row, the else branch reports the class,
            ' and none of the head fields, totals or flagExit are touched.
            If mytable1.Rows.Count > 0 Then
                ' Values are kept as text through ToString, so a DBNull head becomes an empty
                ' string, which Val later reads as 0.
                Head01 = mytable1.Rows(0).Item(0).ToString
                Head02 = mytable1.Rows(0).Item(1).ToString
                Head03 = mytable1.Rows(0).Item(2).ToString
                Head04 = mytable1.Rows(0).Item(3).ToString
                Head05 = mytable1.Rows(0).Item(4).ToString
                Head06 = mytable1.Rows(0).Item(5).ToString
                Head07 = mytable1.Rows(0).Item(6).ToString
                Head08 = mytable1.Rows(0).Item(7).ToString
                Head09 = mytable1.Rows(0).Item(8).ToString
                Head10 = mytable1.Rows(0).Item(9).ToString
                Head11 = mytable1.Rows(0).Item(10).ToString
                Head12 = mytable1.Rows(0).Item(11).ToString
                Head13 = mytable1.Rows(0).Item(12).ToString
                Head14 = mytable1.Rows(0).Item(13).ToString
                Head15 = mytable1.Rows(0).Item(14).ToString
                Head16 = mytable1.Rows(0).Item(15).ToString
                Head17 = mytable1.Rows(0).Item(16).ToString
                Head18 = mytable1.Rows(0).Item(17).ToString
                Head19 = mytable1.Rows(0).Item(18).ToString
                Head20 = mytable1.Rows(0).Item(19).ToString
                Head21 = mytable1.Rows(0).Item(20).ToString
                Head22 = mytable1.Rows(0).Item(21).ToString
                Head23 = mytable1.Rows(0).Item(22).ToString
                Head24 = mytable1.Rows(0).Item(23).ToString
                Head25 = mytable1.Rows(0).Item(24).ToString
                Head26 = mytable1.Rows(0).Item(25).ToString
                Head27 = mytable1.Rows(0).Item(26).ToString
                Head28 = mytable1.Rows(0).Item(27).ToString
                Head29 = mytable1.Rows(0).Item(28).ToString
                Head30 = mytable1.Rows(0).Item(29).ToString
                Dim rebate As String
                Dim Area As String
                ' Rows(0) is read with no count check, so an admission row for this number is
                ' expected to exist. Its five columns are read by position in the order they are
                ' selected.
                mytable1 = getSQLResult("select Rebate,Area,RebateHostel,RebateTransport,TransportFacility from tblAdmission where AdmNo='" & SqlLiteral(txtAdmNo.Text) & "' ", False)
                ' The general rebate stays local and is used only for the Head01 subtraction at
                ' the end. The hostel and transport rebates are kept in fields outside this
                ' method.
                rebate = mytable1.Rows(0).Item(0).ToString
                Area = mytable1.Rows(0).Item(1).ToString
                RebateHostel = mytable1.Rows(0).Item(2).ToString
                RebateTransport = mytable1.Rows(0).Item(3).ToString
                TransportFacilty = mytable1.Rows(0).Item(4).ToString
                ' Transport is priced only into Head03 and replaces whatever the fee structure
                ' held there. The Area value picks its row in tblGeneralMaster, and the transport
                ' rebate is subtracted. With C1 "500" and RebateTransport "50", an old admission
                ' gets Head03 = 450. Val reads blank or non-numeric text as 0.
                If TransportFacilty = "Yes" Then
                    If AdmissionStatus = "Old Admission" Then
                        mytable1 = getSQLResult("select C1 from tblGeneralMaster where Name='" & SqlLiteral(Area) & "' ", False)
                        If mytable1.Rows.Count > 0 Then
                            ' Val turns the charge and the rebate into numbers and the difference
                            ' is stored back in Head03. A rebate larger than the charge therefore
                            ' gives a negative amount.
                            Head03 = Val(mytable1.Rows(0).Item(0).ToString) - Val(RebateTransport)
                        Else
                            ' An area with no master row leaves transport at 0.00 instead of
                            ' failing.
                            Head03 = "0.00"
                        End If
                    Else
                        ' Admissions other than Old Admission read column C2 for the same area.
                        mytable1 = getSQLResult("select C2 from tblGeneralMaster where Name='" & SqlLiteral(Area) & "' ", False)
                        If mytable1.Rows.Count > 0 Then
                            Head03 = Val(mytable1.Rows(0).Item(0).ToString) - Val(RebateTransport)
                        Else
                            Head03 = "0.00"
                        End If
                    End If
                Else
                    ' Only the exact text "Yes" charges transport. Any other value zeroes Head03.
                    Head03 = "0.00"
                End If
                ' HostelHead names the head that carries the hostel fee. Only Head01 to Head15 are
                ' handled, and any other name changes nothing. The hostel rebate is subtracted
                ' first, and then HostelFacility "No" zeroes the head: Head05 "1200" with
                ' RebateHostel "200" becomes 1000, or 0.00 when the facility is "No". Choosing
                ' Head03 here works on the transport amount set just above.
                If HostelHead <> "" And HostelHead <> "None" Then
                    If HostelHead = "Head01" Then
                        Head01 = Val(Head01) - Val(RebateHostel)
                        ' HostelFacility is tested after the subtraction, so when it is "No" the
                        ' rebate has no effect and the head ends at 0.00.
                        If HostelFacility = "No" Then Head01 = "0.00"
                    ElseIf HostelHead = "Head02" Then
                        Head02 = Val(Head02) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head02 = "0.00"
                    ElseIf HostelHead = "Head03" Then
                        Head03 = Val(Head03) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head03 = "0.00"
                    ElseIf HostelHead = "Head04" Then
                        Head04 = Val(Head04) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head04 = "0.00"
                    ElseIf HostelHead = "Head05" Then
                        Head05 = Val(Head05) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head05 = "0.00"
                    ElseIf HostelHead = "Head06" Then
                        Head06 = Val(Head06) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head06 = "0.00"
                    ElseIf HostelHead = "Head07" Then
                        Head07 = Val(Head07) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head07 = "0.00"
                    ElseIf HostelHead = "Head08" Then
                        Head08 = Val(Head08) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head08 = "0.00"
                    ElseIf HostelHead = "Head09" Then
                        Head09 = Val(Head09) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head09 = "0.00"
                    ElseIf HostelHead = "Head10" Then
                        Head10 = Val(Head10) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head10 = "0.00"
                    ElseIf HostelHead = "Head11" Then
                        Head11 = Val(Head11) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head11 = "0.00"
                    ElseIf HostelHead = "Head12" Then
                        Head12 = Val(Head12) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head12 = "0.00"
                    ElseIf HostelHead = "Head13" Then
                        Head13 = Val(Head13) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head13 = "0.00"
                    ElseIf HostelHead = "Head14" Then
                        Head14 = Val(Head14) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head14 = "0.00"
                    ElseIf HostelHead = "Head15" Then
                        Head15 = Val(Head15) - Val(RebateHostel)
                        If HostelFacility = "No" Then Head15 = "0.00"
                    End If
                End If

                ' Miscellaneous dues go to the head named by FeeDuesMiscHead, again only Head01 to
                ' Head15. When FeeDuesMiscAuto is the text "True", the amount is written straight
                ' into that head's text box. Otherwise it replaces the head's field value, which
                ' reaches FeeCalculation. In that second case it overwrites any transport or
                ' hostel amount worked out above for the same head; for example, Head03 becomes
                ' the txtFeeMiscDues text.
                If FeeDuesMiscHead <> "" And FeeDuesMiscHead <> "None" Then
                    If FeeDuesMiscHead = "Head01" Then
                        If FeeDuesMiscAuto = "True" Then
                            ' In this mode the HeadNN field keeps its earlier value and only the
                            ' text box receives the dues.
                            txtHead01.Text = txtFeeMiscDues.Text
                        Else
                            Head01 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head02" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead02.Text = txtFeeMiscDues.Text
                        Else
                            Head02 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head03" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead03.Text = txtFeeMiscDues.Text
                        Else
                            Head03 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head04" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead04.Text = txtFeeMiscDues.Text
                        Else
                            Head04 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head05" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead05.Text = txtFeeMiscDues.Text
                        Else
                            Head05 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head06" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead06.Text = txtFeeMiscDues.Text
                        Else
                            Head06 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head07" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead07.Text = txtFeeMiscDues.Text
                        Else
                            Head07 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head08" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead08.Text = txtFeeMiscDues.Text
                        Else
                            Head08 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head09" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead09.Text = txtFeeMiscDues.Text
                        Else
                            Head09 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head10" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead10.Text = txtFeeMiscDues.Text
                        Else
                            Head10 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head11" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead11.Text = txtFeeMiscDues.Text
                        Else
                            Head11 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head12" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead12.Text = txtFeeMiscDues.Text
                        Else
                            Head12 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head13" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead13.Text = txtFeeMiscDues.Text
                        Else
                            Head13 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head14" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead14.Text = txtFeeMiscDues.Text
                        Else
                            Head14 = txtFeeMiscDues.Text
                        End If
                    ElseIf FeeDuesMiscHead = "Head15" Then
                        If FeeDuesMiscAuto = "True" Then
                            txtHead15.Text = txtFeeMiscDues.Text
                        Else
                            Head15 = txtFeeMiscDues.Text
                        End If
                    End If
                End If

                ' The admission rebate always comes off Head01 last, after any hostel or
                ' miscellaneous change to it: Head01 "800" with Rebate "100" gives 700. A blank
                ' rebate is read by Val as 0 and leaves the amount unchanged.
                Head01 = Val(Head01) - Val(rebate)

                ' Call the calculation procedure to calculate all the fee
                FeeCalculation()

                ' Total runs after FeeCalculation so that it sums the freshly calculated amounts.
                ' cboPrev_SelectedIndexChanged and the annual and exam combos call Total again
                ' when their values change.
                Total()

                ' Cleared only on this success path, which lets cboM2_KeyDown move focus on to
                ' cboPrev.
                flagExit = False
            Else
                ' flagExit is not reset here, so after a missing fee structure the focus move in
                ' cboM2_KeyDown depends on the value left by the previous call.
                MsgBox("Fee structure is not available for class - " & txtClass.Text)
            End If
        End If
    End Sub
End Class
