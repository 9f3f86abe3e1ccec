Imports System.Data.OleDb


''' <summary>
''' Changes the signed-in user's password in tblUserMaster once the old password has been confirmed.
''' SecurityAlert decides whether the Password2 or Password1 column is both checked and updated. The
''' reset button runs the blank-field checks and then Submit. Pressing Enter in the old-password box
''' checks it early and moves focus on. Pressing Enter in the new-password box fires the reset
''' button's handler.
''' </summary>
Public Class frmPasswordReset
    Dim rowcounter As Integer
    Dim mytable As DataTable
    Dim var As String
    Dim CategoryId As String
    Dim UserId1 As String
    Dim flagInsert As Boolean = False
    Dim flagSave As Boolean = False
    Dim flagSubmit As Boolean = False
    Dim flagGridClick As Boolean = False
    Dim dbSqlCommand As OleDbCommand
    Dim nonNumberEntered As Boolean = False
    Private Sub Submit()
        Try


            ' Var1 is picked once here, so the count query and the update always use the same
            ' column.
            If SecurityAlert = "Yes" Then
                Var1 = "Password2"
            Else
                Var1 = "Password1"
            End If

            ' Single quotes are doubled so the values stay inside the SQL string literals; for
            ' example, O'Neil becomes O''Neil. A True result from isidexistStart is taken as the
            ' old password matching.
            If isidexistStart("select count(UserId) from tblUserMaster where  UserId = '" & Replace(UserId, "'", "''") & "'  and " & Var1 & "='" & Replace(txtOldPassword.Text, "'", "''") & "'") Then

                getSQLResultStart("update tblUserMaster set " & Var1 & "='" & Replace(txtPassword.Text, "'", "''") & "' where UserId='" & Replace(UserId, "'", "''") & "'  ", False)
                MsgBox("Password Reset successfully.")
                Me.Close()
                Me.Dispose()
                txtOldPassword.Text = ""
                txtPassword.Text = ""
                txtOldPassword.Focus()
            Else
                MsgBox("Old Password is wrong. Try again!")
                Exit Sub

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ' The new password is checked first, so if both boxes are blank the message and focus go
        ' to the new-password box.
        If txtPassword.Text = "" Then
            MsgBox("Please enter Password")
            txtPassword.Focus()
            Exit Sub
        End If

        If txtOldPassword.Text = "" Then
            MsgBox("Please enter  OldPassword")
            txtOldPassword.Focus()
            Exit Sub
        End If
        ' end validation
        Submit()

    End Sub

    Private Sub txtOldPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOldPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' This is the same check as Submit, with the column chosen inline. It only moves focus
            ' and never updates anything.
            If isidexistStart("select count(UserId) from tblUserMaster where  UserId = '" & Replace(UserId, "'", "''") & "'  and " & IIf(SecurityAlert = "Yes", "Password2", "Password1") & "='" & Replace(txtOldPassword.Text, "'", "''") & "'") Then
                txtPassword.Focus()
            Else
                MsgBox("Old Password is wrong. Try again!")
                Exit Sub
            End If
        End If
    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Reusing the button handler means Enter goes through the same blank-field checks.
            CmdSubmit_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtOldPassword.Focus()
        End If

    End Sub

    Private Sub frmPasswordReset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtOldPassword.Focus()
    End Sub

    Private Sub cmdExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as the string "True". When it matches, the form closes only if
        ' MsgExitWindow leaves Answer as Yes.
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
