' Keeps employee attendance and incentive entries in tblEmployeeAttendance through the conSoft OLE
' DB connection, showing one record in the edit fields and all records in a grid. CmdNew_Click or
' CmdUpdate_Click unlocks the fields and sets flagInsert or flagUpdate. CmdSave_Click then
' validates the input, resolves the employee's AccountNo into EmployeId and calls Submit, which
' picks insert or update from the flag and clears both flags. The grid, the search combo, Load and
' Delete all show a record by passing an Id query to loadindividual. The methods share
' module-level scratch variables (mytable, strQuery, Var1 to Var3, i) with the rest of the
' program.
Imports System.Data.OleDb
Public Class frmAttendance
    Dim flagInsert As Boolean = False
    Dim flagUpdate As Boolean = False
    Dim EmployeId As String
    Private nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Doubles single quotes so free text can sit inside a quoted SQL literal; for example O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    Private Sub frmAttendance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lists only Employee accounts in the name combo, then shows the record with the highest
        ' Id (the newest), if there is one.
        FillCombo(Me.cboEmployeeName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Employee' order by  AccountName ", "AccountName", "")
        MaxCode()
        If txtId.Text <> "" Then
            Call loadindividual("select * from tblEmployeeAttendance where Id='" & txtId.Text & "'")
        End If
        lblMsg.Text = ""
        Call fillgrid()
    End Sub
    Private Sub OnlyRead(ByVal status As Boolean)
        txtDays.ReadOnly = status
        txtRemarks.ReadOnly = status

    End Sub
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboGroup.Enabled = status
        cboEmployeeName.Enabled = status
    End Sub
    ''' <summary>
    ''' Builds the next Id from the current maximum by keeping the first letter and adding one to
    ''' the rest, padded to seven digits. For example, a maximum of A0000041 gives Var3 "A" and Var2
    ''' "0000041"; Val gives 41, plus 1 is 42, so the result is A0000042. If the table is empty, max
    ''' returns null, ToString gives "", and the first Id is A0000001.
    ''' </summary>
    Private Function AutoCode() As String
        mytable = getSQLResult("Select max(Id) from tblEmployeeAttendance ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString()
        If txtId.Text = "" Then
            txtId.Text = "A0000001"
        Else
            Var1 = txtId.Text
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            txtId.Text = Var3 & Format(CInt(Val(Var2) + 1), "0000000")
        End If
        AutoCode = txtId.Text
    End Function
    ''' <summary>
    ''' Puts the current highest Id into txtId, or "" when no rows exist, so that callers can load
    ''' the newest record.
    ''' </summary>
    Private Function MaxCode() As String
        mytable = getSQLResult("Select max(Id) from tblEmployeeAttendance ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString()
        MaxCode = txtId.Text
    End Function
    Private Sub Submit()
        Try
            If flagInsert = True Then
                ' Rejects a second entry for the same employee, date and group. Only inserts are
                ' checked; updates are not.
                If isidexist("select count(EmployeeName) from tblEmployeeAttendance where  EmployeeName = '" & SqlText(cboEmployeeName.Text) & "' and Dated=#" & DtpDate.Text & "# and Groupp='" & SqlText(cboGroup.Text) & "' ") = True Then
                    MsgBox("Details is already exists.")
                    cboEmployeeName.Focus()
                    Exit Sub
                Else
                    ' Regenerates the Id just before inserting, so rows saved since New was
                    ' clicked are taken into account.
                    AutoCode()
                    strQuery = "insert into tblEmployeeAttendance(UIdNew,Groupp,Id,Dated,EmployeeId,EmployeeName,Days,Remarks) values( '" & UserId & "','" & SqlText(cboGroup.Text) & "','" & txtId.Text & "','" & DtpDate.Text & "','" & EmployeId & "','" & SqlText(cboEmployeeName.Text) & "','" & SqlText(txtDays.Text) & "','" & SqlText(txtRemarks.Text) & "')"
                    Call getSQLResult(strQuery, False)
                End If

            ElseIf flagUpdate = True Then
                strQuery = "update tblEmployeeAttendance set Groupp='" & SqlText(cboGroup.Text) & "',Dated='" & DtpDate.Text & "',EmployeeId='" & EmployeId & "',EmployeeName='" & SqlText(cboEmployeeName.Text) & "',Days='" & SqlText(txtDays.Text) & "',Remarks='" & SqlText(txtRemarks.Text) & "' where Id='" & txtId.Text & "' "
                Call getSQLResult(strQuery, False)
            End If
            Call fillgrid()
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdSave.Enabled = False
            cmdClose.Visible = False
            If flagInsert = True Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            ElseIf flagUpdate = True Then
                lblMsg.Text = "Update Successfully."
                cmdUpdate.Focus()
            End If
            ' Clears both flags so a later Save does nothing until New or Update is clicked again.
            flagInsert = False
            flagUpdate = False
            Call OnlyRead(True)
            Call EnabledTruePanel1(False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            i = gridView.CurrentRowIndex
            ' Column 0 of the grid is Id, because fillgrid selects Id first.
            strQuery = "select * from tblEmployeeAttendance where Id ='" & gridView.Item(i, 0) & "'"
            Call loadindividual(strQuery)
            flagInsert = False
        End If
    End Sub
    Private Sub fillgrid()
        Try
            strQuery = "select Id,Dated,EmployeeName,Days,Remarks from tblEmployeeAttendance order by  Id desc"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            ' Holds one width for each of the five selected columns, in the same order.
            Dim colWidth As Int32() = {80, 80, 150, 50, 150}
            SetGridColWidth(mytable, gridView, colWidth, "Tester")
            gridView.ReadOnly = True
            gridView.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Delete()
        Dim Answer As System.Windows.Forms.DialogResult
        Try
            ' The confirmation is shown only when the DeleteAlert setting is the string "True";
            ' otherwise the row is deleted without asking.
            If DeleteAlert = "True" Then
                Answer = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Answer = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            Call getSQLResult("Delete * from tblEmployeeAttendance where Id='" & txtId.Text & "' ", False)
            ' After the delete, the form moves to the newest remaining record. If the table is now
            ' empty, txtId stays "" and the other fields keep their old values.
            Call MaxCode()
            If txtId.Text <> "" Then
                Call loadindividual("select * from tblEmployeeAttendance where Id='" & txtId.Text & "'")
            End If
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim dsPritings As New DataSet
            dsPritings.Clear()
            Dim ObjDA As New OleDbDataAdapter(strsql, conSoft)
            ObjDA.Fill(dsPritings, "tblEmployeeAttendance")
            ' A matching Id fills every field, including the group. No match clears the fields
            ' except cboGroup.
            If dsPritings.Tables("tblEmployeeAttendance").Rows.Count > 0 Then
                With dsPritings.Tables("tblEmployeeAttendance").Rows(0)

                    cboGroup.Text = .Item("Groupp").ToString()
                    txtId.Text = .Item("Id").ToString()
                    DtpDate.Text = .Item("Dated").ToString()
                    cboEmployeeName.Text = .Item("EmployeeName").ToString()
                    txtDays.Text = .Item("Days").ToString()
                    txtRemarks.Text = .Item("Remarks").ToString()

                    ObjDA.Dispose()
                    dsPritings.Dispose()
                End With
            Else
                txtId.Text = ""
                DtpDate.Text = ""
                cboEmployeeName.Text = ""
                txtDays.Text = ""
                txtRemarks.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Locks the navigation buttons while a new entry is typed, and sets flagInsert so that Submit
    ''' inserts.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        Call OnlyRead(False)
        Call EnabledTruePanel1(True)
        Call AutoCode()
        flagInsert = True
        DtpDate.Value = CDate(MDIForm2.dtpToday.Text)
        cboGroup.Text = "Attendance"
        ' Assigning Text after Value means the date finally shows today's system date.
        DtpDate.Text = CStr(Today)
        cboEmployeeName.Text = ""
        txtDays.Text = ""
        txtRemarks.Text = ""
        cboGroup.Focus()
    End Sub
    Private Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Needed because pressing Enter in txtRemarks calls this handler directly, even when the
        ' Save button is disabled.
        If cmdSave.Enabled = False Then
            MsgBox("Invalid Update")
            Exit Sub
        End If
        If cboGroup.Text = "" Then
            MsgBox("Please select Group")
            cboGroup.Focus()
            Exit Sub
        End If
        If cboEmployeeName.Text = "" Then
            MsgBox("Please select Employee Name")
            cboEmployeeName.Focus()
            Exit Sub
        End If
        If txtDays.Text = "" Then
            MsgBox("Please enter Days.")
            txtDays.Focus()
            Exit Sub
        End If

        ' The employee is matched by display name. The account number found is stored as
        ' EmployeeId, and a typed name not in the account master stops the save.
        mytable = getSQLResult("Select AccountNo from tblAccountMaster where AccountName='" & SqlText(cboEmployeeName.Text) & "'", False)
        If mytable.Rows.Count > 0 Then
            EmployeId = mytable.Rows(0).Item(0).ToString()
        Else
            MsgBox("Please select Employee Name")
            cboEmployeeName.Focus()
            Exit Sub
        End If
        Call Submit()
    End Sub
    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            Call MsgExitWindow()
            ' Closes only when Answer holds Yes after MsgExitWindow has run.
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    Private Sub CmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Call Delete()
        Call fillgrid()
    End Sub
    Private Sub CmdUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' Sets only flagUpdate; flagInsert was already cleared by Submit, GridClick or
        ' cmdOut_Click.
        flagUpdate = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdSave.Enabled = True
        Call OnlyRead(False)
        Call EnabledTruePanel1(True)
        lblMsg.Text = ""
        txtDays.Focus()
    End Sub
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        lblSearch.Visible = False
        cboSearch.Visible = False
        ' While the grid is open, Esc triggers cmdClose; cmdClose_Click_1 hands Esc back to
        ' cmdExit.
        Me.CancelButton = cmdClose
        lblMsg.Text = ""
        Call fillgrid()
        gridView.Focus()
    End Sub
    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        Call GridClick()
    End Sub
    ''' <summary>
    ''' Moving through the grid with the keyboard loads each row, just as a click does.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        Call GridClick()
    End Sub
    Private Sub cboGroup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.GotFocus
        cboGroup.DroppedDown = True
    End Sub
    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboEmployeeName.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            DtpDate.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Cancels any insert or update in progress by clearing both flags and locking the fields,
    ''' without saving.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
        flagInsert = False
        flagUpdate = False
        Call OnlyRead(True)
        Call EnabledTruePanel1(False)
    End Sub
    Private Sub cboSearch_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.GotFocus
        ' Cancels any edit before searching, then refills the Id list with the newest first.
        Call cmdOut_Click(Me, e)
        FillCombo(Me.cboSearch, conSoft, "select Id from tblEmployeeAttendance order by Id Desc ", "Id", "")
        cboSearch.DroppedDown = True
    End Sub
    Private Sub cboSearch_SelectedIndexChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        Call loadindividual("Select * from tblEmployeeAttendance where Id='" & SqlText(cboSearch.Text) & "' ")
    End Sub
    Private Sub cmdClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        lblSearch.Visible = True
        cboSearch.Visible = True
        Me.CancelButton = cmdExit

    End Sub
    Private Sub cboEmployeeName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployeeName.GotFocus
        cboEmployeeName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Works with the KeyPress handler below. KeyDown classifies the key and KeyPress throws away
    ''' the character. Allowed keys are top-row digits without Shift, keypad digits, Backspace,
    ''' Decimal and the period key. For example, Shift+5 is flagged because Shift is held, so its
    ''' character never reaches the box.
    ''' </summary>
    Private Sub txtDays_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDays.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' Enter and Up are flagged as non-numbers, but they still move focus because that check
        ' comes after the flag is set.
        If e.KeyCode = Keys.Enter Then
            txtRemarks.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboEmployeeName.Focus()
        End If
    End Sub
    Private Sub txtQty_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDays.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    Private Sub cboEmployeeName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEmployeeName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDays.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboGroup.Focus()
        End If
    End Sub
    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtDays.Focus()
        End If
    End Sub
    ''' <summary>
    ''' For the Incentive group, txtDays holds the incentive value instead of days, and it is still
    ''' saved in the Days column.
    ''' </summary>
    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        If cboGroup.Text = "Incentive" Then
            lblDays.Text = "Incentive"
        Else
            lblDays.Text = "Days"
        End If
    End Sub

    ''' <summary>
    ''' Enter moves through the fields in order: date, group, employee, days, remarks. Enter in
    ''' remarks saves.
    ''' </summary>
    Private Sub DtpDate_KeyDown(sender As Object, e As KeyEventArgs) Handles DtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboGroup.Focus()
        End If
    End Sub
End Class
