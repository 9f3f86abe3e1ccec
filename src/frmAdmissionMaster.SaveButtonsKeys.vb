Imports System.Data.OleDb
Imports System.IO
Partial Public Class frmAdmissionMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Amount_KeyDown sets this and Amount_KeyPress reads it; KeyPress follows KeyDown for the same
    ''' key, so the verdict on the key is carried between the two events.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>Shows the first student strsql returns (values fill its ? marks); none clears the form.</summary>
    Private Sub loadindividual(ByVal strsql As String, ByVal ParamArray values() As Object)
        ' Values are added in order and OleDb binds them to the ? markers by position, so callers
        ' must pass them in the order the markers appear in strsql.
        Try
            Dim dsAdmission As New DataSet
            Dim daAdmission As New OleDbDataAdapter(strsql, conSoft)
            For Each value As Object In values
                daAdmission.SelectCommand.Parameters.AddWithValue("?", value)
            Next
            daAdmission.Fill(dsAdmission, "tblAdmission")
            ' The photo is hidden on every load so that a previous student's picture never stays
            ' on screen; cmdPhoto shows it again on request.
            PictureBox11.Visible = False
            ' Only the first row is used: a name search that matches several students shows
            ' whichever row the query returns first.
            If dsAdmission.Tables("tblAdmission").Rows.Count > 0 Then
                Dim dr As DataRow = dsAdmission.Tables("tblAdmission").Rows(0)
                txtAdmNo.Text = dr("AdmNo").ToString
                txtAdmNo2.Text = dr("AdmNo2").ToString
                ' An empty stored date leaves the picker at its current value; DOB below is
                ' handled the same way.
                If dr("Dated").ToString <> "" Then dtpDated.Text = dr("Dated").ToString
                txtName.Text = dr("Name").ToString
                txtFather.Text = dr("Father").ToString
                txtMother.Text = dr("Mother").ToString
                If dr("DOB").ToString <> "" Then dtpDOB.Text = dr("DOB").ToString
                txtAge.Text = dr("Age").ToString
                cboSex.Text = dr("Sex").ToString
                cboClass.Text = dr("Class").ToString
                cboSection.Text = dr("Section1").ToString
                txtRollNo.Text = dr("RollNo").ToString
                txtAddress1.Text = dr("Address1").ToString
                txtAddress2.Text = dr("Address2").ToString
                txtMobileNo.Text = dr("MobileNo").ToString
                cboCategory.Text = dr("Category").ToString
                cboReligion.Text = dr("Religion").ToString
                cboFOccupation.Text = dr("FOccupation").ToString
                cboMOccupation.Text = dr("MOccupation").ToString
                txtCaste.Text = dr("Caste").ToString
                txtAadhaarNo.Text = dr("AadhaarNo").ToString
                txtBPLNo.Text = dr("BPLNo").ToString
                txtBSAdmissionNo.Text = dr("BSAdmissionNo").ToString
                txtSecurityMoney.Text = dr("SecurityMoney").ToString
                txtPreviousSchool.Text = dr("PreviousSchool").ToString
                cboArea.Text = dr("Area").ToString
                cboTransport.Text = dr("TransportFacility").ToString
                cboHostel.Text = dr("HostelFacility").ToString
                cboStatus.Text = dr("Status").ToString
                txtRebate.Text = dr("Rebate").ToString
                txtRebateHostel.Text = dr("RebateHostel").ToString
                txtRebateTransport.Text = dr("RebateTransport").ToString
                cboAdmissionStatus.Text = dr("AdmissionStatus").ToString
                txtSession.Text = dr("Session1").ToString
                cboActive.Text = dr("Active").ToString
                txtWhatsAppNo.Text = dr("WhatsAppNo").ToString
                txtEmailId.Text = dr("EmailId").ToString
                txtBusNo.Text = dr("BusNo").ToString
                cboResultPublish.Text = dr("ResultPublish").ToString
                cboDOBCertificate.Text = dr("DOBCertificate").ToString
                txtValradorId.Text = dr("ValradorId").ToString
                txtPin.Text = dr("Pin").ToString
            Else
                ' When nothing matches, the fields are emptied; cmdSearch relies on txtAdmNo being
                ' empty afterwards to report Not found.
                ClearText()
            End If
            daAdmission.Dispose()
            dsAdmission.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The two date pickers are not reset here and keep the last values shown.
    ''' </summary>
    Private Sub ClearText()
        txtAdmNo.Text = ""
        txtAdmNo2.Text = ""
        txtName.Text = ""
        txtFather.Text = ""
        txtMother.Text = ""
        txtAge.Text = ""
        cboSex.Text = ""
        cboClass.Text = ""
        cboSection.Text = ""
        txtRollNo.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtMobileNo.Text = ""
        cboCategory.Text = ""
        cboReligion.Text = ""
        cboFOccupation.Text = ""
        cboMOccupation.Text = ""
        txtCaste.Text = ""
        txtAadhaarNo.Text = ""
        txtBPLNo.Text = ""
        txtBSAdmissionNo.Text = ""
        txtSecurityMoney.Text = ""
        txtPreviousSchool.Text = ""
        cboArea.Text = ""
        cboTransport.Text = ""
        cboHostel.Text = ""
        cboStatus.Text = ""
        txtRebate.Text = ""
        txtRebateHostel.Text = ""
        txtRebateTransport.Text = ""
        cboAdmissionStatus.Text = ""
        txtSession.Text = ""
        cboActive.Text = ""
        txtWhatsAppNo.Text = ""
        txtEmailId.Text = ""
        txtBusNo.Text = ""
        cboResultPublish.Text = ""
        cboDOBCertificate.Text = ""
        txtValradorId.Text = ""
        txtPin.Text = ""
        PictureBox11.Visible = False
    End Sub

    ''' <summary>
    ''' Saves the student on the form: a new admission (after New) or the one shown (after Update),
    ''' then keeps its fee status in step (FeeEntryUpdation).
    ''' </summary>
    Private Sub Save()
        Try
            ' Name and class are the only required fields.
            If txtName.Text = "" Then
                MsgBox("Please enter Name.")
                txtName.Focus()
                Exit Sub
            ElseIf cboClass.Text = "" Then
                MsgBox("Please select Class.")
                cboClass.Focus()
                Exit Sub
            End If
            ' Blank rebates are stored as 0.00 and also shown that way on the form.
            If txtRebate.Text = "" Then txtRebate.Text = "0.00"
            If txtRebateHostel.Text = "" Then txtRebateHostel.Text = "0.00"
            If txtRebateTransport.Text = "" Then txtRebateTransport.Text = "0.00"
            Dim cmd As OleDbCommand
            If flagInsert = True Then
                ' AutoCode runs again just before the insert, and the AdmNo parameter reads
                ' txtAdmNo right after it.
                AutoCode()
                ' The insert takes UIdNew, UNameNew and AdmNo first, then the 41 values added
                ' below, in the column order of its list.
                cmd = New OleDbCommand("insert into tblAdmission(UIdNew,UNameNew,AdmNo,AdmNo2,Dated,Name,Father,Mother,DOB,Age,Sex,Class,Section1,RollNo,Address1,Address2,MobileNo,Category,Religion,FOccupation,MOccupation,Caste,AadhaarNo,BPLNo,BSAdmissionNo,SecurityMoney,PreviousSchool,Area,TransportFacility,HostelFacility,Status,Rebate,RebateHostel,RebateTransport,AdmissionStatus,Session1,Active,WhatsAppNo,EmailId,BusNo,ResultPublish,DOBCertificate,ValradorId,Pin) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", conSoft)
                cmd.Parameters.AddWithValue("UIdNew", UserId)
                cmd.Parameters.AddWithValue("UNameNew", UserName)
                cmd.Parameters.AddWithValue("AdmNo", txtAdmNo.Text)
            Else
                ' The update takes the same 41 values in the same order, then AdmNo last for its
                ' where clause.
                cmd = New OleDbCommand("update tblAdmission set AdmNo2=?,Dated=?,Name=?,Father=?,Mother=?,DOB=?,Age=?,Sex=?,Class=?,Section1=?,RollNo=?,Address1=?,Address2=?,MobileNo=?,Category=?,Religion=?,FOccupation=?,MOccupation=?,Caste=?,AadhaarNo=?,BPLNo=?,BSAdmissionNo=?,SecurityMoney=?,PreviousSchool=?,Area=?,TransportFacility=?,HostelFacility=?,Status=?,Rebate=?,RebateHostel=?,RebateTransport=?,AdmissionStatus=?,Session1=?,Active=?,WhatsAppNo=?,EmailId=?,BusNo=?,ResultPublish=?,DOBCertificate=?,ValradorId=?,Pin=? where AdmNo=?", conSoft)
            End If
            ' From here both commands share one parameter list. Because OleDb binds by position,
            ' the order of these lines must match both statements.
            cmd.Parameters.AddWithValue("AdmNo2", txtAdmNo2.Text)
            cmd.Parameters.AddWithValue("Dated", dtpDated.Text)
            cmd.Parameters.AddWithValue("Name", txtName.Text)
            cmd.Parameters.AddWithValue("Father", txtFather.Text)
            cmd.Parameters.AddWithValue("Mother", txtMother.Text)
            cmd.Parameters.AddWithValue("DOB", dtpDOB.Text)
            cmd.Parameters.AddWithValue("Age", txtAge.Text)
            cmd.Parameters.AddWithValue("Sex", cboSex.Text)
            cmd.Parameters.AddWithValue("Class", cboClass.Text)
            cmd.Parameters.AddWithValue("Section1", cboSection.Text)
            cmd.Parameters.AddWithValue("RollNo", txtRollNo.Text)
            cmd.Parameters.AddWithValue("Address1", txtAddress1.Text)
            cmd.Parameters.AddWithValue("Address2", txtAddress2.Text)
            cmd.Parameters.AddWithValue("MobileNo", txtMobileNo.Text)
            cmd.Parameters.AddWithValue("Category", cboCategory.Text)
            cmd.Parameters.AddWithValue("Religion", cboReligion.Text)
            cmd.Parameters.AddWithValue("FOccupation", cboFOccupation.Text)
            cmd.Parameters.AddWithValue("MOccupation", cboMOccupation.Text)
            cmd.Parameters.AddWithValue("Caste", txtCaste.Text)
            cmd.Parameters.AddWithValue("AadhaarNo", txtAadhaarNo.Text)
            cmd.Parameters.AddWithValue("BPLNo", txtBPLNo.Text)
            cmd.Parameters.AddWithValue("BSAdmissionNo", txtBSAdmissionNo.Text)
            cmd.Parameters.AddWithValue("SecurityMoney", txtSecurityMoney.Text)
            cmd.Parameters.AddWithValue("PreviousSchool", txtPreviousSchool.Text)
            cmd.Parameters.AddWithValue("Area", cboArea.Text)
            cmd.Parameters.AddWithValue("TransportFacility", cboTransport.Text)
            cmd.Parameters.AddWithValue("HostelFacility", cboHostel.Text)
            cmd.Parameters.AddWithValue("Status", cboStatus.Text)
            cmd.Parameters.AddWithValue("Rebate", txtRebate.Text)
            cmd.Parameters.AddWithValue("RebateHostel", txtRebateHostel.Text)
            cmd.Parameters.AddWithValue("RebateTransport", txtRebateTransport.Text)
            cmd.Parameters.AddWithValue("AdmissionStatus", cboAdmissionStatus.Text)
            cmd.Parameters.AddWithValue("Session1", txtSession.Text)
            cmd.Parameters.AddWithValue("Active", cboActive.Text)
            cmd.Parameters.AddWithValue("WhatsAppNo", txtWhatsAppNo.Text)
            cmd.Parameters.AddWithValue("EmailId", txtEmailId.Text)
            cmd.Parameters.AddWithValue("BusNo", txtBusNo.Text)
            cmd.Parameters.AddWithValue("ResultPublish", cboResultPublish.Text)
            cmd.Parameters.AddWithValue("DOBCertificate", cboDOBCertificate.Text)
            cmd.Parameters.AddWithValue("ValradorId", txtValradorId.Text)
            cmd.Parameters.AddWithValue("Pin", txtPin.Text)
            ' Only the update needs AdmNo at the end; the insert already received it third.
            If flagInsert = False Then cmd.Parameters.AddWithValue("AdmNo", txtAdmNo.Text)
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            ' Runs only after the write succeeded, because an error earlier jumps straight to the
            ' message box.
            FeeEntryUpdation()
            If flagInsert = True Then lblMsg.Text = "Save successfully." Else lblMsg.Text = "Update successfully."
            ' The form returns to browsing: fields become read-only, Save is turned off and the
            ' other buttons are turned on.
            flagInsert = False
            OnlyRead(True)
            EnabledTruePanel1(False)
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub delete()
        Try
            If DeleteAlert = "True" Then
                ' The question is asked only when DeleteAlert is "True"; otherwise the delete goes
                ' ahead at once.
                Answer = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Answer = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            ' The student's row and every fee-status row under that AdmNo are removed together.
            ' Only these two fixed table names are joined into the text; the number stays a
            ' parameter.
            For Each Table As String In New String() {"tblAdmission", "tblFeeStatus"}
                Dim cmd As New OleDbCommand("Delete * from " & Table & " where AdmNo=?", conSoft)
                cmd.Parameters.AddWithValue("AdmNo", txtAdmNo.Text)
                cmd.ExecuteNonQuery()
                cmd.Dispose()
            Next
            ' Afterwards the form moves via MaxCode and shows the student under the number then in
            ' txtAdmNo, or clears when there is no such row.
            MaxCode()
            loadindividual("select * from tblAdmission where AdmNo=?", txtAdmNo.Text)
            lblMsg.Text = "Delete successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillgrid()
        Try
            ' Newest admission first. Column 0 is AdmNo, which GridClick reads.
            strQuery = "select AdmNo,AdmNo2,Name,Father,Class,Section1,RollNo,MobileNo,Status from tblAdmission order by AdmNo desc"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            ' Widths are set only when there are rows; the nine widths follow the nine columns.
            If mytable.Rows.Count > 0 Then
                SetGridColWidth(mytable, gridView, New Integer() {80, 80, 150, 150, 60, 60, 50, 100, 80}, "Admission")
                gridView.ReadOnly = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Column 0 of the grid holds AdmNo; the row clicked is shown.</summary>
    Private Sub GridClick()
        ' Both a click and a cell change call this, so moving through the grid by keyboard also
        ' shows each student. flagInsert is reset so that a later Save updates rather than
        ' inserts.
        If gridView.VisibleRowCount > 0 Then
            i = gridView.CurrentRowIndex
            loadindividual("select * from tblAdmission where AdmNo=?", gridView.Item(i, 0).ToString)
            flagInsert = False
        End If
    End Sub

