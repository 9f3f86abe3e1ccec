Imports System.Data.OleDb
Partial Public Class MDIForm2
    Inherits System.Windows.Forms.Form

    Dim CAEmail, FMobileNo1 As String

    ''' <summary>
    ''' Takes this release's version (the newest entry of frmVersion) and records it in tblControl,
    ''' whose Ver the Control Room shows and loadindividualControl reads.
    ''' </summary>
    Private Sub VersionUpdate()
        Version = "18.114"
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDbCommand("Update tblControl set Ver=?", conSoft)
        cmd.Parameters.Add("@Ver", OleDbType.VarWChar).Value = Version
        cmd.ExecuteNonQuery()
    End Sub
End Class
