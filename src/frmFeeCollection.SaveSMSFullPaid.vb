' Saves fee receipts for this form and keeps the student's fee status in step with them. Save
' checks the serial number, then UpdateFullPaid marks the chosen months and heads as Paid in
' tblFeeStatus. Save then builds the Against text and settles ServiceCharge. For a new receipt it
' takes the next EntryNo from AutoCode and inserts the row. AdmissionStatus, Against,
' ServiceCharge and flagInsert are form-level values that these methods share, so AdmissionStatus
' must be set, as MaxCode does, before AutoCode runs. GridClick puts the form into update mode,
' and DeleteMode flags a record deleted instead of removing it.
Imports System.Data.OleDb
Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

#Region " Mode Process "

    ''' <summary>
    ''' Asks for confirmation, then soft-deletes by setting DeleteMode='Y' and stamping DateTime1.
    ''' The row is keyed on both EntryNo and AdmissionStatus because AutoCode numbers each admission
    ''' status on its own, so the same EntryNo can exist under both statuses.
    ''' </summary>
    Private Sub DeleteMode()
        Try
            Dim result As DialogResult
            result = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                Exit Sub
            End If

            Dim varNow As String
            ' Now() becomes a string by implicit conversion, so the stamp written into the query
            ' text follows the current culture's date format.
            varNow = Now()

            ModFunction.strQuery = "update tblFeeCollection set DeleteMode='Y',DateTime1='" & (varNow) & "' where EntryNo=? and AdmissionStatus=? "
            dbSqlCommand = New OleDbCommand
            dbSqlCommand.Connection = ModConnectivity.conSoft
            dbSqlCommand.CommandText = ModFunction.strQuery
            dbSqlCommand.CommandType = CommandType.Text
            ' OleDb binds parameters by position, not by name, so these must be added in the same
            ' order as the ? marks.
            dbSqlCommand.Parameters.AddWithValue("@EntryNo", txtEntryNo.Text)
            dbSqlCommand.Parameters.AddWithValue("@AdmissionStatus", AdmissionStatus)
            dbSqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region " Codeing "

    ''' <summary>
    ''' Sets AdmissionStatus from the radio buttons and shows the largest EntryNo for that status.
    ''' When there are no rows, max returns DBNull, and its ToString leaves the box empty.
    ''' </summary>
    Private Sub MaxCode()
        If rdoNewAdmission.Checked = True Then
            AdmissionStatus = "New Admission"
        Else
            AdmissionStatus = "Old Admission"
        End If
        ModFunction.mytable = ModFunction.getSQLResult("Select max(EntryNo) from tblFeeCollection where AdmissionStatus='" & AdmissionStatus & "'", False)
        txtEntryNo.Text = ModFunction.mytable.Rows(0).Item(0).ToString
    End Sub

    ''' <summary>
    ''' Builds the next EntryNo for the current AdmissionStatus. The first character is dropped, the
    ''' rest is incremented and padded to seven digits behind "E". For example "E0000041" gives
    ''' "0000041", then 42, then "E0000042". With no rows at all the result is "E0000001".
    ''' </summary>
    Private Function AutoCode() As String
        ModFunction.strQuery = "Select max(EntryNo) from tblFeeCollection where AdmissionStatus='" & AdmissionStatus & "' "
        Dim dtsCode As New DataSet
        Dim dbSqlCommand As OleDbCommand = New OleDbCommand(ModFunction.strQuery, conSoft)
        Dim DbDataAdapter As New OleDb.OleDbDataAdapter(dbSqlCommand)
        DbDataAdapter.Fill(dtsCode)
        Dim rowMax As String
        rowMax = IIf(IsDBNull(dbSqlCommand.ExecuteScalar), "", dbSqlCommand.ExecuteScalar)

        If rowMax = "" Then
            txtEntryNo.Text = "E0000001"
        Else
            Dim var As String
            var = rowMax
            Dim numberPart As String
            numberPart = Mid(var, 2, var.Length)
            ' The string plus 1 is evaluated numerically, so "0000041" becomes 42. Format pads to
            ' seven digits, and a number of eight or more digits simply prints longer.
            var = numberPart + 1
            numberPart = Format(CInt(var), "0000000")
            txtEntryNo.Text = "E" & numberPart
        End If
        DbDataAdapter.Dispose()
        dtsCode.Dispose()
        dbSqlCommand.Dispose()
        AutoCode = txtEntryNo.Text
    End Function


    ''' <summary>
    ''' The serial number runs across the whole table, not per admission status. For example a max
    ''' of "118" gives 119, and an empty table gives "1".
    ''' </summary>
    Private Function AutoCodeSL1() As String
        ModFunction.strQuery = "Select max(Sl1) from tblFeeCollection "
        Dim dtsCode As New DataSet
        Dim dbSqlCommand As OleDbCommand = New OleDbCommand(ModFunction.strQuery, conSoft)
        Dim DbDataAdapter As New OleDb.OleDbDataAdapter(dbSqlCommand)
        DbDataAdapter.Fill(dtsCode)
        Dim rowMax As String
        rowMax = IIf(IsDBNull(dbSqlCommand.ExecuteScalar), "", dbSqlCommand.ExecuteScalar)

        If rowMax = "" Then
            txtSl1.Text = "1"
        Else
            txtSl1.Text = Val(rowMax) + 1
        End If
        DbDataAdapter.Dispose()
        dtsCode.Dispose()
        dbSqlCommand.Dispose()
        AutoCodeSL1 = txtSl1.Text
    End Function

