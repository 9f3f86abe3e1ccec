''' <summary>
''' Shows admission records (admission number, name, mobile number) from the Admissions table in a
''' grid, and inserts, updates or deletes one record using the values in three text boxes. Each
''' database handler opens the shared connection conSoftSQL only if it is closed, runs its command,
''' then closes it. Clicking a row in either grid, or moving its current cell, copies that row's
''' three columns into the text boxes, which the save, update and delete handlers then read. Those
''' changes do not reload the grid; the fill button does.
''' </summary>
Public Class Form1

    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click
        ' The success message appears whenever StartingConnectionSQL returns without throwing.
        StartingConnectionSQL()
        MsgBox("Success")

    End Sub

    Private Sub cmdFillgrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFillgrid.Click
        fillgrid()

    End Sub
    Private Sub fillgrid()
        Try
            Dim ds As DataSet
            Dim dt As DataTable
            ds = New DataSet
            dt = New DataTable

            Dim dad As SqlClient.SqlDataAdapter
            ' Opening only when closed avoids calling Open on a connection that is already open,
            ' which throws.
            If conSoftSQL.State = ConnectionState.Closed Then conSoftSQL.Open()
            ' The column order AdmNo, Name, MobileNo here is the order that the click handlers
            ' read as columns 0, 1 and 2.
            dad = New SqlClient.SqlDataAdapter("SELECT AdmissionNo as [AdmNo],Name,MobileNo FROM dbo.Admissions", conSoftSQL)
            dad.Fill(ds, "Name")
            dad.Fill(dt)
            conSoftSQL.Close()
            ' Only dt is bound to the grid.
            gridView.DataSource = dt
            ' One width per column, in query order: 150 for AdmNo, 200 for Name and 150 for
            ' MobileNo.
            Dim colwidth() As Integer = {150, 200, 150}
            SetGridColWidth(dt, gridView, colwidth, "Rahul")
            gridView.ReadOnly = True


        Catch ex As Exception
            ' A failure while opening, querying or binding is only reported, and the grid keeps
            ' whatever it showed before.
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' The row index goes into the shared variable i. A DBNull cell becomes an empty string
        ' through ToString.
        i = DataGridView1.CurrentRow.Index

        txtAdmNo.Text = DataGridView1.Item(0, i).Value.ToString
        txtName.Text = DataGridView1.Item(1, i).Value.ToString
        txtMobileNo.Text = DataGridView1.Item(2, i).Value.ToString

    End Sub

    ''' <summary>
    ''' This event also fires when the current cell moves by keyboard, so the text boxes follow the
    ''' selection.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellChanged
        i = DataGridView1.CurrentRow.Index

        txtAdmNo.Text = DataGridView1.Item(0, i).Value.ToString
        txtName.Text = DataGridView1.Item(1, i).Value.ToString
        txtMobileNo.Text = DataGridView1.Item(2, i).Value.ToString

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim cmd As SqlClient.SqlCommand
        Try
            ' The values travel as parameters rather than as text inside the SQL. AddWithValue
            ' sends them as strings, and the server converts them to the column types.
            strQuery = "Insert into Admissions (AdmissionNo,Name,MobileNo) values(@AdmissionNo,@Name,@MobileNo)"
            cmd = New SqlClient.SqlCommand(strQuery, conSoftSQL)
            cmd.Parameters.AddWithValue("@AdmissionNo", txtAdmNo.Text)
            cmd.Parameters.AddWithValue("@Name", txtName.Text)
            cmd.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
            If conSoftSQL.State = ConnectionState.Closed Then conSoftSQL.Open()
            cmd.ExecuteNonQuery()
            conSoftSQL.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally closes the connection even when the insert fails.
            conSoftSQL.Close()
        End Try
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Dim cmd As SqlClient.SqlCommand
        Try
            ' Only rows whose AdmissionNo matches are changed. If none match, zero rows are
            ' affected and nothing is reported.
            strQuery = "Update Admissions set Name=@Name,MobileNo=@MobileNo where AdmissionNo=@AdmissionNo"
            cmd = New SqlClient.SqlCommand(strQuery, conSoftSQL)
            cmd.Parameters.AddWithValue("@Name", txtName.Text)
            cmd.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
            cmd.Parameters.AddWithValue("@AdmissionNo", txtAdmNo.Text)
            If conSoftSQL.State = ConnectionState.Closed Then conSoftSQL.Open()
            cmd.ExecuteNonQuery()
            conSoftSQL.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim cmd As SqlClient.SqlCommand
        Try
            ' If no row has this AdmissionNo, nothing is deleted and no message is shown.
            strQuery = "Delete from Admissions where AdmissionNo=@AdmissionNo"
            cmd = New SqlClient.SqlCommand(strQuery, conSoftSQL)
            cmd.Parameters.AddWithValue("@AdmissionNo", txtAdmNo.Text)
            If conSoftSQL.State = ConnectionState.Closed Then conSoftSQL.Open()
            cmd.ExecuteNonQuery()
            conSoftSQL.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        ' This grid is indexed as (row, column), using the same column order 0 to 2 as the query.
        i = gridView.CurrentRowIndex
        txtAdmNo.Text = gridView(i, 0).ToString
        txtName.Text = gridView(i, 1).ToString
        txtMobileNo.Text = gridView(i, 2).ToString

    End Sub

    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        i = gridView.CurrentRowIndex
        txtAdmNo.Text = gridView(i, 0).ToString
        txtName.Text = gridView(i, 1).ToString
        txtMobileNo.Text = gridView(i, 2).ToString

    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdPDFMerger_Click(sender As System.Object, e As System.EventArgs) Handles cmdPDFMerger.Click

    End Sub
End Class
