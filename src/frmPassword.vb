''' <summary>
''' Asks for the logged-in user's password before a fee receipt is deleted (frmFeeCollection's
''' Delete). FlagBatch tells the caller whether the password was given.
''' </summary>
Public Class frmPassword

    Private Sub frmPassword_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        FlagBatch = False
        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If txtPassword.Text <> "" And txtPassword.Text = Password Then
            FlagBatch = True
            Me.Close()
        Else
            MsgBox("Invalid Password")
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        FlagBatch = False
        Me.Close()
    End Sub

End Class
