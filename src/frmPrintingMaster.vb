Imports System.Data.OleDb

''' <summary>
''' Printing Master: per page and section, the report formats and options that LoadPrintingSetting
''' reads from tblPrintingMaster (PrintNo1-3, DuplicateCopies, DosBasedPrinting).
''' </summary>
Public Class frmPrintingMaster
    ''' <summary>
    ''' fillgrid and loadindividual both replace mytable, so after a lookup it holds the single
    ''' matched row while the grid keeps the full table it was bound to.
    ''' </summary>
    Dim mytable As DataTable

    Private Sub frmPrintingMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        fillgrid()
    End Sub

    ''' <summary>
    ''' Values bind to the "?" placeholders in argument order, so callers must pass them in the same
    ''' order as the SQL; a Nothing value is sent as an empty string.
    ''' </summary>
    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDbCommand(sql, conSoft)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub fillgrid()
        Try
            mytable = getSQLResult("select Pages,Sections,FormatNo,FormatNo2,FormatNo3,DuplicateCopies,DosBasedPrinting from tblPrintingMaster order by Pages,Sections", False)
            gridView.DataSource = mytable
            ' Seven widths for the seven selected columns, in select order; change both together.
            Dim a() As Integer = {120, 120, 80, 80, 80, 100, 110}
            SetGridColWidth(mytable, gridView, a, "tblPrintingMaster")
            ' The grid is only for picking a row; edits go through the fields and cmdSave.
            gridView.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub loadindividual()
        mytable = New DataTable
        ' OleDb binds these parameters by position, not by name, so Pages must be added before
        ' Sections.
        Dim da As New OleDbDataAdapter("Select FormatNo,FormatNo2,FormatNo3,DuplicateCopies,DosBasedPrinting from tblPrintingMaster where Pages=? and Sections=?", conSoft)
        da.SelectCommand.Parameters.AddWithValue("Pages", cboPages.Text)
        da.SelectCommand.Parameters.AddWithValue("Sections", cboSections.Text)
        da.Fill(mytable)
        da.Dispose()
        ' A page and section pair with no row clears every field, so a new pair starts blank.
        If mytable.Rows.Count > 0 Then
            txtFormatNo.Text = mytable.Rows(0).Item(0).ToString
            txtFormatNo2.Text = mytable.Rows(0).Item(1).ToString
            txtFormatNo3.Text = mytable.Rows(0).Item(2).ToString
            ' cmdSave stores the flags as the text of Checked, so only "True" ticks the box and
            ' anything else, including empty, leaves it clear.
            chkDuplicateCopies.Checked = (mytable.Rows(0).Item(3).ToString = "True")
            chkDosBasedPrinting.Checked = (mytable.Rows(0).Item(4).ToString = "True")
        Else
            txtFormatNo.Text = ""
            txtFormatNo2.Text = ""
            txtFormatNo3.Text = ""
            chkDuplicateCopies.Checked = False
            chkDosBasedPrinting.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Both combos share this handler, so changing either one reloads using the other's current
    ''' text.
    ''' </summary>
    Private Sub cboPages_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPages.SelectedIndexChanged, cboSections.SelectedIndexChanged
        lblMsg.Text = ""
        loadindividual()
    End Sub

    ''' <summary>One row per page and section: the old row gives way to the new one.</summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Sections may stay empty; the pair is then saved and matched with an empty section.
        If cboPages.Text = "" Then
            MsgBox("Please select Page.")
            cboPages.Focus()
            Exit Sub
        End If
        If txtFormatNo.Text = "" Then
            MsgBox("Please enter Format No.")
            txtFormatNo.Focus()
            Exit Sub
        End If
        Try
            ' If the insert throws, its message is shown and the delete just done stays in effect.
            ExecuteWithParameters("Delete from tblPrintingMaster where Pages=? and Sections=?", cboPages.Text, cboSections.Text)
            ExecuteWithParameters("Insert into tblPrintingMaster(Pages,Sections,FormatNo,FormatNo2,FormatNo3,DuplicateCopies,DosBasedPrinting) values(?,?,?,?,?,?,?)", _
                                  cboPages.Text, cboSections.Text, txtFormatNo.Text, txtFormatNo2.Text, txtFormatNo3.Text, chkDuplicateCopies.Checked.ToString, chkDosBasedPrinting.Checked.ToString)
            lblMsg.Text = "Save Successfully."
            fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' With DeleteAlert not "True" the row is deleted without asking.
        If cboPages.Text = "" Then Exit Sub
        If DeleteAlert = "True" Then
            If MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        Try
            ExecuteWithParameters("Delete from tblPrintingMaster where Pages=? and Sections=?", cboPages.Text, cboSections.Text)
            ' The pair no longer exists, so this clears the fields.
            loadindividual()
            lblMsg.Text = "Delete successfully."
            fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        If gridView.VisibleRowCount > 0 Then
            ' Columns 0 and 1 are Pages and Sections in fillgrid's select order. Setting the combo
            ' text can also raise SelectedIndexChanged, so the row may load twice.
            i = gridView.CurrentRowIndex
            cboPages.Text = gridView.Item(i, 0).ToString
            cboSections.Text = gridView.Item(i, 1).ToString
            loadindividual()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            ' MsgExitWindow leaves its choice in the shared Answer, which decides whether the form
            ' closes.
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
