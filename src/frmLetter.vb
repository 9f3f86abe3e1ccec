' Runs a single form that lists, adds, edits, deletes and prints the letter records kept in
' tblLetter. The toolbar buttons switch between a browsing state and an editing state. In the
' browsing state the text fields are read-only and Save is off. New or Update opens the editing
' state, where only Save is on. The module-level flagInsert set at that moment tells Submit
' whether to insert or update. Startup, the grid, the search box and deletion all pick a record
' and then call loadindividual to show it. Each action first checks a global permission string
' against "True".
Imports System.Data.OleDb
Public Class frmLetter
    ''' <summary>
    ''' Index of the grid row whose record was last loaded by GridClick.
    ''' </summary>
    Dim rowcounter As Integer

    ''' <summary>
    ''' Result table shared by AutoCode, MaxCode and fillgrid. The grid keeps the table fillgrid
    ''' gave it, even after a later call reassigns this field.
    ''' </summary>
    Dim mytable As DataTable
    ''' <summary>
    ''' Working value in AutoCode: first the highest number's digits, then the incremented number as
    ''' text.
    ''' </summary>
    Dim var As String
    Dim FirmId As String
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' New sets this True and Update sets it False. It keeps its last value until one of those
    ''' buttons is pressed again, and Submit reads it to choose insert or update.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim LetterId As String
    Dim reportdaStudent As OleDbDataAdapter

    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Submit()
    End Sub
    'Doubles single quotes so that a value can stand inside a SQL text literal
    Private Function SqlText(ByVal value As String) As String
        ' For example, it's becomes it''s, which the SQL text reads back as it's.
        Return Replace(value, "'", "''")
    End Function
    '--------------------------------------------------------------
    'Purpose    : For Deleting Record in Recycle Bin Mode
    '--------------------------------------------------------------
    Private Sub DeleteMode()
        Try
            'Confirmatio for Delete
            If DeleteAlert = "True" Then
                ' The question is asked only when DeleteAlert is exactly "True". Any other value
                ' deletes without asking, and answering No leaves the table untouched.
                Dim Answer As DialogResult
                Answer = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Answer = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' Now is turned into text in the current culture's date format before being stored in
            ' DateTime1. The row stays in the table, but the grid and search box skip it because
            ' they list only DeleteMode='N'.
            Dim curTime As String = Now
            'Delete Command
            strQuery = "update tblLetter set DeleteMode='Y',DateTime1='" & SqlText(curTime) & "' where LetterNo='" & SqlText(txtLetterNo.Text) & "'  "
            getSQLResult(strQuery)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the fields to tblLetter and then returns the buttons and fields to the browsing
    ''' state. If the write throws, the catch skips that reset, so Save stays enabled and the user
    ''' can try again.
    ''' </summary>
    Private Sub Submit()
        Try
            If flagInsert = True Then
                ' AutoCode runs again here, so the number is taken from the table at save time,
                ' not when New was pressed. When rows exist and txtRefNo is empty, it also fills
                ' in the prefix form; a typed reference is kept.
                AutoCode()
                ' The creator fields take UserId and UserName. The date is stored as the picker's
                ' displayed text, so its stored form follows the picker's format.
                strQuery = "insert into tblLetter(UIdNew,UNameNew,LetterNo,RefNo,Dated,To1,Matter) values( '" & _
                    SqlText(UserId) & "','" & SqlText(UserName) & "','" & SqlText(txtLetterNo.Text) & "','" & SqlText(txtRefNo.Text) _
                    & "','" & SqlText(dtpDate.Text) & "','" & SqlText(txtTo.Text) & "','" & SqlText(txtMatter.Text) & "')"
            Else
                ' Only the updater fields, reference, addressee, date and matter change. The row
                ' is found by the shown LetterNo, and that number itself is never rewritten.
                strQuery = "update tblLetter set UIdUpdate= '" & SqlText(UserId) & "',UNameUpdate= '" & SqlText(UserName) & "',RefNo='" & SqlText(txtRefNo.Text) & "',To1='" & SqlText(txtTo.Text) & "',Dated='" & SqlText(dtpDate.Text) & "',Matter='" & SqlText(txtMatter.Text) & "' where LetterNo='" & SqlText(txtLetterNo.Text) & "'  "
            End If
            getSQLResult(strQuery)
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            If flagInsert = True Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            Else
                lblMsg.Text = "Update Successfully."
                cmdNew.Focus()
            End If

            ' Locks the fields again so the saved record can't be edited until New or Update is
            ' pressed.
            txtRefNo.ReadOnly = True
            txtTo.ReadOnly = True
            txtMatter.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '--------------------------------------------------------------
    'Purpose    : For Auto Code...
    '--------------------------------------------------------------
    Private Function AutoCode() As String
        ' The maximum has no DeleteMode filter, so numbers of soft-deleted rows count too and are
        ' not handed out again.
        mytable = getSQLResult("Select max(LetterNo) from tblLetter ")

        ' With no rows the maximum comes back as a null value, whose ToString is empty, so the
        ' first number is L00001 and the reference is left alone.
        txtLetterNo.Text = mytable.Rows(0).Item(0).ToString
        If txtLetterNo.Text = "" Then
            txtLetterNo.Text = "L00001"
        Else
            var = txtLetterNo.Text
            ' Drops the leading letter. Example: L00041 gives 00041, which becomes 41 + 1 = 42 and
            ' is written back as L00042. After L99999 the result is L100000, six digits.
            Var1 = Mid(var, 2, var.Length)
            var = CDbl(Var1) + 1
            txtLetterNo.Text = "L" + Format(CInt(var), "00000")
            ' Val turns "42" into 42, so the reference is LetterHeadPrefix followed by 42 with no
            ' padding zeros. It is set only when the reference box is empty.
            If txtRefNo.Text = "" Then txtRefNo.Text = LetterHeadPrefix & Val(var)
        End If
    End Function
    Private Function MaxCode() As String
        ' Puts the highest LetterNo, including soft-deleted rows, into txtLetterNo without
        ' incrementing it. Callers then load that row. On an empty table the number becomes empty.
        mytable = getSQLResult("Select max(LetterNo) from tblLetter ")
        txtLetterNo.Text = mytable.Rows(0).Item(0).ToString
    End Function
    '--------------------------------------------------------------
    'Purpose    : For Loading All Information Relating to Record fetched by Primary Key...
    '--------------------------------------------------------------
    Private Sub loadindividual(ByVal strsql As String)
        Try
            ' Copies only the first row the query returns into the form. With no match it clears
            ' number, reference, addressee and matter but leaves the date picker unchanged.
            Dim tmpds = New DataSet()
            tmpds.Clear()
            Dim dataAdapter = New OleDb.OleDbDataAdapter(strsql, conSoft)
            dataAdapter.Fill(tmpds, "tblLetter")

            If tmpds.Tables("tblLetter").Rows.Count > 0 Then
                Dim tmprow As DataRow = tmpds.Tables("tblLetter").Rows(0)
                txtLetterNo.Text = tmprow("LetterNo").ToString
                txtRefNo.Text = tmprow("RefNo").ToString
                ' The stored Dated text is parsed back into the picker through its Text property.
                dtpDate.Text = tmprow("Dated").ToString
                txtTo.Text = tmprow("To1").ToString
                txtMatter.Text = tmprow("Matter").ToString

                dataAdapter.Dispose()
                tmpds.Dispose()
            Else
                txtLetterNo.Text = ""
                txtRefNo.Text = ""
                txtTo.Text = ""
                txtMatter.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is not declared in this method. It is read after MsgExitWindow runs, and only
            ' Yes closes and disposes the form.
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    Private Sub frmLetter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""

        txtRefNo.ReadOnly = True
        txtTo.ReadOnly = True
        txtMatter.ReadOnly = True
        ' The search box hides only for exactly "False", while the other settings act only on
        ' exactly "True".
        If LetterHeadSearch = "False" Then
            cboSearch.Visible = False
            lblSearch.Visible = False
        End If
        If DisplayLastEntry = "True" Then
            MaxCode()
            ' Shows the record with the highest LetterNo at startup, which may be a soft-deleted
            ' one.
            loadindividual("Select * from tblLetter where LetterNo='" & SqlText(txtLetterNo.Text) & "'")
        End If
        cmdNew.Focus()
    End Sub
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If LetterHeadNew = "True" Then
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True
            flagInsert = True

            'Clean all Txt Fields
            txtRefNo.Text = ""
            txtTo.Text = ""
            txtMatter.Text = ""
            lblMsg.Text = ""
            ' txtRefNo was just cleared, so when rows exist AutoCode also proposes a prefixed
            ' reference. The number shown here is provisional, because Submit runs AutoCode again
            ' when saving.
            AutoCode()

            dtpDate.Value = Today
            txtRefNo.ReadOnly = False
            txtTo.ReadOnly = False
            txtMatter.ReadOnly = False

            txtRefNo.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        'Just Open the Form i.e textboxes, other controls for Update after checking Errors...
        If LetterHeadUpdate = "True" Then
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True
            ' With flagInsert False, Submit updates the row whose LetterNo is currently shown.
            flagInsert = False
            lblMsg.Text = ""

            'Open Textbox for Update
            txtRefNo.ReadOnly = False
            txtTo.ReadOnly = False
            txtMatter.ReadOnly = False

            txtTo.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    '--------------------------------------------------------------
    'Purpose    : For Out
    '--------------------------------------------------------------
    'Out
    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        ' Restores the browsing buttons only. The fields stay editable, their text is kept and
        ' flagInsert is not touched.
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
    End Sub
    '--------------------------------------------------------------
    'Purpose    : For Viewing Record in Grid Mode
    '--------------------------------------------------------------
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        If LetterHeadGrid = "True" Then
            'Open Grid Mode
            fillgrid()
            gridView.Visible = True
            cmdClose.Visible = True
            ' Esc now hides the grid through cmdClose instead of triggering cmdExit;
            ' cmdClose_Click sets it back.
            CancelButton = cmdClose
            lblMsg.Text = ""
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        'Hide Grid / Exit Grid mode
        gridView.Visible = False
        cmdClose.Visible = False
        CancelButton = cmdExit
    End Sub
    '--------------------------------------------------------------
    'Purpose    : For Filling Grid after checking
    '--------------------------------------------------------------
    Private Sub fillgrid()
        Try
            'Fetching Record from Database
            strQuery = "select LetterNo,RefNo,Dated ,To1 as [To],Matter from tblLetter where  DeleteMode='N' order By LetterNo desc"
            mytable = getSQLResult(strQuery)

            gridView.DataSource = mytable

            'Set Grid Properties
            Dim gridWidth As Integer() = New Integer(4) {80, 80, 80, 150, 200}
            SetGridColWidth(mytable, gridView, gridWidth, "Ralridex")
            gridView.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '--------------------------------------------------------------
    'Purpose    : For Viewing Record
    '--------------------------------------------------------------
    Private Sub GridClick()
        ' Runs on every cell change and grid navigation. Column 0 holds LetterNo because of
        ' fillgrid's column order.
        If gridView.VisibleRowCount > 0 Then
            Dim RowCount As Integer = gridView.CurrentRowIndex
            rowcounter = RowCount
            strQuery = "select * from tblLetter where LetterNo ='" & SqlText(Convert.ToString(gridView.Item(RowCount, 0))) & "' "
            loadindividual(strQuery)
        End If
    End Sub

    Private Sub Delete()
        Try
            'Confirmatio for Delete
            If DeleteAlert = "True" Then
                Dim Answer As DialogResult
                Answer = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Answer = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            'Delete Command
            getSQLResult("Delete * from tblLetter where LetterNo='" & SqlText(txtLetterNo.Text) & "'  ")
            ' After removal the form shows the record with the highest remaining number, or clears
            ' the fields when none is left.
            MaxCode()

            'after delete for the last record
            loadindividual("SELECT * FROM tblLetter where LetterNo='" & SqlText(txtLetterNo.Text) & "'")
            'Message after successful deletion
            lblMsg.Text = "Delete  successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If LetterHeadDelete = "True" Then
            'Deleting either in Recycle Bin Mode or Without Bin Mode
            If UseRecycleBin = "True" Then
                DeleteMode()
            Else
                Delete()
            End If
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub txtTo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTo.KeyDown
        ' The reference, date, To and Matter boxes form a chain: Enter moves forward and Up moves
        ' back.
        If e.KeyCode = Keys.Enter Then
            txtMatter.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            dtpDate.Focus()
        End If
    End Sub
    Private Sub txtMatter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMatter.KeyDown
        ' F11 saves only while the form is in the editing state, which is when Save is enabled.
        If e.KeyCode = Keys.F11 AndAlso cmdSave.Enabled Then
            CmdSave_Click(Me, e)
        End If
    End Sub
    Private Sub dtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtRefNo.Focus()
        End If
    End Sub
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    Private Sub gridView_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles gridView.Navigate
        GridClick()
    End Sub
    Private Sub cboSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.GotFocus
        ' The list is refilled on every focus, so it includes rows saved since the form opened. It
        ' then opens the list at once.
        FillCombo(cboSearch, conSoft, "select LetterNo from tblLetter  where DeleteMode='N' order by LetterNo desc ", "LetterNo", "")
        cboSearch.DroppedDown = True
    End Sub
    Private Sub cboSearch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        ' Loads the chosen record even while the form is in the editing state.
        loadindividual("Select * from tblLetter where LetterNo ='" & SqlText(cboSearch.Text) & "'")
    End Sub
    Private Sub CmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        If LetterHeadPrint = "True" Then
            Print()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub Print()
        Try
            Dim crpt As New CryLetter001
            Dim reportForm As New frmReport
            ' Only the shown letter's row and every company row are fetched.
            strQuery1 = "Select * from tblLetter Where LetterNo='" & SqlText(txtLetterNo.Text) & "'"
            strQuery2 = "SELECT * FROM tblCompany"
            'Filling Report Query Table...
            Dim mycds As New DataSet
            reportdaStudent = New OleDbDataAdapter(strQuery1, conSoft)
            ' The table names QryLetter and QryCompany name the two result sets in the one DataSet
            ' handed to the report.
            reportdaStudent.Fill(mycds, "QryLetter")
            reportdaStudent.Dispose()

            Dim rdaCompany As OleDbDataAdapter
            rdaCompany = New OleDbDataAdapter(strQuery2, conSoft)
            rdaCompany.Fill(mycds, "QryCompany")
            rdaCompany.Dispose()

            mycds.Dispose()
            crpt.Database.Tables(0).SetDataSource(mycds)
            reportForm.CRV1.ReportSource = crpt
            reportForm.CRV1.RefreshReport()
            ' The report form is shown first, and then the report is sent to the printer.
            reportForm.Show()
            reportForm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, this handles the reference box, moving to the date picker on Enter.
    ''' </summary>
    Private Sub txtLetterNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpDate.Focus()
        End If
    End Sub
End Class
