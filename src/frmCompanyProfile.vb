' Closes the form from its exit button, asking for confirmation only when ExitAlert holds the text
' "True".
Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataGridView
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmCompanyProfile

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is checked after MsgExitWindow runs; any reply other than Yes leaves the form
            ' open.
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If

    End Sub
End Class
