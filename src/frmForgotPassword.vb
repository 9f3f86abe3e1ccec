''' <summary>
''' Lets a user pick an account name from tblUserMaster and have that account's stored password sent
''' by SMS to its recorded mobile number. Loading fills the name list. Choosing a name fills the
''' mobile and password boxes. The send button reads the row again and, when a network is present,
''' fills the shared SMS message, template and number fields before calling SendSMSToMobile.
''' </summary>
Public Class frmForgotPassword

    Private Sub frmForgotPassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FillComboStart(cboUserName, conSoft, "select UserName from tblUserMaster  order by  UserName ", "UserName", "")
        cboUserName.Focus()
    End Sub

    Private Sub cboUserName_GotFocus(sender As Object, e As EventArgs) Handles cboUserName.GotFocus
        ' Opening the list on focus means the focus call made during load shows the names straight
        ' away.
        cboUserName.DroppedDown = True
    End Sub

    Private Sub cboUserName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUserName.SelectedIndexChanged
        ' Doubling single quotes keeps a name like O'Neil inside the SQL string literal.
        mytable = getSQLResultStart("Select MobileNo,Password1 from tblUserMaster where UserName='" & cboUserName.Text.Replace("'", "''") & "'", False)
        If mytable.Rows.Count > 0 Then
            txtMobileNo.Text = mytable.Rows(0)(0).ToString
            txtPassword.Text = mytable.Rows(0)(1).ToString
        End If
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If cboUserName.Text = "" Then
            MsgBox("Please select User Name.")
            cboUserName.Focus()
        Else
            ' This reads the row again, so typed text that never fired a selection change still
            ' gets its own values.
            mytable = getSQLResultStart("Select MobileNo,Password2 from tblUserMaster where UserName='" & cboUserName.Text.Replace("'", "''") & "'", False)
            If mytable.Rows.Count > 0 Then
                txtMobileNo.Text = mytable.Rows(0)(0).ToString
                txtPassword.Text = mytable.Rows(0)(1).ToString
            Else
                MsgBox("Mobile No is not available.")
                Exit Sub
            End If
            ' The row can exist with an empty MobileNo, and a DBNull value also becomes "" through
            ' ToString.
            If txtMobileNo.Text = "" Then
                MsgBox("Mobile No is not available.")
                Exit Sub
            End If
            ' This only reports whether some network connection is up, not whether the SMS service
            ' can be reached.
            If My.Computer.Network.IsAvailable = True Then

                SMSMessage = "Dear " & cboUserName.Text & "," & vbCrLf & vbCrLf & "Your password is " & txtPassword.Text & vbCrLf & vbCrLf & "Regards," & vbCrLf & vbCrLf & "VeldeTra Team"
                SMSTempId = "YOUR_SMS_TEMPLATE_ID"
                SMSMobileNo = txtMobileNo.Text
                SendSMSToMobile()
                MsgBox("SMS Send successfully. ")
            Else
                MsgBox("Please connect Internet")

            End If

        End If
    End Sub
End Class