#End Region

#Region " Save "

    ''' <summary>
    ''' Stops only when the serial number is empty. Each later block runs only while flagExit is
    ''' False.
    ''' </summary>
    Private Sub Save()
        Try
            If txtSl1.Text = "" Then
                MsgBox("Please enter Serail No.")
                txtSl1.Focus()
                Exit Sub
            End If

            If flagExit = False Then
                If cboM1.Text <> "No" Then
                End If
            End If

            If flagExit = False Then
                ' This message only warns. The save goes on even when the total is zero.
                If Val(txtTotal.Text) = "0" Then MsgBox("Please verify")
            End If

            If flagExit = False Then

                ' Fee status columns are marked Paid before the receipt row is written, on updates
                ' as well as inserts.
                UpdateFullPaid()

                If flagInsert = False Then
                End If

                ' Against is a comma-separated list in a fixed order: previous balance, annual,
                ' month range, then extras. For example Prev, Annual, Apr to Jun and Exam give
                ' "Prev, Annual, Apr - Jun, Exam".
                If cboPrev.Text <> "" And cboPrev.Text <> "No" Then Against = cboPrev.Text
                If cboAnnual.Text <> "" And cboAnnual.Text <> "No" Then
                    If Against = "" Then
                        Against = Against & cboAnnual.Text
                    Else
                        Against = Against & ", " & cboAnnual.Text
                    End If
                End If
                If cboM1.Text <> "No" And cboM1.Text <> "" Then
                    If Against = "" Then
                        Against = cboM1.Text & " - " & cboM2.Text
                    Else
                        Against = Against & ", " & cboM1.Text & " - " & cboM2.Text
                    End If
                End If
                If cboEx1.Text <> "" And cboEx1.Text <> "No" Then
                    Against = Against & IIf(Against = "", "", ", ") & cboEx1.Text
                End If
                If cboEx2.Text <> "" And cboEx2.Text <> "No" Then
                    Against = Against & IIf(Against = "", "", ", ") & cboEx2.Text
                End If
                If cboEx3.Text <> "" And cboEx3.Text <> "No" Then
                    Against = Against & IIf(Against = "", "", ", ") & cboEx3.Text
                End If

                ' An empty charge defaults to "0.00", and a Free Candidate is always "0.00".
                If ServiceCharge = "" Then ServiceCharge = "0.00"
                If StudentStatus = "Free Candidate" Then ServiceCharge = "0.00"

                If flagInsert = True Then
                    ' This must run before the insert. It adds the charge from tblFeeStatus only
                    ' when no receipt exists yet for this AdmNo, and the new row would otherwise
                    ' be counted. A Free Candidate is not charged it, so the "0.00" above stays.
                    If StudentStatus <> "Free Candidate" Then ServiceChargePrev()
                    ' The EntryNo is recomputed right before the insert, so the number shown
                    ' earlier may change if another receipt was saved meanwhile.
                    AutoCode()
                    ' SMS is written as the literal 'N'. Every other column takes one value from
                    ' the call below, in the same order as the column list.
                    ModFunction.strQuery = "insert into tblFeeCollection(UIdNew,UNameNew,EntryNo,Sl1,Sl2,Dated,AdmNo,Name,Father,Class1,Section1,RollNo,Category,M1,M2,Prev,Ann,Exa1,Exa2,Exa3,Against,FHead01,FHead02,FHead03,FHead04,FHead05,FHead06,FHead07,FHead08,FHead09,FHead10,FHead11,FHead12,FHead13,FHead14,FHead15,FHead16,FHead17,FHead18,FHead19,FHead20,FHead21,FHead22,FHead23,FHead24,FHead25,FHead26,FHead27,FHead28,FHead29,FHead30,BackPay,Paid,Dues,Total,Inwords,Remarks,Heading01,Heading02,Heading03,Heading04,Heading05,Heading06,Heading07,Heading08,Heading09,Heading10,Heading11,Heading12,Heading13,Heading14,Heading15,Heading16,Heading17,Heading18,Heading19,Heading20,Heading21,Heading22,Heading23,Heading24,Heading25,Heading26,Heading27,Heading28,Heading29,Heading30,ServiceCharge,SMS,AdmissionStatus) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'N',?)"
                    ExecuteCommand(ModFunction.strQuery,
                        ModFunction.UserId, ModFunction.UserName, txtEntryNo.Text, txtSl1.Text, txtSl2.Text, dtpDated.Text, txtAdmNo.Text, cboName.Text, cboFather.Text, txtClass.Text, txtSection.Text, txtRoll.Text, cboCategory.Text, cboM1.Text, cboM2.Text, cboPrev.Text, cboAnnual.Text, cboEx1.Text, cboEx2.Text, cboEx3.Text, Against,
                        txtHead01.Text, txtHead02.Text, txtHead03.Text, txtHead04.Text, txtHead05.Text, txtHead06.Text, txtHead07.Text, txtHead08.Text, txtHead09.Text, txtHead10.Text,
                        txtHead11.Text, txtHead12.Text, txtHead13.Text, txtHead14.Text, txtHead15.Text, txtHead16.Text, txtHead17.Text, txtHead18.Text, txtHead19.Text, txtHead20.Text,
                        txtHead21.Text, txtHead22.Text, txtHead23.Text, txtHead24.Text, txtHead25.Text, txtHead26.Text, txtHead27.Text, txtHead28.Text, txtHead29.Text, txtHead30.Text,
                        txtBackPay.Text, txtPaidAmount.Text, txtDuesAmount.Text, txtTotal.Text, ModFunction.InWords, txtRemarks.Text,
                        lblHead01.Text, lblHead02.Text, lblHead03.Text, lblHead04.Text, lblHead05.Text, lblHead06.Text, lblHead07.Text, lblHead08.Text, lblHead09.Text, lblHead10.Text,
                        lblHead11.Text, lblHead12.Text, lblHead13.Text, lblHead14.Text, lblHead15.Text, lblHead16.Text, lblHead17.Text, lblHead18.Text, lblHead19.Text, lblHead20.Text,
                        lblHead21.Text, lblHead22.Text, lblHead23.Text, lblHead24.Text, lblHead25.Text, lblHead26.Text, lblHead27.Text, lblHead28.Text, lblHead29.Text, lblHead30.Text,
                        ServiceCharge, AdmissionStatus)
                End If
                ' Runs for both inserts and updates, and sets the flag before SMS() is called,
                ' whether or not the SMS facility is on.
                ExecuteCommand("Update tblFeeCollection set SMS='Y' where EntryNo=? and AdmissionStatus=?", txtEntryNo.Text, AdmissionStatus)

                ' Puts the buttons in their post-save state: the record can be printed, deleted or
                ' followed by a new one, but not saved again.
                cmdNew.Enabled = True
                cboM1.TabStop = False
                cmdDelete.Enabled = True
                cmdExit.Enabled = True
                cmdGrid.Enabled = True

                cmdSave.Enabled = False
                gridView.Visible = False
                cmdClose.Visible = False
                cmdPrint.Enabled = True
                CheckBox1.Checked = False
                If flagInsert = True Then
                    lblMsg.Text = "Save Successfully."
                    cmdNew.Focus()
                Else
                    lblMsg.Text = "Update Successfully."
                    cmdUpdate.Focus()
                End If

                ' The facility setting is compared as the string "True".
                If ModFunction.SMSFacility = "True" Then SMS()
                cmdNew.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region " Service Charge "

    ''' <summary>
    ''' Adds the fee-status service charge only on a student's first receipt, found as a count of
    ''' zero for the AdmNo. For example "0.00" plus 50 gives 50. If tblFeeStatus has no row for the
    ''' AdmNo, Rows(0) throws, Save's Catch shows the message and the insert is skipped.
    ''' </summary>
    Private Sub ServiceChargePrev()
        ModFunction.mytable = GetTable("select count(AdmNo) from tblFeeCollection where AdmNo=? ", txtAdmNo.Text)
        ModFunction.Var1 = ModFunction.mytable.Rows(0).Item(0).ToString
        If Val(ModFunction.Var1) = 0 Then
            ModFunction.mytable = GetTable("select ServiceCharge from tblFeeStatus where AdmNo=? ", txtAdmNo.Text)
            ServiceCharge = Val(ServiceCharge) + Val(ModFunction.mytable.Rows(0).Item(0).ToString)
        End If
    End Sub

#End Region

#Region " SMS "

    ''' <summary>
    ''' Needs a network connection. SMSURL is read after CurrentBalance and SMSAuthetication have
    ''' run. With a URL, the template is chosen by SMSTypeNo: types "1" and "6" share one text, and
    ''' any other type sends whatever SMSMessage already holds. Without a URL, one credit is spent
    ''' and saved to tblControl, and the message goes out with SMSDemo set. With no credit left,
    ''' nothing is sent and no message is shown.
    ''' </summary>
    Private Sub SMS()
        If My.Computer.Network.IsAvailable Then
            ModFunction.CurrentBalance()
            ModFunction.SMSPages = "Fee Collection"
            ModFunction.SMSAuthetication()
            If ModFunction.SMSURL <> "" Then
                If ModFunction.SMSTypeNo = "1" Then
                    ModFunction.SMSMessage = "Dear Parents," & vbCrLf & vbCrLf & "Thanks for deposit Rs." & txtPaidAmount.Text & " against fee month " & Against & " in your child A/c " & cboName.Text & vbCrLf & vbCrLf & "From" & vbCrLf & vbCrLf & ModFunction.SMSFirmName & "," & vbCrLf & ModFunction.SMSFirmCity & vbCrLf & vbCrLf & "VeldeTra Team"
                ElseIf ModFunction.SMSTypeNo = "11" Then
                    ModFunction.SMSMessage = "Dear Parents," & vbCrLf & vbCrLf & "Thank you for deposit Rs. " & txtPaidAmount.Text & " against " & Against & vbCrLf & vbCrLf & "Regards," & vbCrLf & vbCrLf & ModFunction.SMSFirmName & vbCrLf & ModFunction.SMSFirmCity
                ElseIf ModFunction.SMSTypeNo = "6" Then
                    ModFunction.SMSMessage = "Dear Parents," & vbCrLf & vbCrLf & "Thanks for deposit Rs." & txtPaidAmount.Text & " against fee month " & Against & " in your child A/c " & cboName.Text & vbCrLf & vbCrLf & "From" & vbCrLf & vbCrLf & ModFunction.SMSFirmName & "," & vbCrLf & ModFunction.SMSFirmCity & vbCrLf & vbCrLf & "VeldeTra Team"
                Else
                End If
                ModFunction.SendSMS()
            Else
                If Val(ModFunction.SMSCredit) > 0 Then
                    ModFunction.SMSCredit = Val(ModFunction.SMSCredit) - 1
                    ModFunction.SMSMessage = "Dear Parents," & vbCrLf & "Thanks for deposit Rs." & txtPaidAmount.Text & " against fee month (" & Against & ") in your child A/c " & cboName.Text & vbCrLf & vbCrLf & "From" & vbCrLf & vbCrLf & ModFunction.FirmName & vbCrLf & ModFunction.FirmCity
                    ModFunction.getSQLResult("Update tblControl set SMSCredit='" & ModFunction.SMSCredit & "'", False)
                    ModFunction.SMSDemo = "True"
                    ModFunction.SendSMS()
                End If
            End If
        Else
            MsgBox("SMS could not be sent due to Internet is not connected.")
        End If
    End Sub

