' Formats the amount text boxes to two decimals, builds the next account and dues codes from the
' highest value stored in the database, and switches the two input panels between editable and
' locked. Both code builders read a maximum through getSQLResult, keep its one-letter prefix and
' add one to the remaining digits. The panel methods share one flag with opposite meanings: the
' ReadOnly methods lock text boxes when it is True, while the Enabled methods unlock combos and
' date pickers when it is True, so locking a whole panel means passing opposite values to each
' pair.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Drawing.Color
Imports Support
Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the dues code last built by AutoCodeDues, which both stores it here and returns it.
    ''' </summary>
    Private DuesId As String

    ''' <summary>
    ''' Each amount box ends as a two-decimal string: empty text becomes "0.00", and other text must
    ''' convert with CDec, so "12.5" becomes "12.50".
    ''' </summary>
    Private Sub txtFormat()

        If txtWages.Text <> "" Then
            txtWages.Text = Format(CDec(txtWages.Text), "0.00")
        Else
            txtWages.Text = "0.00"
        End If

        If txtODr.Text <> "" Then
            txtODr.Text = Format(CDec(txtODr.Text), "0.00")
        Else
            txtODr.Text = "0.00"
        End If

        If txtOCr.Text <> "" Then
            txtOCr.Text = Format(CDec(txtOCr.Text), "0.00")
        Else
            txtOCr.Text = "0.00"
        End If

        If txtCredit.Text <> "" Then
            txtCredit.Text = Format(CDec(txtCredit.Text), "0.00")
        Else
            txtCredit.Text = "0.00"
        End If

        If txtDebit.Text <> "" Then
            txtDebit.Text = Format(CDec(txtDebit.Text), "0.00")
        Else
            txtDebit.Text = "0.00"
        End If

        If txtCreditLimit.Text <> "" Then
            txtCreditLimit.Text = Format(CDec(txtCreditLimit.Text), "0.00")
        Else
            txtCreditLimit.Text = "0.00"
        End If

        If txtCashDisc.Text <> "" Then
            txtCashDisc.Text = Format(CDec(txtCashDisc.Text), "0.00")
        Else
            txtCashDisc.Text = "0.00"
        End If

        If txtCreditDisc.Text <> "" Then
            txtCreditDisc.Text = Format(CDec(txtCreditDisc.Text), "0.00")
        Else
            txtCreditDisc.Text = "0.00"
        End If

        If txtMarzine.Text <> "" Then
            txtMarzine.Text = Format(CDec(txtMarzine.Text), "0.00")
        Else
            txtMarzine.Text = "0.00"
        End If
    End Sub

    ''' <summary>
    ''' Besides returning the new account code, this writes it into txtAcNo.
    ''' </summary>
    Private Function AutoCode() As String
        ' The maximum is taken over the stored codes as they are, so the seven-digit zero padding
        ' below keeps them in numeric order.
        mytable = getSQLResult("Select max(AccountNo) from tblAccountMaster ", False)
        txtAcNo.Text = mytable.Rows(0).Item(0).ToString
        ' An empty result from the query starts numbering at A0000001.
        If txtAcNo.Text = "" Then
            txtAcNo.Text = "A0000001"
        Else
            Var1 = txtAcNo.Text
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            ' For the maximum "A0000041": Var3 is "A", Var2 is "0000041", Val gives 41, adding one
            ' gives 42, and the padded result is "A0000042".
            txtAcNo.Text = Var3 & Format(CInt(Val(Var2) + 1), "0000000")
        End If
        Return txtAcNo.Text
    End Function

    Private Function MaxCode() As String
        ' Copies the current highest account number into txtAcNo unchanged, without incrementing
        ' it.
        mytable = getSQLResult("Select max(AccountNo) from tblAccountMaster ", False)
        txtAcNo.Text = mytable.Rows(0).Item(0).ToString
    End Function

    Private Function AutoCodeDues() As String
        mytable = getSQLResult("Select max(DuesId) from tblDuesMaster ", False)
        DuesId = mytable.Rows(0).Item(0).ToString
        ' Same scheme as AutoCode with a "D" start, so "D0000009" becomes "D0000010"; the text
        ' boxes are left untouched.
        If DuesId = "" Then
            DuesId = "D0000001"
        Else
            Var1 = DuesId
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            DuesId = Var3 & Format(CInt(Val(Var2) + 1), "0000000")
        End If
        Return DuesId
    End Function

    Private Sub ReadOnlyPanel1(ByVal status As Boolean)
        txtPrefix.ReadOnly = status
        txtAcName.ReadOnly = status
        txtNameToPrint.ReadOnly = status
        txtAddress1.ReadOnly = status
        txtMobileNo.ReadOnly = status
        txtEmail.ReadOnly = status
        txtTinNo.ReadOnly = status
        txtDLNo.ReadOnly = status
        txtCST.ReadOnly = status
        txtWages.ReadOnly = status
        txtODr.ReadOnly = status
        txtOCr.ReadOnly = status
        txtCreditDays.ReadOnly = status
        txtCreditLimit.ReadOnly = status
        txtLockingDays.ReadOnly = status
        txtCashDisc.ReadOnly = status
        txtCreditDisc.ReadOnly = status
        txtGSTIN.ReadOnly = status
        txtStateCode.ReadOnly = status
        txtAadhaar.ReadOnly = status
        txtPAN.ReadOnly = status
    End Sub
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboGroup.Enabled = status
        cboStatus.Enabled = status
        cboBillingOn.Enabled = status
        cboType.Enabled = status
        cboCity.Enabled = status
        cboStation.Enabled = status
        cboSalesMan.Enabled = status
        cboCreditAllow.Enabled = status
        cboMode.Enabled = status
        cboDuesAdjust.Enabled = status
        cboState.Enabled = status
        dtpOpDate.Enabled = status
        dtpGSTINDate.Enabled = status
    End Sub

    Private Sub ReadOnlyPanel2(ByVal status As Boolean)
        ' The invoice number box is toggled only when AutoDuesInvNo is the string "False";
        ' otherwise its read-only state is left as it was.
        If AutoDuesInvNo = "False" Then txtInvNo.ReadOnly = status
        txtDebit.ReadOnly = status
        txtCredit.ReadOnly = status
        txtRemarks.ReadOnly = status
    End Sub
    Private Sub EnabledTruePanel2(ByVal status As Boolean)
        dtpDated.Enabled = status
        dtpDueDate.Enabled = status
        dtpOpDate2.Enabled = status
        cboCompany.Enabled = status
    End Sub

End Class