#Region "Buttons"
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Only Save stays on while a new admission is entered; Save or cmdOut2 turn the other
        ' buttons back on.
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        ClearText()
        AutoCode()
        AutoCode2()
        OnlyRead(False)
        EnabledTruePanel1(True)
        ' A new admission is dated with the system date and starts as Continue, Yes, New
        ' Admission, with zero rebates.
        dtpDated.Value = Today
        cboStatus.Text = "Continue"
        cboActive.Text = "Yes"
        cboAdmissionStatus.Text = "New Admission"
        txtRebate.Text = "0.00"
        txtRebateHostel.Text = "0.00"
        txtRebateTransport.Text = "0.00"
        ' Set last, after the defaults are in, so that Save inserts a new row.
        flagInsert = True
        lblMsg.Text = ""
        txtName.Focus()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' A student must be shown, because Save's update finds the row by the AdmNo in txtAdmNo.
        If txtAdmNo.Text = "" Then Exit Sub
        flagInsert = False
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        OnlyRead(False)
        EnabledTruePanel1(True)
        lblMsg.Text = ""
        txtName.Focus()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        delete()
    End Sub

    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        ' Acts only while editing, that is while Save is enabled. Unsaved changes are dropped and
        ' the form returns to browsing on the student whose number MaxCode leaves in txtAdmNo.
        If cmdSave.Enabled = True Then
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            flagInsert = False
            OnlyRead(True)
            EnabledTruePanel1(False)
            MaxCode()
            loadindividual("select * from tblAdmission where AdmNo=?", txtAdmNo.Text)
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        ' The grid opens over the form and Escape, via CancelButton, closes the grid instead of
        ' the form; cmdClose sets Escape back to cmdExit.
        gridView.Visible = True
        cmdClose.Visible = True
        Me.CancelButton = cmdClose
        lblMsg.Text = ""
        fillgrid()
        gridView.Focus()
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub

    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.CancelButton = cmdExit
        gridView.Visible = False
        cmdClose.Visible = False
    End Sub

    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        ' Each move button reloads by whatever number its routine leaves in txtAdmNo; a number
        ' with no row clears the form.
        MinCode()
        loadindividual("select * from tblAdmission where AdmNo=?", txtAdmNo.Text)
    End Sub

    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        PrevCode()
        loadindividual("select * from tblAdmission where AdmNo=?", txtAdmNo.Text)
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        NextCode()
        loadindividual("select * from tblAdmission where AdmNo=?", txtAdmNo.Text)
    End Sub

    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        MaxCode()
        loadindividual("select * from tblAdmission where AdmNo=?", txtAdmNo.Text)
    End Sub

    ''' <summary>Finds a student by admission number (AdmNo, or the school's own AdmNo2).</summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' The same text fills both markers, so it matches either number, and the first row found
        ' is shown.
        loadindividual("select * from tblAdmission where AdmNo=? or AdmNo2=?", txtSearch.Text, txtSearch.Text)
        ' loadindividual clears txtAdmNo when nothing matches, which is how a miss is told apart
        ' from a hit.
        If txtAdmNo.Text = "" Then lblMsg.Text = "Not found." Else lblMsg.Text = ""
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then cmdSearch_Click(Me, e)
    End Sub

    Private Sub cmdPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPhoto.Click
        Try
            mytable = New DataTable
            Dim da As New OleDbDataAdapter("SELECT Photo1 FROM tblAdmission WHERE AdmNo=?", conSoft)
            da.SelectCommand.Parameters.AddWithValue("AdmNo", txtAdmNo.Text)
            da.Fill(mytable)
            da.Dispose()
            ' When there is no row, or the row has no photo (DBNull), only a message is shown.
            If mytable.Rows.Count = 0 OrElse IsDBNull(mytable.Rows(0).Item(0)) Then
                lblMsg.Text = "Photo not available."
                Exit Sub
            End If
            Dim bytArray() As Byte = CType(mytable.Rows(0).Item(0), Byte())
            PictureBox11.BackgroundImageLayout = ImageLayout.Stretch
            ' The MemoryStream is not closed because a Bitmap needs its stream kept open for as
            ' long as the image is in use.
            PictureBox11.Image = New Bitmap(New MemoryStream(bytArray))
            PictureBox11.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Stores a picture file, 25 KB at most as frmBulkPhoto allows, as the student's photo.</summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Try
            ' A photo can only be attached while a student with an AdmNo is shown.
            If txtAdmNo.Text = "" Then Exit Sub
            OpenFileDialog1.Filter = "Pictures|*.jpg;*.jpeg;*.png;*.bmp"
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            Dim oFile As New FileInfo(OpenFileDialog1.FileName)
            ' Length / 1024 is a Double, and CInt rounds it to the nearest whole KB, with halves
            ' going to even. For example, 26,000 bytes is 25.39, which becomes 25 and passes;
            ' 26,700 bytes is 26.07, which becomes 26 and is refused.
            If Val(Format(CInt(oFile.Length / 1024), "0")) > 25 Then
                MsgBox("File Size is more than 25 KB")
                Exit Sub
            End If
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            Dim cmd As New OleDbCommand("Update tblAdmission set Photo1=? where AdmNo=?", conSoft)
            ' Parameters bind by position, so Photo1 must come before AdmNo as in the statement;
            ' the whole file is stored as its bytes.
            cmd.Parameters.Add(New OleDbParameter("@Photo1", OleDbType.VarBinary, Integer.MaxValue, "Photo1")).Value = File.ReadAllBytes(oFile.FullName)
            cmd.Parameters.AddWithValue("@AdmNo", txtAdmNo.Text)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            ' The picture is then read back from the table and shown, not taken from the file.
            cmdPhoto_Click(Me, e)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdBulkPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBulkPhoto.Click
        frmBulkPhoto.ShowDialog()
    End Sub

    ''' <summary>Takes the commas out of the students' names and addresses (they break the comma-separated lists).</summary>
    Private Sub cmdCommaRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCommaRemove.Click
        mytable1 = getSQLResult("select AdmNo,Name,Father,Mother,Address1,Address2 from tblAdmission", False)
        ' One update runs per student, covering all five text columns; the loop uses the shared
        ' variable i.
        For i = 0 To mytable1.Rows.Count - 1
            Dim cmd As New OleDbCommand("Update tblAdmission set Name=?,Father=?,Mother=?,Address1=?,Address2=? where AdmNo=?", conSoft)
            For Each c As String In New String() {"Name", "Father", "Mother", "Address1", "Address2"}
                ' Each comma becomes a space, so "A,B" is stored as "A B".
                cmd.Parameters.AddWithValue(c, Replace(mytable1.Rows(i).Item(c).ToString, ",", " "))
            Next
            cmd.Parameters.AddWithValue("AdmNo", mytable1.Rows(i).Item("AdmNo").ToString)
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Next
        ' The student on screen is reloaded so the cleaned text appears.
        loadindividual("select * from tblAdmission where AdmNo=?", txtAdmNo.Text)
        lblMsg.Text = "Update successfully."
    End Sub

    ''' <summary>The buttons whose print layouts or bulk tools this edition does not have.</summary>
    Private Sub cmdNotAvailable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click, cmdIDCard.Click, cmdBulkUpdate.Click, cmdDeleteResult.Click
        ' One handler answers cmdPrint, cmdIDCard, cmdBulkUpdate and cmdDeleteResult.
        MsgBox("Not Available")
    End Sub
#End Region

#Region "Keys"
    Private Sub cboName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboName.GotFocus
        ' The name list is rebuilt each time the box gets focus and is then dropped open.
        FillCombo(cboName, conSoft, "select Name from tblAdmission  order by Name", "Name", "")
        cboName.DroppedDown = True
    End Sub

    Private Sub cboFather_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFather.GotFocus
        ' Lists the fathers recorded for the name now in cboName, so the two boxes together tell
        ' apart students who share a name.
        FillComboBy(cboFather, "select Father from tblAdmission where Name=? order by Father", "Father", cboName.Text)
        cboFather.DroppedDown = True
    End Sub

    Private Sub cboName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboName.SelectedIndexChanged
        ' Setting a list's DataSource also raises this event. The Focused check keeps those
        ' changes from loading a student, so only the user's own choice does.
        If cboName.Focused Then loadindividual("Select * from tblAdmission where Name=?", cboName.Text)
    End Sub

    Private Sub cboFather_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFather.SelectedIndexChanged
        ' Name and father together pick the student, and the first match is shown.
        If cboFather.Focused Then loadindividual("Select * from tblAdmission where Name=? and Father=?", cboName.Text, cboFather.Text)
    End Sub

    Private Sub cboSection_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSection.GotFocus
        ' Only the sections of the class now in cboClass are offered.
        FillComboBy(cboSection, "select Section1 from tblSection where Class=? order by Section1", "Section1", cboClass.Text)
        cboSection.DroppedDown = True
    End Sub

    ''' <summary>FillCombo with the value the list depends on given as a parameter.</summary>
    Private Sub FillComboBy(ByVal Combo As ComboBox, ByVal SQL As String, ByVal DisplayMember As String, ByVal Value As String)
        ' Value fills the single ? marker in SQL, and the list's DataSource is replaced on each
        ' call.
        Dim da As New OleDbDataAdapter(SQL, conSoft)
        da.SelectCommand.Parameters.AddWithValue("?", Value)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()
        Combo.DataSource = dt
        Combo.DisplayMember = DisplayMember
    End Sub

    Private Sub cbo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboActive.GotFocus, cboAdmissionStatus.GotFocus, cboArea.GotFocus, cboCategory.GotFocus, cboClass.GotFocus, cboDOBCertificate.GotFocus, cboFOccupation.GotFocus, cboHostel.GotFocus, cboMOccupation.GotFocus, cboReligion.GotFocus, cboResultPublish.GotFocus, cboSex.GotFocus, cboStatus.GotFocus, cboTransport.GotFocus
        ' Opens the list as soon as the box gets focus.
        CType(sender, ComboBox).DroppedDown = True
    End Sub

    ''' <summary>Enter moves on to the next box, Up back to the one before.</summary>
    Private Sub Entry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboArea.KeyDown, cboCategory.KeyDown, cboClass.KeyDown, cboFOccupation.KeyDown, cboFather.KeyDown, cboHostel.KeyDown, cboMOccupation.KeyDown, cboName.KeyDown, cboReligion.KeyDown, cboSection.KeyDown, cboSex.KeyDown, cboStatus.KeyDown, cboTransport.KeyDown, dtpDOB.KeyDown, dtpDated.KeyDown, txtAadhaarNo.KeyDown, txtAddress1.KeyDown, txtAddress2.KeyDown, txtAdmNo.KeyDown, txtAdmNo2.KeyDown, txtBPLNo.KeyDown, txtBSAdmissionNo.KeyDown, txtBusNo.KeyDown, txtCaste.KeyDown, txtEmailId.KeyDown, txtFather.KeyDown, txtMobileNo.KeyDown, txtMother.KeyDown, txtName.KeyDown, txtPreviousSchool.KeyDown, txtRollNo.KeyDown, txtWhatsAppNo.KeyDown
        ' SelectNextControl follows the tab order, stops only at tab stops, goes into nested
        ' controls and wraps around at the end.
        If e.KeyCode = Keys.Enter Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
        ElseIf e.KeyCode = Keys.Up And Not TypeOf sender Is ComboBox And Not TypeOf sender Is DateTimePicker Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
        End If
    End Sub

    ''' <summary>Amounts take digits and the decimal point only.</summary>
    Private Sub Amount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRebate.KeyDown, txtRebateHostel.KeyDown, txtRebateTransport.KeyDown, txtSecurityMoney.KeyDown
        ' Reset on every key so that an earlier refusal does not carry over.
        nonNumberEntered = False
        ' Shifted digits are flagged even though the key is a digit key, so Shift+8 is refused
        ' while 5, numpad 5, Backspace and the period pass.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back And e.KeyCode <> Keys.Decimal And e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' The amount boxes also move on with Enter and back with Up, like the other boxes.
        Entry_KeyDown(sender, e)
    End Sub

    Private Sub Amount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRebate.KeyPress, txtRebateHostel.KeyPress, txtRebateTransport.KeyPress, txtSecurityMoney.KeyPress, txtAdmNo.KeyPress
        ' txtAdmNo shares this handler but is never blocked; only the amount boxes are filtered.
        If nonNumberEntered = True And Not sender Is txtAdmNo Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtAdmNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdmNo.LostFocus
        ' Works only while browsing with an editable AdmNo box: leaving the box after typing a
        ' number loads that student.
        If flagInsert = False And txtAdmNo.ReadOnly = False Then loadindividual("select * from tblAdmission where AdmNo=?", txtAdmNo.Text)
    End Sub

    ''' <summary>The age in whole years on the admission date.</summary>
    Private Sub dtpDOB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDOB.LostFocus
        ' For someone born on 15 September and admitted on 1 April fourteen years later, the year
        ' difference is 14. The fourteenth birthday falls after the admission date, so Age becomes
        ' 13.
        Dim Age As Integer = dtpDated.Value.Year - dtpDOB.Value.Year
        If dtpDOB.Value.AddYears(Age) > dtpDated.Value Then Age = Age - 1
        txtAge.Text = Age
    End Sub
#End Region

End Class
