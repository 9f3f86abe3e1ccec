' Loads, steps through and numbers student admission records in tblAdmission, and keeps a matching
' row in tblFeeStatus in step with each record. On load the form fills the class list, moves to
' the highest admission number, loads that record and stays in browse mode with Save disabled.
' Admission numbers are the letter A followed by a seven-digit zero-padded counter. AutoCode,
' NextCode and PrevCode work out neighbouring numbers by stripping the letter and adjusting the
' counter, while AutoCode2 builds a second number from AdmPrefix. SQL text is built by
' concatenation, with each single quote doubled.
Imports System.Data.OleDb
Partial Public Class frmAdmissionMaster
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cboResultPublish As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cmdBulkPhoto As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cboDOBCertificate As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtEmailId As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtSession As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtValradorId As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtPin As System.Windows.Forms.TextBox
    Friend WithEvents cboActive As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label

    Dim flagInsert As Boolean
    Dim Id As String

    Private Sub frmAdmissionMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The class list is ordered by the table's Id column, so classes appear in entry order
        ' rather than alphabetically.
        FillCombo(cboClass, ModConnectivity.conSoft, "select Class from tblClass  order by Id", "Class", "")

        ' This must run before loadindividual, because that query is built from txtAdmNo.Text. On
        ' an empty table the max is null, the text becomes "" and the query matches no row.
        MaxCode()

        loadindividual("select * from tblAdmission where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "'")

        ' Browse mode: nothing can be saved until an editing path re-enables Save, and the grid
        ' and Close button stay hidden.
        cmdSave.Enabled = False
        flagInsert = False
        gridView.Visible = False
        cmdClose.Visible = False
        lblMsg.Text = ""

        dtpToday.Text = Today

        ' Normalises the rebate to two decimals, for example "5" becomes "5.00". Text that CDec
        ' cannot parse raises an exception here.
        If txtRebate.Text = "" Then
            txtRebate.Text = "0.00"
        Else
            txtRebate.Text = Format(CDec(txtRebate.Text), "0.00")
        End If

    End Sub

    ''' <summary>
    ''' True locks every free-text field for browsing and False unlocks them. Combo boxes and date
    ''' pickers are covered by EnabledTruePanel1, where True means the opposite, enabled.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)

        txtAdmNo2.ReadOnly = True
        txtAdmNo2.ReadOnly = status

        txtName.ReadOnly = status
        txtFather.ReadOnly = status
        txtMother.ReadOnly = status
        txtRollNo.ReadOnly = status
        txtAddress1.ReadOnly = status
        txtAddress2.ReadOnly = status
        txtMobileNo.ReadOnly = status
        txtWhatsAppNo.ReadOnly = status
        txtEmailId.ReadOnly = status
        txtCaste.ReadOnly = status
        txtAadhaarNo.ReadOnly = status
        txtBPLNo.ReadOnly = status
        txtBSAdmissionNo.ReadOnly = status
        txtSecurityMoney.ReadOnly = status
        txtPreviousSchool.ReadOnly = status
        txtRebate.ReadOnly = status
        txtRebateHostel.ReadOnly = status
        txtRebateTransport.ReadOnly = status
        txtBusNo.ReadOnly = status
        txtSession.ReadOnly = status
    End Sub

    Private Sub EnabledTruePanel1(ByVal status As Boolean)

        dtpDated.Enabled = status
        dtpDOB.Enabled = status
        cboSex.Enabled = status
        cboClass.Enabled = status
        cboSection.Enabled = status
        cboCategory.Enabled = status
        cboReligion.Enabled = status
        cboFOccupation.Enabled = status
        cboMOccupation.Enabled = status
        cboTransport.Enabled = status
        cboArea.Enabled = status
        cboHostel.Enabled = status
        cboStatus.Enabled = status
        cboAdmissionStatus.Enabled = status


        cboDOBCertificate.Enabled = status
        cboResultPublish.Enabled = status
        cboActive.Enabled = status

    End Sub

    ''' <summary>
    ''' Chooses insert or update by whether isidexist finds a tblFeeStatus row for this AdmNo. Only
    ''' the statuses "Continue" and "Free Candidate" write anything; any other status leaves
    ''' tblFeeStatus untouched.
    ''' </summary>
    Private Sub FeeEntryUpdation()


        If cboStatus.Text = "Continue" Then

            If isidexist("select count(AdmNo) from tblFeeStatus where  AdmNo = '" & Replace(txtAdmNo.Text, "'", "''") & "' ") = False Then
                ' A new Continue row starts with ServiceCharge 0.00 and takes its Active value
                ' from the form. The update below keeps the existing service charge and month
                ' columns.
                strQuery = "Insert into tblFeeStatus(AdmNo,Name,Class,Section1,RollNo,Status,ServiceCharge,Active) values('" & Replace(txtAdmNo.Text, "'", "''") & "','" & Replace(txtName.Text, "'", "''") & "','" & Replace(cboClass.Text, "'", "''") & "','" & Replace(cboSection.Text, "'", "''") & "','" & Replace(txtRollNo.Text, "'", "''") & "','" & Replace(cboStatus.Text, "'", "''") & "','0.00','" & Replace(cboActive.Text, "'", "''") & "' )"
            Else
                strQuery = "Update tblFeeStatus set Name='" & Replace(txtName.Text, "'", "''") & "',Class='" & Replace(cboClass.Text, "'", "''") & "',Section1='" & Replace(cboSection.Text, "'", "''") & "',RollNo='" & Replace(txtRollNo.Text, "'", "''") & "',Status='" & Replace(cboStatus.Text, "'", "''") & "',Active='" & Replace(cboActive.Text, "'", "''") & "'  where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "'"
            End If
            getSQLResult(strQuery, False)

        ElseIf cboStatus.Text = "Free Candidate" Then

            If isidexist("select count(AdmNo) from tblFeeStatus where  AdmNo = '" & Replace(txtAdmNo.Text, "'", "''") & "' ") = False Then
                ' A free candidate has all twelve months, April through March, marked Paid and the
                ' service charge zeroed. Neither this insert nor the update writes Active.
                strQuery = "Insert into tblFeeStatus(AdmNo,Name,Class,Section1,RollNo,Status,PaidApr,PaidMay,PaidJun,PaidJul,PaidAug,PaidSep,PaidOct,PaidNov,PaidDec,PaidJan,PaidFeb,PaidMar,ServiceCharge) values('" & Replace(txtAdmNo.Text, "'", "''") & "','" & Replace(txtName.Text, "'", "''") & "','" & Replace(cboClass.Text, "'", "''") & "','" & Replace(cboSection.Text, "'", "''") & "','" & Replace(txtRollNo.Text, "'", "''") & "','" & Replace(cboStatus.Text, "'", "''") & "','Paid','Paid','Paid','Paid','Paid','Paid','Paid','Paid','Paid','Paid','Paid','Paid','0.00')"
            Else
                ' Overwrites any earlier month marks with Paid. Unlike the Continue update, it
                ' leaves Name unchanged.
                strQuery = "Update tblFeeStatus set Class='" & Replace(cboClass.Text, "'", "''") & "',Section1='" & Replace(cboSection.Text, "'", "''") & "',RollNo='" & Replace(txtRollNo.Text, "'", "''") & "',Status='" & Replace(cboStatus.Text, "'", "''") & "',PaidApr='Paid',PaidMay='Paid',PaidJun='Paid',PaidJul='Paid',PaidAug='Paid',PaidSep='Paid',PaidOct='Paid',PaidNov='Paid',PaidDec='Paid',PaidJan='Paid',PaidFeb='Paid',PaidMar='Paid',ServiceCharge='0.00'  where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "'"
            End If
            getSQLResult(strQuery, False)

        End If

    End Sub

    ''' <summary>
    ''' Next number is the current maximum plus one. For example, "A0000041" gives Mid from position
    ''' 2 = "0000041", then Val 41, then 42, which is formatted as "A0000042". A null maximum yields
    ''' "", so numbering starts at A0000001. Because max compares text, this holds only while every
    ''' number keeps the same fixed width.
    ''' </summary>
    Private Sub AutoCode()

        mytable = getSQLResult("Select max(AdmNo) from tblAdmission ", False)
        txtAdmNo.Text = mytable.Rows(0).Item(0).ToString

        If txtAdmNo.Text = "" Then
            txtAdmNo.Text = "A0000001"
        Else
            txtAdmNo.Text = "A" + Format(CInt(Val(Mid(txtAdmNo.Text, 2, txtAdmNo.TextLength)) + 1), "0000000")
        End If

    End Sub

    ''' <summary>
    ''' Builds the next prefixed number from the AdmNo2 stored on the record with the highest AdmNo.
    ''' If AdmPrefix is blank, txtAdmNo2 is left as it is.
    ''' </summary>
    Private Sub AutoCode2()
        If AdmPrefix = "" Then
            Exit Sub
        End If


        mytable = getSQLResult("Select max(AdmNo) from tblAdmission ", False)

        If mytable.Rows.Count > 0 Then
            Var1 = mytable.Rows(0).Item(0).ToString

            mytable = getSQLResult("Select AdmNo2 from tblAdmission where AdmNo='" & Replace(Var1, "'", "''") & "'", False)

            If mytable.Rows.Count > 0 Then
                Var1 = mytable.Rows(0).Item(0).ToString
                ' Strips the prefix by length and increments the remainder. For prefix "ADM" and
                ' "ADM15": length 5-3=2, start 4, giving "15", then 16, then "ADM16". No padding
                ' is applied, so the width grows with the count.
                If Var1 <> "" Then
                    Var3 = Var1.Length - AdmPrefix.Length
                    Var4 = AdmPrefix.Length + 1
                    Var2 = Mid(Var1, Var4, Var3)
                    Var5 = Val(Var2) + 1
                    txtAdmNo2.Text = AdmPrefix & Var5
                Else
                    txtAdmNo2.Text = AdmPrefix & "1"
                End If
            Else
                txtAdmNo2.Text = AdmPrefix & "1"
            End If

        Else
            txtAdmNo2.Text = AdmPrefix & "1"

        End If

    End Sub

    ''' <summary>
    ''' Sets the box to the last (MaxCode) or, below, the first (MinCode) admission number. An empty
    ''' table leaves it "".
    ''' </summary>
    Private Sub MaxCode()
        mytable = getSQLResult("Select max(AdmNo) from tblAdmission ", False)
        txtAdmNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub

    Private Sub MinCode()
        mytable = getSQLResult("Select min(AdmNo) from tblAdmission ", False)
        txtAdmNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub

    ''' <summary>
    ''' Steps txtAdmNo forward by one unless it already equals the maximum. It does not check that
    ''' the next number exists in the table. It returns only the padded digits without the letter,
    ''' for example "A0000007" becomes "A0000008" and returns "0000008".
    ''' </summary>
    Private Function NextCode() As String

        Dim mid1 As String

        Dim ds As DataSet = New DataSet

        strQuery = "Select max(AdmNo) from tblAdmission "
        Dim cmdme As OleDbCommand = New OleDbCommand(strQuery, ModConnectivity.conSoft)
        Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(cmdme)
        oleDa.Fill(ds)

        Dim test As String

        ' A null maximum, meaning an empty table, becomes "" so the text comparison below still
        ' works.
        test = IIf(IsDBNull(cmdme.ExecuteScalar), "", cmdme.ExecuteScalar)

        If test <> txtAdmNo.Text Then
            mid1 = Mid(txtAdmNo.Text, 2, txtAdmNo.TextLength)
            ' The digit string is converted to a number for the addition, so "0000007" + 1 gives 8
            ' before Format restores the padding.
            mid1 = mid1 + 1
            mid1 = Format(CInt(mid1), "0000000")
            txtAdmNo.Text = "A" & mid1
        End If

        oleDa.Dispose()
        ds.Dispose()

        cmdme.Dispose()

        Return mid1

    End Function

    ''' <summary>
    ''' Mirror of NextCode: steps back by one and stops once the box holds the minimum number.
    ''' </summary>
    Private Function PrevCode() As String

        Dim mid1 As String

        Dim ds As DataSet = New DataSet

        strQuery = "Select min(AdmNo) from tblAdmission "
        Dim cmdme As OleDbCommand = New OleDbCommand(strQuery, ModConnectivity.conSoft)
        Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(cmdme)
        oleDa.Fill(ds)

        Dim test As String

        test = IIf(IsDBNull(cmdme.ExecuteScalar), "", cmdme.ExecuteScalar)

        If test <> txtAdmNo.Text Then
            mid1 = Mid(txtAdmNo.Text, 2, txtAdmNo.TextLength)
            ' "0000007" - 1 gives 6, which is formatted back to "0000006" and shown as "A0000006".
            mid1 = mid1 - 1
            mid1 = Format(CInt(mid1), "0000000")
            txtAdmNo.Text = "A" & mid1
        End If

        oleDa.Dispose()
        ds.Dispose()

        cmdme.Dispose()

        Return mid1

    End Function


End Class
