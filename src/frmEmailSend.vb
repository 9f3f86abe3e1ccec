' Sends email over SMTP with a sender account read from tblEmailMaster into the form's text boxes
' when the form loads. Load records in FlagEmail whether an account row was found, and Send then
' appends a demo notice to the outgoing body when it was not. Send splits the comma-separated
' recipients, attaches every file path listed in ListBox1, and sends over SSL with the shown
' credentials. Success or the error text is reported in a message box.
Imports System.Net.Mail
Public Class frmEmailSend
    Dim Email As New MailMessage
    ''' <summary>
    ''' Set only by Load; False means no account row, so every sent body gets the demo notice.
    ''' </summary>
    Dim FlagEmail As Boolean = False

    Private Sub frmEmailSend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTo.Text = LCase(txtTo.Text)
        ' Only the first row supplies host, address and password; any further rows are ignored.
        mytable = getSQLResult("Select * from tblEmailMaster", False)
        If mytable.Rows.Count > 0 Then
            txtHost.Text = mytable.Rows(0).Item("Host").ToString
            txtURL.Text = mytable.Rows(0).Item("EmailId").ToString
            txtPassword.Text = mytable.Rows(0).Item("Pass").ToString
            FlagEmail = True
        Else
            FlagEmail = False
        End If
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        Try
            If txtTo.Text = "" Then
                MsgBox("Please enter email Id")
                txtTo.Focus()
                Exit Sub
            End If
            ' Added to the outgoing text only, so the box keeps what was typed.
            Dim bodyText As String = txtBody.Text
            If FlagEmail = False Then
                bodyText = bodyText & "        This email can be used for demo purpose only."
            End If

            Dim smtp As New System.Net.Mail.SmtpClient
            Dim objNet As New System.Net.NetworkCredential(txtURL.Text, txtPassword.Text)
            smtp.Host = txtHost.Text
            smtp.EnableSsl = True
            smtp.UseDefaultCredentials = False
            smtp.Credentials = objNet

            Using oMsg As New System.Net.Mail.MailMessage()
            Try
            oMsg.Subject = txtSubject.Text
            oMsg.Body = bodyText

            Dim str1() As String = txtTo.Text.Split(",")
            Dim i As Byte

            For i = 0 To str1.Length - 1
                oMsg.To.Add(str1(i))
            Next

            oMsg.From = New System.Net.Mail.MailAddress(txtURL.Text, txtTeam.Text, System.Text.Encoding.UTF8)
            If Not ListBox1.Items.Count = 0 Then
                For i = 0 To ListBox1.Items.Count - 1
                    oMsg.Attachments.Add(New Attachment(ListBox1.Items(i)))
                Next
            End If
            smtp.Send(oMsg)
            Finally
            oMsg.Attachments.Dispose() ' lets go of the attached files, as .NET's MailMessage.Dispose does (Mono's does not)
            End Try
            MsgBox("Email send successfully.")
            End Using

        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared with the string "True"; any other value closes without asking.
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
