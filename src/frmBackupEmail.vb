' Emails a backup of the application's Access database, plus any files the user adds, through an
' SMTP server over SSL. Load puts the database path in the attachment list, and Send reads every
' address, credential and attachment from the form. The shared connection conSoft is closed before
' sending and reopened through StartingConnection1 afterwards.
Imports System.Net.Mail

Public Class frmBackupEmail
    Dim rowcounter As Integer
    Dim var As String
    Dim ExcelFileName As String
    Private dbSqlCommand As OleDb.OleDbCommand
    Private flagInsert As Boolean = False
    Private flagUpdate As Boolean = False
    Private FullPaid As String
    Private DuplicateValue As Decimal
    Private Id As String
    Dim Email As MailMessage = New MailMessage
    Dim GroupId As String
    Private objDT As DataTable

    Private Sub frmBackupEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path is built from DBLocation and dbname with an .Accdb extension, so the database
        ' is attached by default unless Clear empties the list.
        ListBox1.Items.Add(DBLocation & dbname & ".Accdb")
        txtBody.Text = "From - " & FirmName
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        Try
            ' Closed before the database file is attached; only a send that succeeds reaches the
            ' reopen call below.
            conSoft.Close()
            Dim SMTP_Send As New SmtpClient
            Dim Credential As New Net.NetworkCredential(txtFrom.Text, txtPassword.Text)
            SMTP_Send.Host = txtHost.Text
            SMTP_Send.EnableSsl = True
            SMTP_Send.UseDefaultCredentials = False
            SMTP_Send.Credentials = Credential
            Using Message As New MailMessage()
            Try
            Message.Subject = txtSubject.Text
            Message.Body = txtBody.Text

            Dim MultiEmailString() As String
            MultiEmailString = txtTo.Text.Split(",")
            Dim ctr As Byte
            For ctr = 0 To MultiEmailString.Length - 1 Step 1
                Message.To.Add(MultiEmailString(ctr))
            Next

            ' The sender, with txtTeam as the display name in UTF-8 encoding.
            Message.From = New MailAddress(txtFrom.Text, txtTeam.Text, System.Text.Encoding.UTF8)

            ' Each list item is a file path that becomes one Attachment.
            If ListBox1.Items.Count <> 0 Then
                For ctr = 0 To ListBox1.Items.Count - 1 Step 1
                    Message.Attachments.Add(New Attachment(ListBox1.Items(ctr)))
                Next
            End If

            SMTP_Send.Send(Message)
            Finally
            Message.Attachments.Dispose() ' lets go of the attached files, the year's database among them, as .NET's MailMessage.Dispose does (Mono's does not)
            SMTP_Send.Dispose()
            End Try
            End Using
            MsgBox("Send Email successfully.")
            StartingConnection1()
        Catch
            ' Any failure in building or sending the message ends here, after the Finally has
            ' released the attachments and the client.
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub cmdAttach_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAttach.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ListBox1.Items.Add(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as text; with "True", MsgExitWindow sets Answer and the form
        ' closes only on Yes.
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

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ListBox1.Items.Clear()
    End Sub
End Class
