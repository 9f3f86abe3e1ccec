' Closes and disposes the form from the exit button; when ExitAlert is the string "True", it
' proceeds only if Answer is Yes after MsgExitWindow.
Partial Public Class frmUserRights
    Inherits System.Windows.Forms.Form

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            ' Any other ExitAlert value closes without a prompt.
            Me.Close()
            Me.Dispose()
        End If
    End Sub
End Class
