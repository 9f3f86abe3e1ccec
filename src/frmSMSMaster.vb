Imports System.Data.OleDb

''' <summary>
''' SMS Master: per page, the gateway account that SMSAuthetication reads from tblSMSMaster.
''' </summary>
Public Class frmSMSMaster
    ''' <summary>
    ''' fillgrid and loadindividual each put a new table here, and the grid keeps the table that
    ''' fillgrid gave it.
    ''' </summary>
    Dim mytable As DataTable

    Private Sub frmSMSMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        fillgrid()
    End Sub

    ''' <summary>
    ''' Runs one statement on the shared connection, opening it if it is closed and leaving it open,
    ''' and binds the values to the ? marks in argument order.
    ''' </summary>
    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDbCommand(sql, conSoft)
        For Each value As Object In values
            ' A Nothing argument is bound as an empty string, so every ? still gets a value.
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub fillgrid()
        Try
            ' Pass is left out of the grid, so the password appears only in its text box after
            ' loadindividual.
            mytable = getSQLResult("select Pages,URL,UName,SenderId,TempId,SMSTypeNo,EntitytyId,TeleMarketerId,HeaderId from tblSMSMaster order by Pages", False)
            gridView.DataSource = mytable
            ' The nine widths go to the nine selected columns in order.
            Dim a() As Integer = {90, 200, 90, 70, 80, 60, 80, 80, 80}
            SetGridColWidth(mytable, gridView, a, "tblSMSMaster")
            ' The grid is read-only, so changes are made only through the text boxes and Save.
            gridView.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub loadindividual()
        mytable = New DataTable
        ' OleDb binds by position, so the name "Pages" has no effect on matching.
        Dim da As New OleDbDataAdapter("Select * from tblSMSMaster where Pages=?", conSoft)
        da.SelectCommand.Parameters.AddWithValue("Pages", cboPages.Text)
        da.Fill(mytable)
        da.Dispose()
        ' If the page has no row, every field is blanked, so a new page starts empty and a deleted
        ' page leaves the form clear.
        If mytable.Rows.Count > 0 Then
            txtURL.Text = mytable.Rows(0).Item("URL").ToString
            txtUName.Text = mytable.Rows(0).Item("UName").ToString
            txtPass.Text = mytable.Rows(0).Item("Pass").ToString
            txtSenderId.Text = mytable.Rows(0).Item("SenderId").ToString
            txtTempId.Text = mytable.Rows(0).Item("TempId").ToString
            txtSMSTypeNo.Text = mytable.Rows(0).Item("SMSTypeNo").ToString
            txtEntitytyId.Text = mytable.Rows(0).Item("EntitytyId").ToString
            txtTeleMarketerId.Text = mytable.Rows(0).Item("TeleMarketerId").ToString
            txtHeaderId.Text = mytable.Rows(0).Item("HeaderId").ToString
        Else
            txtURL.Text = ""
            txtUName.Text = ""
            txtPass.Text = ""
            txtSenderId.Text = ""
            txtTempId.Text = ""
            txtSMSTypeNo.Text = ""
            txtEntitytyId.Text = ""
            txtTeleMarketerId.Text = ""
            txtHeaderId.Text = ""
        End If
    End Sub

    Private Sub cboPages_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPages.SelectedIndexChanged
        lblMsg.Text = ""
        loadindividual()
    End Sub

    ''' <summary>One row per page: the old row gives way to the new one.</summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Only the page and the user name are required, and the other fields may be saved empty.
        If cboPages.Text = "" Then
            MsgBox("Please select Page.")
            cboPages.Focus()
            Exit Sub
        End If
        If txtUName.Text = "" Then
            MsgBox("Please enter User Name.")
            txtUName.Focus()
            Exit Sub
        End If
        Try
            ' Deleting before inserting makes Save either create the page's row or replace it,
            ' e.g. saving the same page twice still leaves one row.
            ExecuteWithParameters("Delete from tblSMSMaster where Pages=?", cboPages.Text)
            ' The values follow the column list in order, and Pass is stored from its text box.
            ExecuteWithParameters("Insert into tblSMSMaster(Pages,URL,UName,Pass,SenderId,TempId,SMSTypeNo,EntitytyId,TeleMarketerId,HeaderId) values(?,?,?,?,?,?,?,?,?,?)", _
                                  cboPages.Text, txtURL.Text, txtUName.Text, txtPass.Text, txtSenderId.Text, txtTempId.Text, txtSMSTypeNo.Text, txtEntitytyId.Text, txtTeleMarketerId.Text, txtHeaderId.Text)
            lblMsg.Text = "Save Successfully."
            fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If cboPages.Text = "" Then Exit Sub
        ' The confirmation is asked only when DeleteAlert holds the text "True"; otherwise the
        ' delete runs at once.
        If DeleteAlert = "True" Then
            If MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        Try
            ExecuteWithParameters("Delete from tblSMSMaster where Pages=?", cboPages.Text)
            ' The row is gone now, so loadindividual finds nothing and clears every text box.
            loadindividual()
            lblMsg.Text = "Delete successfully."
            fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        ' With no visible rows there is no current row to read, so the click is ignored.
        If gridView.VisibleRowCount > 0 Then
            ' Column 0 is Pages in the grid query, so clicking a row selects its page, and
            ' loadindividual is called directly to fill the boxes.
            cboPages.Text = gridView.Item(gridView.CurrentRowIndex, 0).ToString
            loadindividual()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' When ExitAlert is "True", the form closes only if Answer is Yes after MsgExitWindow.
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
