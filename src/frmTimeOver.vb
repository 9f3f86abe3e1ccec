''' <summary>
''' Time Over: shown by the main menu's idle timer; the work goes on only after the logged-in
''' user's password (either of the two frmLogin2 accepts), else the program ends.
''' </summary>
Public Class frmTimeOver

    Private Sub frmTimeOver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub

    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click
        If txtPassword.Text <> "" And (txtPassword.Text = Password Or txtPassword.Text = HighSecurityPassword) Then
            ' The idle count starts again.
            Kount1 = 0
            Minute = 0
            MDIForm2.TimerTimeOver.Enabled = True
            Me.Close()
            Me.Dispose()
        Else
            MsgBox("Invalid Password")
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then cmdLogin_Click(Me, e)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub

End Class
