Imports System.Data.OleDb
Partial Public Class frmFeeStructure
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by txtHead_KeyDown and read by txtHead_KeyPress for the same keystroke. KeyDown fires
    ''' before KeyPress, so the value set here decides whether the character is kept. It is reset at
    ''' the start of every KeyDown, so one rejected key never blocks the next one.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows the fee heads in use (tblFeeHead) and the latest class structure, as frmFeeCollection
    ''' opens on its latest receipt; the grid and its Close button stay hidden until Grid is pressed.
    ''' </summary>
    Private Sub frmFeeStructure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadHead("SELECT * FROM tblFeeHead")
        Visible()
        ' A max() query always returns one row, even on an empty table. That row then holds
        ' DBNull, whose ToString is "", so txtEntryNo starts blank when no structure exists.
        mytable = getSQLResult("Select max(EntryNo) from tblFeeStructure ", False)
        txtEntryNo.Text = mytable.Rows(0).Item(0).ToString
        loadindividual("select * from tblFeeStructure where EntryNo=?", txtEntryNo.Text)
        ' With flagInsert False, a Save at this point would take the update branch for the entry
        ' on the form.
        cmdSave.Enabled = False
        flagInsert = False
        gridView.Visible = False
        cmdClose.Visible = False
        ' Because this has no tab stop, SelectNextControl in txtHead_KeyDown (tabStopOnly True)
        ' also skips it during Enter and Up movement.
        cboUpdate.TabStop = False
        lblMsg.Text = ""
    End Sub

    ''' <summary>The next entry number: one more than the highest, "F0000001" on an empty table.</summary>
    Private Function AutoCode() As String
        ' The result is written into txtEntryNo as well as returned. Save ignores the return value
        ' and reads txtEntryNo, so the side effect is what matters.
        mytable = getSQLResult("Select max(EntryNo) from tblFeeStructure ", False)
        txtEntryNo.Text = mytable.Rows(0).Item(0).ToString()
        If txtEntryNo.Text = "" Then
            txtEntryNo.Text = "F0000001"
        Else
            ' Worked example: "F0000041" gives Var2 "0000041" and Var3 "F". Val gives 41, plus 1
            ' is 42, and the format makes it "0000042", so the result is "F0000042". Mid may ask
            ' for more characters than remain and simply returns the rest. The prefix letter is
            ' carried over from the current highest entry.
            Var1 = txtEntryNo.Text
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            ' Zero-padding to seven digits keeps every entry number the same length. That lets a
            ' text max(EntryNo) still pick the numerically highest one.
            txtEntryNo.Text = Var3 & Format(CInt(Val(Var2) + 1), "0000000")
        End If
        AutoCode = txtEntryNo.Text
    End Function

    ''' <summary>
    ''' Saves the class's thirty amounts for its session: a new entry (after New) or the entry on
    ''' the form (after Update). A class may hold one structure per session.
    ''' </summary>
    Private Sub Save()
        Try
            ' Only the class is checked here; an empty session is passed through to the query as
            ' it is.
            If cboClass.Text = "" Then
                MsgBox("Please select Class.")
                cboClass.Focus()
                Exit Sub
            End If
            NotNull()
            Dim cmd As OleDbCommand
            ' The one-structure-per-class-and-session check runs only for new entries. The update
            ' branch goes straight to its command.
            If flagInsert = True Then
                If conSoft.State = ConnectionState.Closed Then conSoft.Open()
                cmd = New OleDbCommand("select count(EntryNo) from tblFeeStructure where Class=? and Session1=?", conSoft)
                cmd.Parameters.AddWithValue("Class", cboClass.Text)
                cmd.Parameters.AddWithValue("Session1", cboSession1.Text)
                ' Val turns the scalar count into a number; anything above zero means the class
                ' already has a structure for that session. Leaving here keeps flagInsert True and
                ' Save enabled, so the user can pick another class and press Save again.
                If Val(cmd.ExecuteScalar().ToString) > 0 Then
                    MsgBox("Fee Structure of this class is already available.")
                    Exit Sub
                End If
                ' The entry number is generated only after the duplicate check passes, so a
                ' rejected insert leaves txtEntryNo unchanged.
                AutoCode()
                ' OleDb binds ? markers by position and ignores the names given to AddWithValue.
                ' The Add calls must therefore follow the column order in this text, with EntryNo
                ' first.
                cmd = New OleDbCommand("insert into tblFeeStructure(EntryNo,Class,Session1,Head01,Head02,Head03,Head04,Head05,Head06,Head07,Head08,Head09,Head10,Head11,Head12,Head13,Head14,Head15,Head16,Head17,Head18,Head19,Head20,Head21,Head22,Head23,Head24,Head25,Head26,Head27,Head28,Head29,Head30) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", conSoft)
                cmd.Parameters.AddWithValue("EntryNo", txtEntryNo.Text)
                cmd.Parameters.AddWithValue("Class", cboClass.Text)
                cmd.Parameters.AddWithValue("Session1", cboSession1.Text)
                cmd.Parameters.AddWithValue("Head01", txtHead01.Text)
                cmd.Parameters.AddWithValue("Head02", txtHead02.Text)
                cmd.Parameters.AddWithValue("Head03", txtHead03.Text)
                cmd.Parameters.AddWithValue("Head04", txtHead04.Text)
                cmd.Parameters.AddWithValue("Head05", txtHead05.Text)
                cmd.Parameters.AddWithValue("Head06", txtHead06.Text)
                cmd.Parameters.AddWithValue("Head07", txtHead07.Text)
                cmd.Parameters.AddWithValue("Head08", txtHead08.Text)
                cmd.Parameters.AddWithValue("Head09", txtHead09.Text)
                cmd.Parameters.AddWithValue("Head10", txtHead10.Text)
                cmd.Parameters.AddWithValue("Head11", txtHead11.Text)
                cmd.Parameters.AddWithValue("Head12", txtHead12.Text)
                cmd.Parameters.AddWithValue("Head13", txtHead13.Text)
                cmd.Parameters.AddWithValue("Head14", txtHead14.Text)
                cmd.Parameters.AddWithValue("Head15", txtHead15.Text)
                cmd.Parameters.AddWithValue("Head16", txtHead16.Text)
                cmd.Parameters.AddWithValue("Head17", txtHead17.Text)
                cmd.Parameters.AddWithValue("Head18", txtHead18.Text)
                cmd.Parameters.AddWithValue("Head19", txtHead19.Text)
                cmd.Parameters.AddWithValue("Head20", txtHead20.Text)
                cmd.Parameters.AddWithValue("Head21", txtHead21.Text)
                cmd.Parameters.AddWithValue("Head22", txtHead22.Text)
                cmd.Parameters.AddWithValue("Head23", txtHead23.Text)
                cmd.Parameters.AddWithValue("Head24", txtHead24.Text)
                cmd.Parameters.AddWithValue("Head25", txtHead25.Text)
                cmd.Parameters.AddWithValue("Head26", txtHead26.Text)
                cmd.Parameters.AddWithValue("Head27", txtHead27.Text)
                cmd.Parameters.AddWithValue("Head28", txtHead28.Text)
                cmd.Parameters.AddWithValue("Head29", txtHead29.Text)
                cmd.Parameters.AddWithValue("Head30", txtHead30.Text)
            Else
                ' EntryNo is not in the SET list, so an entry keeps its number. Its parameter is
                ' added last because its ? is the last one, in the WHERE clause.
                cmd = New OleDbCommand("update tblFeeStructure set Class=?,Session1=?,Head01=?,Head02=?,Head03=?,Head04=?,Head05=?,Head06=?,Head07=?,Head08=?,Head09=?,Head10=?,Head11=?,Head12=?,Head13=?,Head14=?,Head15=?,Head16=?,Head17=?,Head18=?,Head19=?,Head20=?,Head21=?,Head22=?,Head23=?,Head24=?,Head25=?,Head26=?,Head27=?,Head28=?,Head29=?,Head30=? where EntryNo=?", conSoft)
                cmd.Parameters.AddWithValue("Class", cboClass.Text)
                cmd.Parameters.AddWithValue("Session1", cboSession1.Text)
                cmd.Parameters.AddWithValue("Head01", txtHead01.Text)
                cmd.Parameters.AddWithValue("Head02", txtHead02.Text)
                cmd.Parameters.AddWithValue("Head03", txtHead03.Text)
                cmd.Parameters.AddWithValue("Head04", txtHead04.Text)
                cmd.Parameters.AddWithValue("Head05", txtHead05.Text)
                cmd.Parameters.AddWithValue("Head06", txtHead06.Text)
                cmd.Parameters.AddWithValue("Head07", txtHead07.Text)
                cmd.Parameters.AddWithValue("Head08", txtHead08.Text)
                cmd.Parameters.AddWithValue("Head09", txtHead09.Text)
                cmd.Parameters.AddWithValue("Head10", txtHead10.Text)
                cmd.Parameters.AddWithValue("Head11", txtHead11.Text)
                cmd.Parameters.AddWithValue("Head12", txtHead12.Text)
                cmd.Parameters.AddWithValue("Head13", txtHead13.Text)
                cmd.Parameters.AddWithValue("Head14", txtHead14.Text)
                cmd.Parameters.AddWithValue("Head15", txtHead15.Text)
                cmd.Parameters.AddWithValue("Head16", txtHead16.Text)
                cmd.Parameters.AddWithValue("Head17", txtHead17.Text)
                cmd.Parameters.AddWithValue("Head18", txtHead18.Text)
                cmd.Parameters.AddWithValue("Head19", txtHead19.Text)
                cmd.Parameters.AddWithValue("Head20", txtHead20.Text)
                cmd.Parameters.AddWithValue("Head21", txtHead21.Text)
                cmd.Parameters.AddWithValue("Head22", txtHead22.Text)
                cmd.Parameters.AddWithValue("Head23", txtHead23.Text)
                cmd.Parameters.AddWithValue("Head24", txtHead24.Text)
                cmd.Parameters.AddWithValue("Head25", txtHead25.Text)
                cmd.Parameters.AddWithValue("Head26", txtHead26.Text)
                cmd.Parameters.AddWithValue("Head27", txtHead27.Text)
                cmd.Parameters.AddWithValue("Head28", txtHead28.Text)
                cmd.Parameters.AddWithValue("Head29", txtHead29.Text)
                cmd.Parameters.AddWithValue("Head30", txtHead30.Text)
                cmd.Parameters.AddWithValue("EntryNo", txtEntryNo.Text)
            End If
            ' The insert branch already opened the connection for its count query. For updates
            ' this is where the connection is opened.
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            ' The message is chosen from flagInsert before the next line resets it.
            If flagInsert = True Then lblMsg.Text = "Save successfully." Else lblMsg.Text = "Update successfully."
            ' After a successful write the form returns to browse mode. Save is disabled and a
            ' later Save would update rather than insert.
            flagInsert = False
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
        Catch ex As Exception
            ' Any failure, including opening the connection, lands here with flagInsert and the
            ' buttons unchanged. The form stays in the mode it was in.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub delete()
        Try
            ' DeleteAlert is compared as text, so only the exact string "True" brings up the
            ' prompt. Any other value deletes without asking.
            If DeleteAlert = "True" Then
                Answer = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Answer = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            Dim cmd As New OleDbCommand("Delete * from tblFeeStructure where EntryNo=?", conSoft)
            cmd.Parameters.AddWithValue("EntryNo", txtEntryNo.Text)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            ' After deleting, the form shows the highest remaining entry. If the table is now
            ' empty, the number is blank, as on load.
            mytable = getSQLResult("Select max(EntryNo) from tblFeeStructure ", False)
            txtEntryNo.Text = mytable.Rows(0).Item(0).ToString
            loadindividual("select * from tblFeeStructure where EntryNo=?", txtEntryNo.Text)
            lblMsg.Text = "Delete successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillgrid()
        Try
            ' Fixed-width entry numbers sort in creation order, so the newest structure is the
            ' first row.
            strQuery = "select EntryNo,Class,Session1,Head01,Head02,Head03,Head04,Head05,Head06,Head07,Head08,Head09,Head10,Head11,Head12,Head13,Head14,Head15,Head16,Head17,Head18,Head19,Head20,Head21,Head22,Head23,Head24,Head25,Head26,Head27,Head28,Head29,Head30 from tblFeeStructure order by EntryNo desc"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            ' With no rows the table is still bound, but column widths and read-only mode are not
            ' set.
            If mytable.Rows.Count > 0 Then
                ' Widths follow the query's column order, so the 120 goes to Session1, the third
                ' column.
                SetGridColWidth(mytable, gridView, New Integer() {80, 80, 120, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80, 80}, "Fee")
                gridView.ReadOnly = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Column 0 of the grid holds EntryNo; the row clicked is loaded for update.</summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            i = gridView.CurrentRowIndex
            ' Rows are shown newest first, so the row index is not the entry number; the number is
            ' read from the row itself. Clearing flagInsert makes a following Save update this
            ' entry.
            loadindividual("select * from tblFeeStructure where EntryNo=?", gridView.Item(i, 0).ToString)
            flagInsert = False
        End If
    End Sub

    Private Sub cboUpdate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.SelectedIndexChanged
        ' The text chosen in cboUpdate is used directly as the EntryNo to load.
        loadindividual("Select * from tblFeeStructure where EntryNo=?", cboUpdate.Text)
    End Sub

    Private Sub cboClass_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClass.GotFocus
        cboClass.DroppedDown = True
    End Sub

    Private Sub cboClass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboClass.KeyDown
        ' Enter skips the rest of the tab order and jumps to the first amount; Up goes back to the
        ' session box.
        If e.KeyCode = Keys.Enter Then
            txtHead01.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboSession1.Focus()
        End If
    End Sub

    ''' <summary>Enter moves to the next amount (the last one saves), Up to the one before.</summary>
    Private Sub txtHead_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead01.KeyDown, txtHead02.KeyDown, txtHead03.KeyDown, txtHead04.KeyDown, txtHead05.KeyDown, txtHead06.KeyDown, txtHead07.KeyDown, txtHead08.KeyDown, txtHead09.KeyDown, txtHead10.KeyDown, txtHead11.KeyDown, txtHead12.KeyDown, txtHead13.KeyDown, txtHead14.KeyDown, txtHead15.KeyDown, txtHead16.KeyDown, txtHead17.KeyDown, txtHead18.KeyDown, txtHead19.KeyDown, txtHead20.KeyDown, txtHead21.KeyDown, txtHead22.KeyDown, txtHead23.KeyDown, txtHead24.KeyDown, txtHead25.KeyDown, txtHead26.KeyDown, txtHead27.KeyDown, txtHead28.KeyDown, txtHead29.KeyDown, txtHead30.KeyDown
        nonNumberEntered = False
        ' Worked examples: Shift+8 is within D0–D9, but Shift is held and the key is not a numpad,
        ' Back, Decimal or OemPeriod key, so the flag is set. NumPad5 fails the first range but
        ' passes the second, so the flag stays False. Enter and Up also set the flag, so their
        ' characters are dropped in KeyPress.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back And e.KeyCode <> Keys.Decimal And e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter on the last amount saves instead of moving on, so a full entry can be made
            ' from the keyboard alone.
            If sender Is txtHead30 Then
                CmdSave_Click(Me, e)
            Else
                ' Movement follows tab order and wraps at the ends, counting only controls with a
                ' tab stop and searching nested containers.
                Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
        End If
    End Sub

    ''' <summary>Amounts take digits and the decimal point only.</summary>
    Private Sub txtHead_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHead01.KeyPress, txtHead02.KeyPress, txtHead03.KeyPress, txtHead04.KeyPress, txtHead05.KeyPress, txtHead06.KeyPress, txtHead07.KeyPress, txtHead08.KeyPress, txtHead09.KeyPress, txtHead10.KeyPress, txtHead11.KeyPress, txtHead12.KeyPress, txtHead13.KeyPress, txtHead14.KeyPress, txtHead15.KeyPress, txtHead16.KeyPress, txtHead17.KeyPress, txtHead18.KeyPress, txtHead19.KeyPress, txtHead20.KeyPress, txtHead21.KeyPress, txtHead22.KeyPress, txtHead23.KeyPress, txtHead24.KeyPress, txtHead25.KeyPress, txtHead26.KeyPress, txtHead27.KeyPress, txtHead28.KeyPress, txtHead29.KeyPress, txtHead30.KeyPress
        If nonNumberEntered = True Then
            ' Marking the event handled stops the character from reaching the text box, so
            ' rejected keys never appear in the amount.
            e.Handled = True
        End If
    End Sub

End Class
