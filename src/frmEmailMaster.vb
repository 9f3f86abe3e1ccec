Imports System.Data.OleDb

''' <summary>
''' Email Master: the one mail account (tblEmailMaster Host, EmailId, Pass) that frmEmailSend
''' sends with.
''' </summary>
Public Class frmEmailMaster
    ''' <summary>
    ''' Holds the result of the last query, and each query replaces it.
    ''' </summary>
    Dim mytable As DataTable

    Private Sub frmEmailMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        mytable = getSQLResult("Select * from tblEmailMaster", False)
        ' Only the first row is shown. With no row, the boxes keep their designer text.
        If mytable.Rows.Count > 0 Then
            txtHost.Text = mytable.Rows(0).Item("Host").ToString
            txtEmailId.Text = mytable.Rows(0).Item("EmailId").ToString
            txtPass.Text = mytable.Rows(0).Item("Pass").ToString
        End If
    End Sub

    ''' <summary>
    ''' Host and EmailId must be filled in, but the password may be left empty.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If txtHost.Text = "" Then
            MsgBox("Please enter SMTP Host.")
            txtHost.Focus()
            Exit Sub
        End If
        If txtEmailId.Text = "" Then
            MsgBox("Please enter Email Id.")
            txtEmailId.Focus()
            Exit Sub
        End If
        Try
            ' frmEmailSend reads the first row only, so the table keeps one.
            getSQLResult("Delete from tblEmailMaster", False)
            ' ExecuteNonQuery needs an open connection, so it is opened here if it is closed.
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            ' The values are bound in column order: Host, EmailId, Pass. If the insert throws,
            ' tblEmailMaster is left empty, because the delete has already run.
            Dim cmd As New OleDbCommand("Insert into tblEmailMaster(Host,EmailId,Pass) values(?,?,?)", conSoft)
            cmd.Parameters.AddWithValue("?", txtHost.Text)
            cmd.Parameters.AddWithValue("?", txtEmailId.Text)
            cmd.Parameters.AddWithValue("?", txtPass.Text)
            cmd.ExecuteNonQuery()
            lblMsg.Text = "Save Successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When ExitAlert is "True", the form closes only if Answer is Yes after MsgExitWindow.
    ''' Otherwise it closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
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
