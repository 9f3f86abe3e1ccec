' Keeps the follow-up entries in tblCallFollowUp for the single call whose key is held in RefId.
' The grid lists that call's entries, the panel shows one entry, and New, Update and Delete switch
' the panel between locked browsing and editing. New sets flagInsert and Update sets flagUpdate,
' and Submit uses flagInsert to choose between inserting under a generated Id and updating by
' txtId. After an insert or a delete, the entry count is written back to tblCall.Total for RefId.
' Every query is built by NewCommand with positional ? placeholders on conSoft, so the argument
' order must follow the placeholder order.
Imports System.Data.OleDb

Public Class frmCallFollowUp
    Dim rowcounter As Integer
    Dim var As String
    Dim ContactNo As String
    Dim dbSqlCommand As OleDbCommand

    Dim flagInsert As Boolean = False
    Dim flagUpdate As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String
    Dim mytable3 As DataTable
    ''' <summary>
    ''' Starts with the panel locked and shows the first row of the Id-descending query. With no
    ''' entries for RefId, loadindividual clears the fields.
    ''' </summary>
    Private Sub frmCallFollowUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)
        fillgrid()
        loadindividual(NewCommand("select * from tblCallFollowUp where RefId=? order by Id desc", RefId))

        cmdSubmit.Enabled = False
        flagInsert = False
        lblMsg.Text = ""

    End Sub
    ''' <summary>
    ''' OleDb binds parameters by position, not by name, so every parameter is named "?". A Nothing
    ''' argument is sent as an empty string so that each placeholder still gets a value.
    ''' </summary>
    Private Function NewCommand(ByVal sql As String, ByVal ParamArray values() As Object) As OleDbCommand
        Dim cmd As New OleDbCommand(sql, conSoft)
        For Each v As Object In values
            cmd.Parameters.AddWithValue("?", If(v Is Nothing, CObj(String.Empty), v))
        Next
        Return cmd
    End Function
    ''' <summary>
    ''' Runs one parameterised statement and disposes its command.
    ''' </summary>
    Private Sub ExecuteCommand(ByVal sql As String, ByVal ParamArray values() As Object)
        Using cmd As OleDbCommand = NewCommand(sql, values)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
    ''' <summary>
    ''' Returns the count as a string because it is stored in Var1 and passed straight into the
    ''' tblCall update.
    ''' </summary>
    Private Function CountFollowUps() As String
        Using cmd As OleDbCommand = NewCommand("Select count(*) from tblCallFollowUp where RefId=?", RefId)
            Return cmd.ExecuteScalar().ToString
        End Using
    End Function
    ''' <summary>
    ''' Builds the next entry Id for the date in dtpDated. The serial is the largest No1 already
    ''' saved for that date plus one, or "001" when the date has no rows (max gives DBNull). For
    ''' example, a max of "007" gives Val 7 + 1 = 8, formatted as "008". Past 999 the "000" format
    ''' gives four digits. The serial is also left in IdSL, which Submit saves as No1.
    ''' </summary>
    Private Function AutoCode() As String
        Dim ds2 As New DataSet
        Dim da3 As OleDbDataAdapter
        Dim Cmd3 As OleDbCommand
        strQuery = "Select max(No1) from tblCallFollowUp where Dated=?"
        Cmd3 = NewCommand(strQuery, CDate(dtpDated.Text))
        da3 = New OleDbDataAdapter(Cmd3)
        da3.Fill(ds2)
        IdSL = IIf(IsDBNull(Cmd3.ExecuteScalar), "", Cmd3.ExecuteScalar)
        If IdSL = "" Then
            IdSL = "001"
        Else
            IdSL = Format(Val(IdSL) + 1, "000")
        End If
        ' Id is ValradorId, then the entry date as ddMMyy, then the 3-digit serial.
        txtId.Text = ValradorId & Format(CDate(dtpDated.Text), "ddMMyy") & IdSL
        da3.Dispose()
        ds2.Dispose()
        Cmd3.Dispose()
        Return txtId.Text
    End Function
    ''' <summary>
    ''' On insert, AutoCode runs again here so the Id and No1 follow the date chosen at save time,
    ''' not the date shown when New was pressed. Status is always saved as 'Show'. Category and
    ''' Product come from outside this form. On update, only the editable fields change, so Id and
    ''' No1 keep their original date and serial.
    ''' </summary>
    Private Sub Submit()
        Try
            If flagInsert = True Then
                Dim dbSqlCommand As OleDbCommand
                AutoCode()
                strQuery = "insert into tblCallFollowUp(Id,Dated,Time1,No1,RefId,ValradorId,UserName,FollowUpBy,Conversation,NextDate,Stage,Status,Category,Product) values(?,?,?,?,?,?,?,?,?,?,?,'Show',?,?)"
                ExecuteCommand(strQuery, txtId.Text, dtpDated.Text, txtTime1.Text, IdSL, RefId, ValradorId, ValradorUserName, cboFollowUpBy.Text, txtConversation.Text, dtpNextDate.Text, cboStage.Text, Category, Product)


                ' The total is counted after the insert so that it includes the new row. The
                ' call's Stage is set to the stage of this latest entry.
                Var1 = CountFollowUps()
                ExecuteCommand("Update tblCall set Total=?,Stage=? where Id=?", Var1, cboStage.Text, RefId)


            ElseIf flagInsert = False Then
                Dim dbSqlCommand As OleDbCommand
                strQuery = "update tblCallFollowUp set Dated=?,Time1=?,FollowUpBy=?,Conversation=?,NextDate=?,Stage=? where Id=?"
                ExecuteCommand(strQuery, dtpDated.Text, txtTime1.Text, cboFollowUpBy.Text, txtConversation.Text, dtpNextDate.Text, cboStage.Text, txtId.Text)
            End If


            ' Returns the buttons to browsing mode whichever path ran.
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdSubmit.Enabled = False
            fillgrid()
            ' flagInsert is still true after an insert, so it picks the message here. It stays
            ' true until Update or a grid selection resets it.
            If flagInsert = True Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            Else
                lblMsg.Text = "Update Successfully."
                cmdUpdate.Focus()
            End If
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on both grid Click and CurrentCellChanged. Column 5 is Id because it is the sixth field
    ''' in fillgrid's select list, so changing that column order breaks the lookup. The panel is
    ''' reloaded from the database, not copied from the grid row.
    ''' </summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            Dim row As Integer
            row = gridView.CurrentRowIndex
            rowcounter = row

            strQuery = "select * from tblCallFollowUp where Id =?"
            loadindividual(NewCommand(strQuery, gridView.Item(row, 5).ToString))
            flagInsert = False
        End If
    End Sub
    ''' <summary>
    ''' The grid is refilled from the database after each change. The six widths follow the six
    ''' selected columns in order.
    ''' </summary>
    Private Sub fillgrid()
        Dim cm() As Integer
        Try

            strQuery = "select Dated,FollowUpBy as [FBy],Conversation,NextDate,Stage,Id from tblCallFollowUp where RefId=? order by Id desc "
            mytable = New DataTable
            Using da As New OleDbDataAdapter(NewCommand(strQuery, RefId))
                da.Fill(mytable)
            End Using
            gridView.DataSource = mytable
            ' The order is Dated, FBy, Conversation, NextDate, Stage, Id.
            cm = New Integer() {70, 100, 200, 80, 80, 120}
            SetGridColWidth(mytable, gridView, cm, "Ralridex")
            gridView.ReadOnly = True
            gridView.Visible = True
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the entry shown in txtId after a Yes answer. The call's Total is then recounted; its
    ''' Stage is left unchanged. The panel moves to the first remaining entry, or is cleared when
    ''' none remain.
    ''' </summary>
    Private Sub delete()
        Try
            Dim a As Windows.Forms.DialogResult
            a = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If a = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            Dim dbSqlCommand As OleDbCommand
            strQuery = "Delete * from tblCallFollowUp where Id=?"
            ExecuteCommand(strQuery, txtId.Text)
            fillgrid()
            Var1 = CountFollowUps()
            ExecuteCommand("Update tblCall set Total=? where Id=?", Var1, RefId)
            loadindividual(NewCommand("select * from tblCallFollowUp where RefId=? order by Id desc", RefId))
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the SQL text as given, with no parameters.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        loadindividual(New OleDbCommand(strsql, conSoft))
    End Sub
    ''' <summary>
    ''' Fills the panel from the first returned row only. Any error is reported in a message box and
    ''' the fields are left as they were.
    ''' </summary>
    Private Sub loadindividual(ByVal cmd As OleDbCommand)
        Try
            Dim ds As New DataSet
            ds.Clear()

            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(cmd)
            da.Fill(ds, "tblCallFollowUp")
            If ds.Tables("tblCallFollowUp").Rows.Count > 0 Then
                Dim row As DataRow = ds.Tables("tblCallFollowUp").Rows(0)
                txtId.Text = row("Id").ToString

                dtpDated.Text = row("Dated").ToString
                txtTime1.Text = row("Time1").ToString
                cboFollowUpBy.Text = row("FollowUpBy").ToString
                txtConversation.Text = row("Conversation").ToString
                dtpNextDate.Text = row("NextDate").ToString
                cboStage.Text = row("Stage").ToString

                da.Dispose()
                ds.Dispose()
            Else
                ClearText()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' The two date pickers keep their values, so New and Update always carry dates.
    ''' </summary>
    Private Sub ClearText()

        txtId.Text = ""
        txtTime1.Text = ""
        cboFollowUpBy.Text = ""
        txtConversation.Text = ""
        cboStage.Text = ""
        lblMsg.Text = ""


    End Sub
    ''' <summary>
    ''' AutoCode runs before the dates are reset to Today, so the Id shown here uses the date that
    ''' was on screen before. Submit generates the Id again from the final date.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearText()
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdSubmit.Enabled = True
        AutoCode()
        dtpDated.Value = Today
        dtpNextDate.Value = Today
        flagInsert = True
        ' Uses 12-hour time with AM/PM, e.g. "03:45 PM".
        txtTime1.Text = Format(Now(), "hh:mm tt")
        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        cboFollowUpBy.Focus()
    End Sub
    ''' <summary>
    ''' Checks the required fields in order: follow-up by, stage, then conversation. Focus goes to
    ''' the first empty one, and nothing is saved until all three are filled.
    ''' </summary>
    Private Sub CmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        If flagUpdate = True Or flagInsert = True Then
            If cboFollowUpBy.Text = "" Then
                MsgBox("Please select Follow Up By")
                cboFollowUpBy.Focus()
                Exit Sub
            End If
            If cboStage.Text = "" Then
                MsgBox("Please select Stage")
                cboStage.Focus()
                Exit Sub
            End If
            If txtConversation.Text = "" Then
                MsgBox("Please enter Conversation")
                txtConversation.Focus()
                Exit Sub
            End If
            Submit()
            ReadOnlyPanel1(True)
            EnabledTruePanel1(False)
            flagUpdate = False
        Else
            MsgBox("Invalid Update")
        End If
    End Sub
    ''' <summary>
    ''' Text boxes are set to read-only, while the combos and date pickers are disabled through
    ''' EnabledTruePanel1. Both calls are needed to lock or unlock the panel.
    ''' </summary>
    Private Sub ReadOnlyPanel1(ByVal status As Boolean)


        txtTime1.ReadOnly = status
        txtConversation.ReadOnly = status


    End Sub
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboFollowUpBy.Enabled = status
        cboStage.Enabled = status
        dtpDated.Enabled = status
        dtpNextDate.Enabled = status

    End Sub
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        delete()
    End Sub

    ''' <summary>
    ''' Edits the entry currently loaded in txtId, which was set by the last grid selection, load or
    ''' delete.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click

        flagUpdate = True
        flagInsert = False
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdSubmit.Enabled = True

        lblMsg.Text = ""
        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        txtConversation.Focus()

    End Sub
    Private Sub gridView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub

    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub


    ''' <summary>
    ''' Cancels editing by locking the panel and restoring the buttons. The flags and any unsaved
    ''' field text are left as they are.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdSubmit.Enabled = False
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)
    End Sub

    ''' <summary>
    ''' Opens the list as soon as the combo gets focus, so keyboard users see the choices at once.
    ''' </summary>
    Private Sub cboFollowUpBy_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFollowUpBy.GotFocus
        cboFollowUpBy.DroppedDown = True
    End Sub


    Private Sub cboStage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStage.GotFocus
        cboStage.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves forward through Dated, FollowUpBy, Stage, NextDate and Conversation, and Left
    ''' moves back one field. Leaving Dated with Left goes to txtTime1.
    ''' </summary>
    Private Sub cboFollowUpBy_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboFollowUpBy.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboStage.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            dtpDated.Focus()
        End If
    End Sub

    Private Sub cboStage_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStage.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpNextDate.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboFollowUpBy.Focus()
        End If
    End Sub

    Private Sub dtpDated_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDated.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboFollowUpBy.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtTime1.Focus()
        End If
    End Sub

    Private Sub dtpNextDate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpNextDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtConversation.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboStage.Focus()
        End If
    End Sub


End Class
