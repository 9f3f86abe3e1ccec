Imports System.IO

Public Class frmRestore

    Private Sub DriveListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DriveListBox1.SelectedIndexChanged
        Me.DirListBox1.Path = Me.DriveListBox1.Drive
    End Sub

    Private Sub DirListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DirListBox1.SelectedIndexChanged
        Me.FileListBox1.Path = Me.DirListBox1.Path
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        Restore()
    End Sub

    Private Sub DirListBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DirListBox1.TextChanged
        Me.FileListBox1.Path = Me.DirListBox1.Path
    End Sub

    Private Sub DriveListBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DriveListBox1.TextChanged
        Me.DirListBox1.Path = Me.DriveListBox1.Drive
    End Sub

    Private Sub FileListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileListBox1.SelectedIndexChanged
        ' Only the name is kept; the source is always read from the year's BackUp folder, where
        ' the main menu's Backup writes, whichever folder is browsed.
        txtRestoreName.Text = Me.FileListBox1.Text

    End Sub

    Private Sub Restore()
        ' An empty name leaves the source as the Backup folder itself, and FileCopy then throws.
        Dim SRcFile As String = DBLocation & "BackUp\" & txtRestoreName.Text
        Dim TRGFILE As String = System.Windows.Forms.Application.StartupPath & "\"
        ' The target is the year's database that the backup copied; it is closed while copied over.
        TRGFILE = DBLocation & dbname & ".Accdb"
        conSoft.Close()
        FileCopy(SRcFile, TRGFILE)
        StartingConnection1()
        ' Reached only when the copy did not throw.
        lblMsg.Text = "Restore successfully."
    End Sub
    Private Sub frmRestore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Clears the designer placeholder text.
        lblMsg.Text = ""
        ' The lists open on the backups of the year.
        If Directory.Exists(DBLocation & "BackUp") Then DirListBox1.Path = DBLocation & "BackUp"

    End Sub
End Class