#End Region

#Region " Full Paid "

    ''' <summary>
    ''' Marks varMonth consecutive months as Paid, starting at cboM1 and stepping in Apr to Mar
    ''' order. For example Nov with varMonth "3" gives Nov, Dec and Jan. A varMonth of zero or a
    ''' non-numeric varMonth marks no months. Mar has no successor here, so any later steps repeat
    ''' Mar.
    ''' </summary>
    Private Sub UpdateFullPaid()
        If cboM1.Text <> "No" And cboM1.Text <> "" Then
            Dim i As Integer
            Dim varMonthNo As Integer
            varMonthNo = Val(varMonth)
            Dim varFullMonth As String
            varFullMonth = cboM1.Text
            For i = 0 To varMonthNo - 1
                If i <> 0 Then
                    If varFullMonth = "Apr" Then
                        varFullMonth = "May"
                    ElseIf varFullMonth = "May" Then
                        varFullMonth = "Jun"
                    ElseIf varFullMonth = "Jun" Then
                        varFullMonth = "Jul"
                    ElseIf varFullMonth = "Jul" Then
                        varFullMonth = "Aug"
                    ElseIf varFullMonth = "Aug" Then
                        varFullMonth = "Sep"
                    ElseIf varFullMonth = "Sep" Then
                        varFullMonth = "Oct"
                    ElseIf varFullMonth = "Oct" Then
                        varFullMonth = "Nov"
                    ElseIf varFullMonth = "Nov" Then
                        varFullMonth = "Dec"
                    ElseIf varFullMonth = "Dec" Then
                        varFullMonth = "Jan"
                    ElseIf varFullMonth = "Jan" Then
                        varFullMonth = "Feb"
                    ElseIf varFullMonth = "Feb" Then
                        varFullMonth = "Mar"
                    End If
                End If

                MarkFeeStatusPaid(varFullMonth)
            Next i
        End If
        If cboEx1.Text <> "" And cboEx1.Text <> "No" Then
            MarkFeeStatusPaid(cboEx1.Text)
        End If
        If cboEx2.Text <> "" And cboEx2.Text <> "No" Then
            MarkFeeStatusPaid(cboEx2.Text)
        End If
        If cboEx3.Text <> "" And cboEx3.Text <> "No" Then
            MarkFeeStatusPaid(cboEx3.Text)
        End If
        If cboAnnual.Text <> "" And cboAnnual.Text <> "No" Then
            MarkFeeStatusPaid(cboAnnual.Text)
        End If
        ' The previous balance counts as paid only when the amount entered equals the full
        ' outstanding PrevBal.
        If cboPrev.Text = "Prev" Then
            If Val(txtPrevious.Text) = Val(PrevBal) Then
                MarkFeeStatusPaid(cboPrev.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps a head to the column "Paid" plus the head, for example "Apr" to PaidApr. The schema
    ''' restriction order is catalog, schema, table, column. When no such column exists, nothing is
    ''' updated and no error is raised. The update uses the column name returned by the schema, in
    ''' brackets.
    ''' </summary>
    Private Sub MarkFeeStatusPaid(ByVal feeHead As String)
        Dim columns As DataTable = ModConnectivity.conSoft.GetOleDbSchemaTable(OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, "tblFeeStatus", "Paid" & feeHead})
        If columns Is Nothing OrElse columns.Rows.Count = 0 Then Exit Sub
        ExecuteCommand("Update tblFeeStatus set [" & columns.Rows(0).Item("COLUMN_NAME").ToString & "]='Paid' where AdmNo=? ", txtAdmNo.Text)
    End Sub

    ''' <summary>
    ''' Binds each value positionally under the name "?". There is no Try here, so any failure
    ''' propagates to the caller's handler.
    ''' </summary>
    Private Sub ExecuteCommand(ByVal query As String, ByVal ParamArray values() As Object)
        Dim command As New OleDbCommand(query, ModConnectivity.conSoft)
        command.CommandType = CommandType.Text
        For Each value As Object In values
            command.Parameters.AddWithValue("?", value)
        Next
        command.ExecuteNonQuery()
        command.Dispose()
    End Sub

    ''' <summary>
    ''' Uses the same positional binding as ExecuteCommand and returns the filled table.
    ''' </summary>
    Private Function GetTable(ByVal query As String, ByVal ParamArray values() As Object) As DataTable
        Dim command As New OleDbCommand(query, ModConnectivity.conSoft)
        command.CommandType = CommandType.Text
        For Each value As Object In values
            command.Parameters.AddWithValue("?", value)
        Next
        Dim table As New DataTable
        Dim adapter As New OleDbDataAdapter(command)
        adapter.Fill(table)
        adapter.Dispose()
        command.Dispose()
        Return table
    End Function

#End Region
    Private Sub GridClick()
        ' With no visible rows, CurrentRowIndex points at no data, so nothing is loaded.
        If gridView.VisibleRowCount > 0 Then
            Dim i As Integer
            i = gridView.CurrentRowIndex
            rowcounter = i
            ' Column 0 of the grid holds EntryNo and column 13 its AdmissionStatus. Loading a row switches
            ' the form to update mode.
            ModFunction.strQuery = "select * from tblFeeCollection where EntryNo ='" & gridView.Item(i, 0) & "' and AdmissionStatus='" & gridView.Item(i, 13) & "'"
            loadindividual(ModFunction.strQuery)
            flagInsert = False
        End If
    End Sub
End Class
