Partial Class frmEmailSend

    ''' <summary>Adds a chosen file to the attachments, as frmBackupEmail's Attach does.</summary>
    Private Sub cmdAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAttach.Click
        Using OpenFileDialog1 As New OpenFileDialog
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ListBox1.Items.Add(OpenFileDialog1.FileName)
            End If
        End Using
    End Sub
End Class
