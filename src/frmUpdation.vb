''' <summary>
''' Updation: after the backup the main menu takes, recalculates the current stock of every batch
''' (UpdateStock) and the current balance of every account and group (UpdateAccount).
''' </summary>
Public Class frmUpdation

    Private Sub frmUpdation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            lblMsg.Text = "Please wait..."
            Application.DoEvents()
            If chkStock.Checked = True Then
                getSQLResult("Update tblStockMaster set FullSale='N'", False)
                UpdateStock()
            End If
            If chkAccount.Checked = True Then UpdateAccount()
            lblMsg.Text = "Updation successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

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
