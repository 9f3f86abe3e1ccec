Imports System.Data.OleDb

''' <summary>
''' User Master: the users of tblUserMaster (start database) that frmLogin2 lets in, and the
''' place where a user is chosen for frmUserRights (UserIdForRights).
''' </summary>
Public Class frmUser
    ''' <summary>
    ''' Shared result table that AutoCode, loadindividual and fillgrid each overwrite.
    ''' </summary>
    Dim mytable As DataTable
    ''' <summary>
    ''' cmdNew sets flagInsert and cmdUpdate sets flagUpdate, each clearing the other; Submit acts
    ''' on whichever is set and then clears both, so a save with neither set only refreshes the
    ''' form.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim flagUpdate As Boolean = False

    Private Sub frmUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        ' Fields start locked. Each button whose right string is exactly "False" is disabled, and
        ' the form opens on the logged-in user's own record.
        OnlyRead(True)
        If UserNew = "False" Then cmdNew.Enabled = False
        If UserUpdate = "False" Then cmdUpdate.Enabled = False
        If UserDelete = "False" Then cmdDelete.Enabled = False
        If UserGrid = "False" Then cmdGrid.Enabled = False
        If UserSearch = "False" Then cboSearch.Enabled = False
        If UserRights = "False" Then cmdRights.Enabled = False
        FillComboStart(cboSearch, conSoftStart, "select UserName from tblUserMaster order by UserName", "UserName", "")
        loadindividual("select * from tblUserMaster where UserId=?", UserId)
        If UserGrid <> "False" Then fillgrid()
    End Sub

    Private Sub ExecuteStart(ByVal sql As String, ByVal ParamArray values() As Object)
        ' OleDb binds parameters by position, not by the "?" name, so values must come in the same
        ' order as the placeholders; a Nothing value is sent as an empty string. The connection is
        ' opened if closed and left open.
        If conSoftStart.State = ConnectionState.Closed Then conSoftStart.Open()
        Dim cmd As New OleDbCommand(sql, conSoftStart)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub OnlyRead(ByVal status As Boolean)
        ' True locks the editable fields and False unlocks them; txtUserId is never unlocked here,
        ' so ids come only from AutoCode.
        txtUserName.ReadOnly = status
        txtMobileNo.ReadOnly = status
        txtPassword1.ReadOnly = status
        txtPassword2.ReadOnly = status
        cboCategory.Enabled = Not status
        dtpLockingDate.Enabled = Not status
    End Sub

    ''' <summary>The next id keeps the U and seven digits: U0000001 gives U0000002.</summary>
    Private Function AutoCode() As String
        ' Ids made by this function all share the U plus seven digits form, so the text max is
        ' also the highest number among them; with no rows the max is empty and the first id is
        ' used.
        mytable = getSQLResultStart("Select max(UserId) from tblUserMaster", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        If Var1 = "" Then
            Var1 = "U0000001"
        Else
            ' Mid from position 2 drops the U, and Val reads the digits that follow.
            Var1 = "U" & Format(CInt(Val(Mid(Var1, 2, Var1.Length)) + 1), "0000000")
        End If
        txtUserId.Text = Var1
        Return Var1
    End Function

    Private Function GetTableStart(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        ' Parameters are bound in the order given, as in ExecuteStart, but Nothing values are
        ' passed unchanged; the Using block disposes the adapter after the fill.
        Using da As New OleDbDataAdapter(sql, conSoftStart)
            For Each value As Object In values
                da.SelectCommand.Parameters.AddWithValue("?", value)
            Next
            da.Fill(table)
        End Using
        Return table
    End Function

    Private Sub loadindividual(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            ' The values array is passed straight on as GetTableStart's parameter list. When no
            ' row matches, every field keeps what it showed before.
            mytable = GetTableStart(strsql, values)
            If mytable.Rows.Count > 0 Then
                txtUserId.Text = mytable.Rows(0).Item("UserId").ToString
                txtUserName.Text = mytable.Rows(0).Item("UserName").ToString
                txtMobileNo.Text = mytable.Rows(0).Item("MobileNo").ToString
                cboCategory.Text = mytable.Rows(0).Item("Category").ToString
                txtPassword1.Text = mytable.Rows(0).Item("Password1").ToString
                txtPassword2.Text = mytable.Rows(0).Item("Password2").ToString
                ' An empty LockingDate leaves the picker at its previous value.
                If mytable.Rows(0).Item("LockingDate").ToString <> "" Then dtpLockingDate.Value = CDate(mytable.Rows(0).Item("LockingDate").ToString)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillgrid()
        Try
            mytable = getSQLResultStart("select UserId,UserName,MobileNo,Category,LockingDate from tblUserMaster order by UserId", False)
            gridView.DataSource = mytable
            ' One width per selected column, in the same order.
            Dim a() As Integer = {90, 200, 110, 90, 110}
            SetGridColWidth(mytable, gridView, a, "tblUserMaster")
            gridView.ReadOnly = True
            gridView.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Submit()
        Try
            If flagInsert = True Then
                ' The id is generated again at save time rather than reusing the one cmdNew
                ' showed, so the stored id follows the max at that moment.
                AutoCode()
                ' Placeholder order matches the column list; DeleteMode is written as 'N' for a
                ' new user and dateTime1 records the save time.
                ExecuteStart("Insert into tblUserMaster(UserId,UserName,MobileNo,Category,Password1,Password2,LockingDate,DeleteMode,dateTime1) values(?,?,?,?,?,?,?,'N',?)", _
                             txtUserId.Text, txtUserName.Text, txtMobileNo.Text, cboCategory.Text, txtPassword1.Text, txtPassword2.Text, dtpLockingDate.Value.Date, Now)
                ' A new user starts with no rights; they are given in frmUserRights.
                If Val(GetTableStart("Select Count(UserId) from tblUserRights where UserId=?", txtUserId.Text).Rows(0).Item(0).ToString) = 0 Then ExecuteStart("Insert into tblUserRights (UserId) values(?)", txtUserId.Text)
                lblMsg.Text = "Save Successfully."
            ElseIf flagUpdate = True Then
                ' UserId is the last parameter because it fills the WHERE placeholder after the
                ' seven SET placeholders.
                ExecuteStart("Update tblUserMaster set UserName=?,MobileNo=?,Category=?,Password1=?,Password2=?,LockingDate=?,dateTime1=? where UserId=?", _
                             txtUserName.Text, txtMobileNo.Text, cboCategory.Text, txtPassword1.Text, txtPassword2.Text, dtpLockingDate.Value.Date, Now, txtUserId.Text)
                lblMsg.Text = "Update Successfully."
            End If
            flagInsert = False
            flagUpdate = False
            OnlyRead(True)
            cmdSave.Enabled = False
            ' After either save, each button comes back only where its matching right is not
            ' "False", and Save stays off until New or Update is pressed again.
            cmdNew.Enabled = (UserNew <> "False")
            cmdUpdate.Enabled = (UserUpdate <> "False")
            cmdDelete.Enabled = (UserDelete <> "False")
            ' Refilling the search list shows its first user, so the saved one is shown again.
            Var1 = txtUserId.Text
            FillComboStart(cboSearch, conSoftStart, "select UserName from tblUserMaster order by UserName", "UserName", "")
            loadindividual("select * from tblUserMaster where UserId=?", Var1)
            If UserGrid <> "False" Then fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        flagInsert = True
        flagUpdate = False
        ' A provisional id is shown now; Submit generates it again on save.
        AutoCode()
        txtUserName.Text = ""
        txtMobileNo.Text = ""
        cboCategory.Text = "User"
        txtPassword1.Text = ""
        txtPassword2.Text = ""
        ' The locking date defaults to the value of dtpFYear2 on the main menu form.
        dtpLockingDate.Value = MDIForm2.dtpFYear2.Value
        OnlyRead(False)
        cmdSave.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        lblMsg.Text = ""
        txtUserName.Focus()
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' Update needs a loaded user; the id itself stays fixed and serves as the WHERE key in
        ' Submit.
        If txtUserId.Text = "" Then Exit Sub
        flagUpdate = True
        flagInsert = False
        OnlyRead(False)
        cmdSave.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        lblMsg.Text = ""
        txtUserName.Focus()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Checks run in this order and stop at the first failure; Password2 and the mobile number
        ' may stay empty.
        If txtUserName.Text = "" Then
            MsgBox("Please enter User Name.")
            txtUserName.Focus()
            Exit Sub
        End If
        If txtPassword1.Text = "" Then
            MsgBox("Please enter Password.")
            txtPassword1.Focus()
            Exit Sub
        End If
        If cboCategory.Text = "" Then
            MsgBox("Please select Category.")
            cboCategory.Focus()
            Exit Sub
        End If
        ' frmLogin2 finds the user by name, so a name is kept once.
        If Val(GetTableStart("select count(UserId) from tblUserMaster where UserName=? and UserId<>?", txtUserName.Text, txtUserId.Text).Rows(0).Item(0).ToString) > 0 Then
            MsgBox("User Name already exists.")
            txtUserName.Focus()
            Exit Sub
        End If
        Submit()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If txtUserId.Text = "" Then Exit Sub
        ' The first user is the administrator that frmLogin2 and frmImportData keep.
        If txtUserId.Text = "U0000001" Or txtUserId.Text = UserId Then
            MsgBox("This user can not be deleted.")
            Exit Sub
        End If
        ' The confirmation is asked only when DeleteAlert is "True"; otherwise deletion goes ahead
        ' at once.
        If DeleteAlert = "True" Then
            If MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        Try
            ' Rights rows go first, then the master row, and the form then shows U0000001, which
            ' this handler never deletes.
            ExecuteStart("Delete from tblUserRights where UserId=?", txtUserId.Text)
            ExecuteStart("Delete from tblUserMaster where UserId=?", txtUserId.Text)
            loadindividual("select * from tblUserMaster where UserId='U0000001'")
            FillComboStart(cboSearch, conSoftStart, "select UserName from tblUserMaster order by UserName", "UserName", "")
            If UserGrid <> "False" Then fillgrid()
            lblMsg.Text = "Delete successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>The user shown is the one whose rights frmUserRights edits.</summary>
    Private Sub cmdRights_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRights.Click
        If txtUserId.Text = "" Then Exit Sub
        ' UserIdForRights carries the shown id to frmUserRights, whose default instance opens
        ' under the same MDI parent.
        UserIdForRights = txtUserId.Text
        frmUserRights.MdiParent = Me.MdiParent
        frmUserRights.Show()
        frmUserRights.BringToFront()
    End Sub

    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        fillgrid()
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        ' Column 0 of the grid is UserId, as fillgrid selects it first; nothing happens on an
        ' empty grid.
        If gridView.VisibleRowCount > 0 Then
            loadindividual("select * from tblUserMaster where UserId=?", gridView.Item(gridView.CurrentRowIndex, 0).ToString)
        End If
    End Sub

    Private Sub cboSearch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        ' Lookup by name finds one user because cmdSave rejects a name already held by another id.
        loadindividual("select * from tblUserMaster where UserName=?", cboSearch.Text)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' With ExitAlert "True" the form closes only if Answer is Yes after MsgExitWindow;
        ' otherwise it closes at once.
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

End Class
