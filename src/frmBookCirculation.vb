' Records library book loans for students and employees in tblBookCirculation, and keeps
' tblBookMaster's Available flag and tblBookReservation's Reserved flag in step with each issue,
' deletion and return. Staff pick a category, then press Enter in the user-number box and then in
' the accession-number box. Those handlers pad bare numbers with a prefix letter, check
' registration, the issue limit, availability and reservations, and finally call Save. The
' form-level flags flagInsert and flagRenewal decide whether Save inserts or updates and which
' message it shows. Every SQL statement goes through ParamCommand, which binds values by position,
' so the order of values must match the order of the ? placeholders.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Public Class frmBookCirculation
    ''' <summary>
    ''' Set by GridClick to the grid row index that was last loaded into the form.
    ''' </summary>
    Dim rowcounter As Integer
    ''' <summary>
    ''' Shared scratch text. AutoCode leaves the new issue number in it, and the late-day code keeps
    ''' the first character of the day count in it. The key handlers declare their own local var,
    ''' which hides this field inside them.
    ''' </summary>
    Dim var As String
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' True only after New, so Save inserts a row. Update, a grid pick and Load set it False, so
    ''' Save updates the row whose IssueNo is in txtIssueNo.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    ''' <summary>
    ''' Holds, as text, the count of unreturned issues for the current user, filled by NoOfBook and
    ''' compared with NoofBookAllow.
    ''' </summary>
    Dim NoOfBooks As String
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String
    ''' <summary>
    ''' Set by cmdRenewal_Click. While it is True, CmdNew_Click saves at once and Save reports a
    ''' renewal. Save sets it back to False after it writes.
    ''' </summary>
    Dim flagRenewal As Boolean = False
    ''' <summary>
    ''' Shared by every KeyDown/KeyPress pair. KeyDown fires first and sets it for keys that are not
    ''' digits, numpad digits or Backspace, and the matching KeyPress then swallows that character.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Written to the Renewal column: "1" for a first issue and "2" for an issue made by renewal.
    ''' cmdRenewal_Click refuses to renew an issue that already holds "2".
    ''' </summary>
    Dim Renewal As String = "1"
    Dim reportdaStudent As OleDbDataAdapter

    ''' <summary>
    ''' Load shows the highest existing issue. MaxCode puts its number in txtIssueNo and
    ''' loadindividual fills the form from that row, or clears the form when the table is empty.
    ''' NoofBookAllow is set to "2" here, and txtUserNo_KeyDown uses it as the limit on books a user
    ''' may hold.
    ''' </summary>
    Private Sub frmBookCirculation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MaxCode()
        loadindividual("select * from tblBookCirculation where IssueNo=? ", txtIssueNo.Text)
        cmdSave.Enabled = False
        flagInsert = False
        cmdClose.Visible = False
        lblMsg.Text = ""
        dtpRDate.Value = Today
        cboCategory.Text = "Student"
        NoofBookAllow = "2"
        cmdNew.Focus()
    End Sub
    ''' <summary>
    ''' True locks the two boxes that start an issue. Save and cmdOut2 lock them, and New and Update
    ''' unlock them.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtUserNo.ReadOnly = status
        txtAccessionNo.ReadOnly = status
    End Sub
    ''' <summary>
    ''' Turns the issue date, the due date and the reservation picker on only while a record is
    ''' being edited.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        dtpDated.Enabled = status
        dtpDueDate.Enabled = status
        cboReservation.Enabled = status
    End Sub

    ''' <summary>
    ''' Puts the largest IssueNo into txtIssueNo, or an empty string when the table has no rows and
    ''' Max returns DBNull. AutoCode pads every number to a fixed width, so text order here matches
    ''' numeric order.
    ''' </summary>
    Private Sub MaxCode()
        strQuery = "Select max(IssueNo) from tblBookCirculation "
        Dim mytable As New DataSet
        Dim mycommand As New OleDbCommand(strQuery, conSoft)
        Dim myadapter As New OleDbDataAdapter(mycommand)
        myadapter.Fill(mytable)
        txtIssueNo.Text = IIf(IsDBNull(mycommand.ExecuteScalar), "", mycommand.ExecuteScalar)
    End Sub
    ''' <summary>
    ''' Builds the next issue number from the current maximum. For example, a maximum of "I0000041"
    ''' loses its first character to give "0000041". Adding 1 converts it to 42, which is formatted
    ''' as "0000042" and returned as "I0000042". An empty table starts at "I0000001".
    ''' </summary>
    Private Function AutoCode() As String
        strQuery = "Select max(IssueNo) from tblBookCirculation "
        Dim mytable As New DataSet
        Dim mycommand As New OleDbCommand(strQuery, conSoft)
        Dim myadapter As New OleDbDataAdapter(mycommand)
        myadapter.Fill(mytable)
        Dim tmp As String
        tmp = IIf(IsDBNull(mycommand.ExecuteScalar), "", mycommand.ExecuteScalar)
        If tmp = "" Then
            var = "I0000001"
        Else
            var = mytable.Tables(0).Rows(0).Item(0)
            Dim code As String
            ' Mid drops the one-letter prefix. A length past the end of the string simply returns
            ' the rest.
            code = Mid(var, 2, var.Length)
            ' With late binding, the digit string is converted to a number before the addition, so
            ' var holds the incremented value as text, such as "42".
            var = code + 1
            code = Format((CType(var, Integer)), "0000000")
            var = "I" & code
        End If
        myadapter.Dispose()
        mytable.Dispose()
        mycommand.Dispose()
        Return var
    End Function

    ''' <summary>
    ''' Creates a command on conSoft with one positional parameter per value. OleDb ignores
    ''' parameter names and fills each ? from left to right, so the values must follow the
    ''' placeholder order in sql. The caller owns and disposes the command.
    ''' </summary>
    Private Function ParamCommand(ByVal sql As String, ByVal ParamArray values() As Object) As OleDbCommand
        Dim command As New OleDbCommand(sql, conSoft)
        For Each value As Object In values
            command.Parameters.AddWithValue("?", value)
        Next
        Return command
    End Function

    ''' <summary>
    ''' Runs a statement that returns no rows and disposes the command. Any database error goes up
    ''' to the caller's Try block.
    ''' </summary>
    Private Sub ExecuteParams(ByVal sql As String, ByVal ParamArray values() As Object)
        Using command As OleDbCommand = ParamCommand(sql, values)
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Returns True only when the scalar result is a number above zero. An empty result or DBNull
    ''' counts as False, so a count query with no matches gives False.
    ''' </summary>
    Private Function CountExists(ByVal sql As String, ByVal ParamArray values() As Object) As Boolean
        Using command As OleDbCommand = ParamCommand(sql, values)
            Dim result As Object = command.ExecuteScalar()
            Return result IsNot Nothing AndAlso Not IsDBNull(result) AndAlso CInt(result) > 0
        End Using
    End Function

    ''' <summary>
    ''' Writes the issue in the form, then marks the book as issued. The title and name boxes are
    ''' filled only when loadBook and loadUser find a row, so an empty box means the lookup failed
    ''' and nothing is written.
    ''' </summary>
    Private Sub Save()
        Try
            If txtTittle.Text = "" Then
                MsgBox("This book is not available.")
                txtAccessionNo.Focus()
                Exit Sub
            End If
            If txtName.Text = "" Then
                MsgBox("This User is not registered.")
                txtUserNo.Focus()
                Exit Sub
            End If
            Dim values() As Object = Nothing
            ' The two value arrays list their items in the same order as the placeholders of their
            ' own statements. The update keys on IssueNo, which comes last.
            If flagInsert = True Then
                strQuery = "insert into tblBookCirculation(UIdNew,UNameNew,IssueNo,Dated,DueDate,UserNo,Name,AccessionNo,Tittle,Author,AlmirahNo,Renewal,Category) values(?,?,?,?,?,?,?,?,?,?,?,?,?)"
                values = New Object() {UserId, UserName, txtIssueNo.Text, dtpDated.Text, dtpDueDate.Text, txtUserNo.Text, txtName.Text, txtAccessionNo.Text, txtTittle.Text, txtAuthor.Text, txtAlmirahNo.Text, Renewal, cboCategory.Text}
            ElseIf flagInsert = False Then
                strQuery = "update tblBookCirculation set UIdUpdate=?, Dated=?,DueDate=?,UserNo=?,Name=?,AccessionNo=?,Tittle=?,Author=?,AlmirahNo=?,Renewal=?,Category=? where IssueNo=?  "
                values = New Object() {UserId, dtpDated.Text, dtpDueDate.Text, txtUserNo.Text, txtName.Text, txtAccessionNo.Text, txtTittle.Text, txtAuthor.Text, txtAlmirahNo.Text, Renewal, cboCategory.Text, txtIssueNo.Text}
            End If
            ExecuteParams(strQuery, values)

            ' This runs after both an insert and an update. It marks the book unavailable and
            ' closes any reservation this user held for this book, because the issue fulfils that
            ' reservation.
            ExecuteParams("Update tblBookMaster set Available='N' where AccessionNo=? ", txtAccessionNo.Text)
            ExecuteParams("Update tblBookReservation set Reserved='N' where  userNo=? and AccessionNo=? ", txtUserNo.Text, txtAccessionNo.Text)

            ' Returns the buttons and entry boxes to browse mode, the same state cmdOut2 restores.
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            gridView.Visible = False
            cmdClose.Visible = False
            OnlyRead(True)
            EnabledTruePanel1(False)
            If flagInsert = True Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            Else
                lblMsg.Text = "Update Successfully."
                cmdUpdate.Focus()
            End If

            ' The renewal message replaces the insert message, because a renewal also runs through
            ' the insert path.
            If flagRenewal = True Then
                lblMsg.Text = "Renewal Successfully."
            End If
            flagRenewal = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the grid's current row into the form. Column 1 is IssueNo because fillgrid's query
    ''' lists EntryBy first and IssueNo second. flagInsert is cleared so that a later Save updates
    ''' this row.
    ''' </summary>
    Private Sub GridClick()
        ' An empty grid has no current row to read, so nothing happens.
        If gridView.VisibleRowCount > 0 Then
            Dim rowindex As Integer = gridView.CurrentRowIndex
            rowcounter = rowindex
            strQuery = "select * from tblBookCirculation where IssueNo =? "
            loadindividual(strQuery, gridView.Item(rowindex, 1).ToString())
            flagInsert = False
        End If
    End Sub
    ''' <summary>
    ''' Binds every circulation row, ordered by IssueNo, to the grid. Each width in ColumnWidth
    ''' applies to the selected column in the same position, so the query's columns and the array
    ''' must change together.
    ''' </summary>
    Private Sub fillgrid()
        Try
            strQuery = "select UNameNew as [EntryBy],IssueNo,Category,Dated,DueDate,UserNo,Name,AccessionNo,Tittle,Author,AlmirahNo,Renewal,Received from tblBookCirculation order by IssueNo "
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            Dim ColumnWidth() As Integer = {100, 100, 100, 100, 100, 100, 200, 100, 200, 100, 100, 100, 100}
            SetGridColWidth(mytable, gridView, ColumnWidth, "Ralridex")
            gridView.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' After the user confirms, deletes the issue in txtIssueNo and marks its book available again.
    ''' The form then shows the newest remaining issue. CmdDelete_Click already refuses issues that
    ''' are marked received.
    ''' </summary>
    Private Sub delete()
        Try
            Dim answer As DialogResult = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If answer = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            strQuery = "Delete * from tblBookCirculation where IssueNo=?  "
            ExecuteParams(strQuery, txtIssueNo.Text)
            ExecuteParams("Update tblBookMaster set Available='Y' where AccessionNo=? ", txtAccessionNo.Text)
            MaxCode()
            loadindividual("select * from tblBookCirculation where IssueNo=? ", txtIssueNo.Text)
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Overload with no parameters, for SQL that has no ? placeholders.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        loadindividual(strsql, New Object() {})
    End Sub
    ''' <summary>
    ''' Fills the form from the first row the query returns, using the IssueNo bound to the ?
    ''' placeholder. A DBNull column becomes an empty string through ToString. When no row matches,
    ''' the text boxes and the category are cleared, but both date pickers keep their old values.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim Mydata As New DataSet
            Dim myadapter As OleDbDataAdapter
            Dim index As DataRow
            With Mydata
                .Clear()
            End With
            myadapter = New OleDbDataAdapter(ParamCommand(strsql, values))
            myadapter.Fill(Mydata, "tblBookCirculation")
            If Mydata.Tables("tblBookCirculation").Rows.Count > 0 Then
                index = Mydata.Tables("tblBookCirculation").Rows(0)
                txtIssueNo.Text = index("IssueNo").ToString
                dtpDated.Text = index("Dated").ToString
                dtpDueDate.Text = index("DueDate").ToString
                txtUserNo.Text = index("UserNo").ToString
                txtName.Text = index("Name").ToString
                txtAccessionNo.Text = index("AccessionNo").ToString
                txtTittle.Text = index("Tittle").ToString
                txtAuthor.Text = index("Author").ToString
                txtAlmirahNo.Text = index("AlmirahNo").ToString
                txtLDays.Text = index("LDays").ToString
                txtLFine.Text = index("LFine").ToString
                cboCategory.Text = index("Category").ToString
                myadapter.Dispose()
                Mydata.Dispose()
            Else
                txtIssueNo.Text = ""
                txtUserNo.Text = ""
                txtName.Text = ""
                txtAccessionNo.Text = ""
                txtTittle.Text = ""
                txtAuthor.Text = ""
                txtAlmirahNo.Text = ""
                txtLDays.Text = ""
                txtLFine.Text = ""
                cboCategory.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub loadBook(ByVal strsql As String)
        loadBook(strsql, New Object() {})
    End Sub
    ''' <summary>
    ''' Fills the book boxes from tblBookMaster, with the Author1 column going into txtAuthor. When
    ''' no row matches, the four boxes are cleared. Save and txtAccessionNo_KeyDown read an empty
    ''' title as "book not available".
    ''' </summary>
    Private Sub loadBook(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim Mydata As New DataSet
            Dim myadapter As OleDbDataAdapter
            Dim index As DataRow
            With Mydata
                .Clear()
            End With
            myadapter = New OleDbDataAdapter(ParamCommand(strsql, values))
            myadapter.Fill(Mydata, "tblBookMaster")
            If Mydata.Tables("tblBookMaster").Rows.Count > 0 Then
                index = Mydata.Tables("tblBookMaster").Rows(0)
                txtAccessionNo.Text = index("AccessionNo").ToString
                txtTittle.Text = index("Tittle").ToString
                txtAuthor.Text = index("Author1").ToString
                txtAlmirahNo.Text = index("AlmirahNo").ToString
                myadapter.Dispose()
                Mydata.Dispose()
            Else
                txtAccessionNo.Text = ""
                txtTittle.Text = ""
                txtAlmirahNo.Text = ""
                txtAuthor.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Switches to insert mode with a fresh number from AutoCode and today's date. For either
    ''' category the due date is the issue date plus LateFineLibraryDays days, so a value of 14
    ''' gives a due date 14 days after the issue.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        txtIssueNo.Text = AutoCode()
        dtpDated.Text = Today
        OnlyRead(False)
        EnabledTruePanel1(True)
        If cboCategory.Text = "Student" Then
            dtpDueDate.Value = DateAdd(DateInterval.Day, LateFineLibraryDays, dtpDated.Value)
        Else
            dtpDueDate.Value = DateAdd(DateInterval.Day, LateFineLibraryDays, dtpDated.Value)
        End If
        flagInsert = True

        ' On a renewal, the user and book loaded from the old issue stay on screen and are saved
        ' at once as a new issue with Renewal "2".
        If flagRenewal = True Then
            Renewal = "2"
            CmdSave_Click(Me, e)
        Else
            ' A normal new issue clears the entry boxes and waits for a user number.
            Renewal = "1"
            txtUserNo.Text = ""
            txtName.Text = ""
            txtAccessionNo.Text = ""
            txtTittle.Text = ""
            txtAuthor.Text = ""
            txtAlmirahNo.Text = ""
            txtUserNo.Focus()
        End If
    End Sub

    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Call Save()
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' An issue marked received cannot be deleted. Deleting it would mark its book available again
    ''' even though it may have been issued since.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If CountExists("select count(IssueNo) from tblBookCirculation where  IssueNo = ? and Received='Y' ", txtIssueNo.Text) Then
            MsgBox("Sorry! This book have already received.")
            Exit Sub
        Else
            Call delete()
        End If
    End Sub

    ''' <summary>
    ''' Applies the same received check as delete, then opens the current record for editing.
    ''' Because flagInsert is False, Save updates the row by IssueNo.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If CountExists("select count(IssueNo) from tblBookCirculation where  IssueNo = ? and Received='Y' ", txtIssueNo.Text) Then
            MsgBox("Sorry! This book have already received.")
            Exit Sub
        Else
            flagInsert = False
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True
            OnlyRead(False)
            EnabledTruePanel1(True)
            lblMsg.Text = ""
            txtAlmirahNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' While the grid is open, Esc is tied to cmdClose, so it hides the grid instead of closing the
    ''' form. cmdClose_Click gives Esc back to cmdExit.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        Me.CancelButton = cmdClose
        lblMsg.Text = ""
        Call fillgrid()
        gridView.Focus()
    End Sub

    Private Sub gridView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.Click
        Call GridClick()
    End Sub

    ''' <summary>
    ''' Handling both Click and CurrentCellChanged means moving through the grid with the keyboard
    ''' also loads each row.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        Call GridClick()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        Me.CancelButton = cmdExit
    End Sub

    ''' <summary>
    ''' Leaves edit mode only when an edit is in progress. The fields are not reloaded, so unsaved
    ''' text stays on screen.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        If cmdSave.Enabled = True Then
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            OnlyRead(True)
            EnabledTruePanel1(False)
        End If
    End Sub

    ''' <summary>
    ''' Only digit keys without Shift, numpad digits and Backspace pass the filter. Every other key,
    ''' letters included, sets nonNumberEntered, so the KeyPress handler swallows it and typed
    ''' entries are normally bare numbers. Enter then validates the book and saves the issue.
    ''' </summary>
    Private Sub txtAccessionNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAccessionNo.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 AndAlso Not e.Shift) OrElse (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9)) Then
            If Not (e.KeyCode = Keys.Back) Then
                nonNumberEntered = True
            End If
        End If
        Dim var As String
        ' Runs on every key, before the Enter check, so the prefix test below sees upper case.
        txtAccessionNo.Text = UCase(txtAccessionNo.Text)
        If e.KeyCode = Keys.Enter Then
            If txtAccessionNo.Text = "" Then
                MsgBox("Please enter AccessionNo.")
                Exit Sub
            End If
            ' A bare number gets the book prefix and six digits, so 42 becomes "B000042". Text
            ' that already starts with B is used as it is.
            var = Mid(txtAccessionNo.Text, 1, 1)
            If Not var = "B" Then
                txtAccessionNo.Text = "B" & Format((CInt(txtAccessionNo.Text)), "000000")
            End If
            ' There are three checks in order: the book exists with Status 'Show', it is marked
            ' available, and no other user holds an active reservation on it.
            If Not CountExists("select count(AccessionNo) from tblBookMaster where  AccessionNo = ?  and Status ='Show'", txtAccessionNo.Text) Then
                MsgBox("This Book is not available")
                txtAccessionNo.Focus()
                Exit Sub
            End If
            If Not CountExists("select count(AccessionNo) from tblBookMaster where  AccessionNo = ? and Status ='Show'   and Available='Y'", txtAccessionNo.Text) Then
                MsgBox("This Book is already issued.")
                txtAccessionNo.Focus()
                Exit Sub
            End If
            ' The empty Then branch lets the issue go ahead when no other user's reservation
            ' exists. Otherwise the user must confirm, and the default button is No.
            If Not CountExists("select count(AccessionNo) from tblBookReservation where  AccessionNo = ? and  UserNo<>? and Reserved ='Y'  ", txtAccessionNo.Text, txtUserNo.Text) Then
            Else
                MsgBox("This Book is already reserved.")
                Answer = MessageBox.Show("This book is already reserved. Do you want to Issue?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If Answer = Windows.Forms.DialogResult.No Then
                    txtAccessionNo.Focus()
                    Exit Sub
                End If
            End If
            ' The book fields are filled from the master record and the issue is saved at once. An
            ' empty title after the lookup stops the save.
            loadBook("select * from tblBookMaster where AccessionNo=? ", txtAccessionNo.Text)
            If txtTittle.Text = "" Then
                MsgBox("This Book is not Available.")
                txtAccessionNo.Focus()
                Exit Sub
            End If
            CmdSave_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Enter looks up the user in the table for the chosen category. Students are matched on
    ''' tblAdmission.AdmNo with an "A" prefix, and everyone else on tblEmployee.Id with an "E"
    ''' prefix. A bare number is padded to seven digits, so 315 becomes "A0000315".
    ''' </summary>
    Private Sub txtUserNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserNo.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 AndAlso Not e.Shift) OrElse (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9)) Then
            If Not (e.KeyCode = Keys.Back) Then
                nonNumberEntered = True
            End If
        End If
        Dim var As String
        txtUserNo.Text = UCase(txtUserNo.Text)
        If e.KeyCode = Keys.Enter Then
            If txtUserNo.Text = "" Then
                MsgBox("Please enter UserNo.")
                Exit Sub
            End If
            var = Mid(txtUserNo.Text, 1, 1)
            If cboCategory.Text = "Student" Then
                If var = "A" Then
                    loadUser("select * from tblAdmission where AdmNo=?", txtUserNo.Text)
                Else
                    txtUserNo.Text = "A" & Format((CInt(txtUserNo.Text)), "0000000")
                    loadUser("select * from tblAdmission where AdmNo=?", txtUserNo.Text)
                End If
            Else
                If var = "E" Then
                    loadEmployeeUser("select * from tblEmployee where Id=?", txtUserNo.Text)
                Else
                    txtUserNo.Text = "E" & Format((CInt(txtUserNo.Text)), "0000000")
                    loadEmployeeUser("select * from tblEmployee where Id=?", txtUserNo.Text)
                End If
            End If
            ' Counts the user's unreturned issues. With NoofBookAllow at "2", a user who already
            ' holds two books is stopped here, before the registration check below.
            NoOfBook()
            If cboCategory.Text = "Student" Then
                If Val(NoOfBooks) = Val(NoofBookAllow) Then
                    MsgBox("Sorry ! This candidate have already issued maximum book")
                    txtUserNo.Focus()
                    Exit Sub
                End If
            Else
                If Val(NoOfBooks) = Val(NoofBookAllow) Then
                    MsgBox("Sorry ! This Person have already issued maximum book")
                    txtUserNo.Focus()
                    Exit Sub
                End If
            End If

            ' loadUser and loadEmployeeUser leave txtName empty when no row matches the number.
            If txtName.Text = "" Then
                MsgBox("This User is not registered.")
                txtUserNo.Focus()
                Exit Sub
            End If

            ' A user with an active reservation is sent to cboReservation to pick the reserved
            ' book, instead of going on to the accession box.
            If CountExists("select count(UserNo) from tblBookReservation where  UserNo = ? and Reserved='Y'", txtUserNo.Text) Then
                MsgBox("This candidate have reserved book.")
                cboReservation.Focus()
                Exit Sub
            End If
            txtAccessionNo.Focus()
        End If
    End Sub
    Private Sub loadUser(ByVal strsql As String)
        loadUser(strsql, New Object() {})
    End Sub
    ''' <summary>
    ''' Puts the student's Name from the first matching tblAdmission row into txtName, or clears
    ''' txtName when none matches.
    ''' </summary>
    Private Sub loadUser(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim Mydata As New DataSet
            Dim myadapter As OleDbDataAdapter
            Dim index As DataRow
            With Mydata
                .Clear()
            End With
            myadapter = New OleDbDataAdapter(ParamCommand(strsql, values))
            myadapter.Fill(Mydata, "tblAdmission")
            If Mydata.Tables("tblAdmission").Rows.Count > 0 Then
                index = Mydata.Tables("tblAdmission").Rows(0)
                txtName.Text = index("Name").ToString
                myadapter.Dispose()
                Mydata.Dispose()
            Else
                txtName.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub loadEmployeeUser(ByVal strsql As String)
        loadEmployeeUser(strsql, New Object() {})
    End Sub
    ''' <summary>
    ''' Puts the employee's Name from the first matching tblEmployee row into txtName, or clears
    ''' txtName when none matches.
    ''' </summary>
    Private Sub loadEmployeeUser(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim Mydata As New DataSet
            Dim myadapter As OleDbDataAdapter
            Dim index As DataRow
            With Mydata
                .Clear()
            End With
            myadapter = New OleDbDataAdapter(ParamCommand(strsql, values))
            myadapter.Fill(Mydata, "tblEmployee")
            If Mydata.Tables("tblEmployee").Rows.Count > 0 Then
                index = Mydata.Tables("tblEmployee").Rows(0)
                txtName.Text = index("Name").ToString
                myadapter.Dispose()
                Mydata.Dispose()
            Else
                txtName.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' A filter like the others, but it also lets the numpad decimal key through and does not check
    ''' Shift. Enter moves focus to the title box.
    ''' </summary>
    Private Sub txtSecurityMoney_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9)) Then
            If Not (e.KeyCode = Keys.Back) Then
                If Not e.KeyCode = Keys.Decimal Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtTittle.Focus()
        End If
    End Sub

    Private Sub txtSecurityMoney_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtLateFine_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLFine.LostFocus
        If Not txtLFine.Text = "" AndAlso IsNumeric(txtLFine.Text) Then
            ' Normalises the fine to two decimals. An empty or non-numeric box is left as it is.
            txtLFine.Text = Format(CDec(txtLFine.Text), "0.00")
        End If
    End Sub

    ''' <summary>
    ''' Finds an open issue to receive. Input that starts with I, or is not numeric, is used as it
    ''' is. A bare number is padded, so 57 becomes "I0000057". Issues already received are refused.
    ''' For non-students the late days run from the due date to the return date, and the fine is
    ''' days times LateFineLibrary. For example, three days late at a rate of 5 gives "15.00".
    ''' Students always get zero.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        txtSearchIssueNo.Text = UCase(txtSearchIssueNo.Text)
        If txtSearchIssueNo.Text = "" Then
            MsgBox("Please enter Issue No.")
            txtSearchIssueNo.Focus()
            Exit Sub
        End If
        Dim prefix As String = Mid(txtSearchIssueNo.Text, 1, 1)
        ' Non-numeric text must take this branch, because CInt in the other branch would fail on
        ' it.
        If prefix = "I" OrElse Not IsNumeric(txtSearchIssueNo.Text) Then
            If CountExists("select count(IssueNo) from tblBookCirculation where  IssueNo = ? and Received ='Y' ", txtSearchIssueNo.Text) Then
                MsgBox("Sorry! This book have already received.")
                txtSearchIssueNo.Focus()
                Exit Sub
            End If
            loadindividual("select * from tblBookCirculation where IssueNo=?", txtSearchIssueNo.Text)
            If Not cboCategory.Text = "Student" Then
                ' DateDiff is negative for an early return. The check on the leading "-" sets that
                ' case to 0 days, so no negative fine is computed.
                txtLDays.Text = DateDiff(DateInterval.Day, dtpDueDate.Value, dtpRDate.Value)
                var = Mid(txtLDays.Text, 1, 1)
                If var = "-" Then
                    txtLDays.Text = "0"
                End If
                txtLFine.Text = (Val(txtLDays.Text) * Val(LateFineLibrary))
                txtLFine.Text = Format(CDec(txtLFine.Text), "0.00")
            Else
                txtLDays.Text = "0"
                txtLFine.Text = "0.00"
            End If
        Else
            txtSearchIssueNo.Text = "I" & Format((CInt(txtSearchIssueNo.Text)), "0000000")
            If CountExists("select count(IssueNo) from tblBookCirculation where  IssueNo = ? and Received ='Y' ", txtSearchIssueNo.Text) Then
                MsgBox("Sorry! This book have already received.")
                txtSearchIssueNo.Focus()
                Exit Sub
            End If
            loadindividual("select * from tblBookCirculation where IssueNo=?", txtSearchIssueNo.Text)
            If Not cboCategory.Text = "Student" Then
                txtLDays.Text = DateDiff(DateInterval.Day, dtpDueDate.Value, dtpRDate.Value)
                var = Mid(txtLDays.Text, 1, 1)
                If var = "-" Then
                    txtLDays.Text = "0"
                End If
                txtLFine.Text = (Val(txtLDays.Text) * Val(LateFineLibrary))
                txtLFine.Text = Format(CDec(txtLFine.Text), "0.00")
            Else
                txtLDays.Text = "0"
                txtLFine.Text = "0.00"
            End If
        End If
        ' An empty name after the load means no issue matched the number typed.
        If txtName.Text = "" Then
            MsgBox("This Isuue No is not Valid.")
            txtSearchIssueNo.Focus()
            Exit Sub
        Else
        End If
    End Sub

    ''' <summary>
    ''' Uses the same digit filter as the other boxes. Enter runs the search.
    ''' </summary>
    Private Sub txtSearchIssueNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchIssueNo.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 AndAlso Not e.Shift) OrElse (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9)) Then
            If Not (e.KeyCode = Keys.Back) Then
                nonNumberEntered = True
            End If
        End If
        If (e.KeyCode = Keys.Enter) Then
            cmdSearch_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Renews the current issue once. An issue that is already received, or is already a renewal,
    ''' is refused. The old row is closed with Received 'Y', and the book stays marked unavailable.
    ''' Then New in renewal mode saves a new row for the same user and book, with a fresh number and
    ''' due date.
    ''' </summary>
    Private Sub cmdRenewal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRenewal.Click
        If CountExists("select count(IssueNo) from tblBookCirculation where  IssueNo = ? and Received ='Y' ", txtIssueNo.Text) Then
            MsgBox("Sorry! This book have already received.")
            txtSearchIssueNo.Focus()
            Exit Sub
        End If
        If CountExists("select count(IssueNo) from tblBookCirculation where  IssueNo = ? and Renewal ='2' ", txtIssueNo.Text) Then
            MsgBox("Sorry! This book can not renewal for this candidate ")
            txtSearchIssueNo.Focus()
            Exit Sub
        End If
        ExecuteParams("Update tblBookCirculation set Received='Y' where IssueNo=?  ", txtIssueNo.Text)

        flagRenewal = True
        CmdNew_Click(Me, e)

    End Sub

    Private Sub txtUserNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserNo.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Counts rows for the user in txtUserNo whose Received is 'N' and stores the count as text in
    ''' NoOfBooks. An error leaves the previous count in place.
    ''' </summary>
    Private Sub NoOfBook()
        Try
            strQuery = "select count(*) from tblBookCirculation where (UserNo=? and Received='N') "
            Using command As OleDbCommand = ParamCommand(strQuery, txtUserNo.Text)
                NoOfBooks = command.ExecuteScalar().ToString()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After the user confirms, closes the loaded issue. It records the return date and the late
    ''' days and fine shown on screen, then marks the book available again. Both the searched number
    ''' and the loaded number must not already be received.
    ''' </summary>
    Private Sub cmdReceived_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReceived.Click
        Answer = MessageBox.Show("Do you want to Receive?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Not Answer = Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        If txtIssueNo.Text = "" Then
            MsgBox("Sorry! This Issue No is not valid.")
            Exit Sub
        End If

        If CountExists("select count(IssueNo) from tblBookCirculation where  IssueNo = ? and Received ='Y' ", txtSearchIssueNo.Text) Then
            MsgBox("Sorry! This book have already received.")
            txtSearchIssueNo.Focus()
            Exit Sub
        Else
            If CountExists("select count(IssueNo) from tblBookCirculation where  IssueNo = ? and Received ='Y' ", txtIssueNo.Text) Then
                MsgBox("Sorry! This book have already received.")
                txtSearchIssueNo.Focus()
                Exit Sub
            Else
                ' LDays and LFine are saved as they stand in the boxes, as set by the search or by
                ' pressing Enter in txtLDays.
                strQuery = "Update tblBookCirculation set Received='Y', RDate=?,LDays=?,LFine=? where IssueNo=?  "
                ExecuteParams(strQuery, dtpRDate.Text, txtLDays.Text, txtLFine.Text, txtIssueNo.Text)

                strQuery = "Update tblBookMaster set Available='Y' where AccessionNo=? "
                ExecuteParams(strQuery, txtAccessionNo.Text)
                lblMsg.Text = "Received successfully."

            End If
        End If
    End Sub

    Private Sub txtSearchIssueNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchIssueNo.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtLDays_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLDays.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtAccessionNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAccessionNo.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter recomputes the late days and the fine the same way cmdSearch_Click does, then
    ''' moves focus to the Received button.
    ''' </summary>
    Private Sub txtLDays_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLDays.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 AndAlso Not e.Shift) OrElse (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9)) Then
            If Not (e.KeyCode = Keys.Back) Then
                nonNumberEntered = True
            End If
        End If
        If (e.KeyCode = Keys.Enter) Then
            If Not cboCategory.Text = "Student" Then
                txtLDays.Text = DateDiff(DateInterval.Day, dtpDueDate.Value, dtpRDate.Value)
                var = Mid(txtLDays.Text, 1, 1)
                If var = "-" Then
                    txtLDays.Text = "0"
                End If
                txtLFine.Text = (Val(txtLDays.Text) * Val(LateFineLibrary))
                txtLFine.Text = Format(CDec(txtLFine.Text), "0.00")
                cmdReceived.Focus()
            Else
                txtLDays.Text = "0"
                txtLFine.Text = "0.00"
                cmdReceived.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entering the category box first cancels any edit in progress, because the user prefix and
    ''' the lookup table depend on the category.
    ''' </summary>
    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cmdOut2_Click(Me, e)
        cboCategory.DroppedDown = True
    End Sub

    Private Sub cboCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCategory.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            cmdNew.Focus()
        End If
    End Sub

    Private Sub cmdPrint2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint2.Click
        Call Print()
    End Sub
    ''' <summary>
    ''' Builds one DataSet with two tables: QryCompany, holding every company row, and QryIssue,
    ''' holding the company rows joined with the issue in txtIssueNo. The DataSet is handed to the
    ''' first table of the CryIssue report, which is shown in frmReport and sent to the printer.
    ''' </summary>
    Private Sub Print()
        Try
            Dim rptDocument As New CryIssue
            Dim myds As DataSet
            Dim rptViewer As New frmReport
            strQuery = "SELECT * FROM tblCompany"
            strQuery1 = "SELECT * fROM tblCompany, tblBookCirculation  where  IssueNo=?"
            myds = New DataSet
            reportdaStudent = New OleDbDataAdapter(strQuery, conSoft)
            reportdaStudent.Fill(myds, "QryCompany")
            reportdaStudent.Dispose()
            Dim myAdapter As New OleDbDataAdapter(strQuery1, conSoft)
            ' The name given to this parameter is ignored. The value fills the single ? by
            ' position.
            myAdapter.SelectCommand.Parameters.AddWithValue("@IssueNo", txtIssueNo.Text)
            myAdapter.Fill(myds, "QryIssue")
            myAdapter.Dispose()
            myds.Dispose()
            rptDocument.Database.Tables(0).SetDataSource(myds)
            rptViewer.CRV1.ReportSource = rptDocument
            rptViewer.CRV1.RefreshReport()
            rptViewer.Show()
            rptViewer.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImage.Click
        Call Photo()
    End Sub
    ''' <summary>
    ''' Shows the admission photo for the number in txtUserNo. The first GetBytes call, given a
    ''' Nothing buffer, returns the stored length. The array is sized from that length, and the
    ''' second call copies the bytes into it. The bytes are then decoded as a Bitmap.
    ''' </summary>
    Private Sub Photo()
        Try
            dbSqlCommand = New OleDbCommand()
            dbSqlCommand.CommandText = "SELECT Photo1 FROM tblAdmission WHERE AdmNo = ?"
            dbSqlCommand.Parameters.AddWithValue("@AdmNo", txtUserNo.Text)
            dbSqlCommand.Connection = conSoft
            Using myData As OleDbDataReader = dbSqlCommand.ExecuteReader
            myData.Read()
            Dim Img As Long
            Dim ByteOfImage() As Byte
            Img = myData.GetBytes(0, 0, Nothing, 0, 0)
            ReDim ByteOfImage(CInt(Img))
            myData.GetBytes(0, 0, ByteOfImage, 0, CInt(Img))
            Dim theMemoryStream As MemoryStream = New MemoryStream(ByteOfImage)
            Dim PhoImg As Bitmap = New Bitmap(theMemoryStream)
            PictureBox11.BackgroundImageLayout = ImageLayout.Stretch
            PictureBox11.Image = PhoImg
            PictureBox11.Visible = True
            End Using
        Catch ex As Exception
            ' An error whose message is exactly "Specified cast is not valid." is reported as a
            ' missing photo and hides the picture box. Any other error shows its own message.
            If ex.Message = "Specified cast is not valid." Then
                MsgBox("Photo not available.")
                PictureBox11.Visible = False
            Else
                MsgBox(ex.Message)
            End If
        Finally
            dbSqlCommand.Dispose()
        End Try
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Rebuilds the list each time the box gets focus, so it shows only the current user's active
    ''' reservations, sorted by accession number.
    ''' </summary>
    Private Sub cboReservation_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReservation.GotFocus
        cboReservation.Items.Clear()
        Using command As OleDbCommand = ParamCommand("select AccessionNo from tblBookReservation Where  UserNo=? and Reserved='Y'  order by AccessionNo ", txtUserNo.Text)
            Using reader As OleDbDataReader = command.ExecuteReader()
                While reader.Read()
                    cboReservation.Items.Add(reader("AccessionNo").ToString())
                End While
            End Using
        End Using
        cboReservation.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter moves forward to the accession box, and the Left arrow moves back to the user box.
    ''' </summary>
    Private Sub cboReservation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboReservation.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            txtAccessionNo.Focus()
        ElseIf (e.KeyCode = Keys.Left) Then
            txtUserNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Picking a reserved book fills the book boxes. Pressing Enter in the accession box then
    ''' validates the book and issues it.
    ''' </summary>
    Private Sub cboReservation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReservation.SelectedIndexChanged
        loadBook("Select * from tblBookMaster where AccessionNo=?", cboReservation.Text)
    End Sub

    ''' <summary>
    ''' Reloads every IssueNo, highest first, each time the box gets focus.
    ''' </summary>
    Private Sub cboUpdate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.GotFocus
        FillCombo(cboUpdate, conSoft, "select IssueNo from tblBookCirculation order by IssueNo desc", "IssueNo", "")
        cboUpdate.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Loads the chosen issue into the form without changing flagInsert or the button state.
    ''' </summary>
    Private Sub cboUpdate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.SelectedIndexChanged
        loadindividual("Select * from tblBookCirculation where IssueNo=?", cboUpdate.Text)
    End Sub
End Class
