Imports System.IO
Imports System.IO.Compression
''' <summary>
''' Windows form that fetches a chosen set of installers from one web folder and files them under
''' the application's own Files\Softwares folder.
''' </summary>
Public Class frmSoftwareDownload
    Dim RemoteVerson As String
    ''' <summary>
    ''' DownloadFile, RemoteFile, LocalFile and FileName are shared between the per-software helpers
    ''' and DownloadAndCopy: each helper fills them, then DownloadAndCopy reads them, so they must
    ''' be set before that call.
    ''' </summary>
    Dim DownloadFile As String
    Dim LocalVerson As String
    Dim Input As String
    Dim RemoteFile As String
    Dim LocalFile As String
    Dim inputZip As String
    Dim outputFolder As String
    Dim FileName As String

#Region "Site Exit"
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as the text "True", not as a Boolean; any other value closes the
        ' form at once without asking.
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is read after MsgExitWindow returns; anything other than Yes leaves the form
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
#End Region

#Region "Command Button Go"
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' This is the staging folder every helper downloads into before copying, so it is created
        ' up front.
        Input = Application.StartupPath + "\Download"
        If Not System.IO.Directory.Exists(Input) Then
            MkDir(Input)
        End If
        ' Ticked boxes are handled one after another in this fixed order, each blocking until its
        ' download finishes or fails. Each box is cleared after its attempt whether or not the
        ' download worked.
        If chkNetFramework.Checked = True Then
            NetFramework()
            chkNetFramework.Checked = False
        End If
        If chkAccessDatabaseEngine.Checked = True Then
            AccessDatabaseEnginer()
            chkAccessDatabaseEngine.Checked = False
        End If
        If chkAnyDesk.Checked = True Then
            AnyDesk()
            chkAnyDesk.Checked = False
        End If
        If chkCrystalReports200532bit.Checked = True Then
            CrystalReports200532bit()
            chkCrystalReports200532bit.Checked = False
        End If

        If chkCrystalReports200564bit.Checked = True Then
            CrystalReports200564bit()
            chkCrystalReports200564bit.Checked = False
        End If
        If chkGSTR1OfflineTool2025.Checked = True Then
            GSTR1OfflineTool2025()
            chkGSTR1OfflineTool2025.Checked = False
        End If
        If chkTeamViewer.Checked = True Then
            TeamViewer()
            chkTeamViewer.Checked = False
        End If
        If chkUltraViewer.Checked = True Then
            UltraViewer()
            chkUltraViewer.Checked = False
        End If
        If chkWindowsInstaller.Checked = True Then
            WindowsInstaller()
            chkWindowsInstaller.Checked = False
        End If
        If chkWinRAR32bit.Checked = True Then
            WinRAR32bit()
            chkWinRAR32bit.Checked = False
        End If
        If chkWinRAR64bit.Checked = True Then
            WinRAR64bit()
            chkWinRAR64bit.Checked = False
        End If
        ' The form closes once every ticked item has been tried, even if some of them failed.
        Me.Close()
        Me.Dispose()
    End Sub
#End Region

#Region "Form Load"
    Private Sub frmSoftwareDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts with an empty message line.
        lblMsg.Text = ""
    End Sub
#End Region

#Region "NetFramework"
    Private Sub NetFramework()
        ' For example, RemoteFile becomes the portal's Download URL ending in
        ' NetFrameWork2.0-32-bit.exe, DownloadFile becomes
        ' StartupPath\Download\NetFrameWork2.0-32-bit.exe, and LocalFile becomes
        ' StartupPath\Files/Softwares\NetFrameWork2.0-32-bit.exe. Every helper below follows the
        ' same pattern with only FileName changed.
        FileName = "NetFrameWork2.0-32-bit.exe"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        ' Files\Softwares is not created here, so if it is missing the later FileCopy throws, and
        ' the error is shown by DownloadAndCopy.
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    Private Sub AccessDatabaseEnginer()
        FileName = "AccessDatabaseEngine64-bit.exe"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    Private Sub AnyDesk()
        FileName = "AnyDesk.exe"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    Private Sub CrystalReports200532bit()
        FileName = "CrystalReport200532-bit.msi"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    Private Sub CrystalReports200564bit()
        FileName = "CrystalReport200564-bit.msi"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    Private Sub GSTR1OfflineTool2025()
        FileName = "GSTR1OfflineTool2025.rar"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    Private Sub TeamViewer()
        FileName = "TeamViewer.exe"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    Private Sub UltraViewer()
        FileName = "UltraViewer.exe"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    Private Sub WindowsInstaller()
        FileName = "WindowsInstaller3.1.exe"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    Private Sub WinRAR32bit()
        FileName = "WinRAR32-bit.exe"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    Private Sub WinRAR64bit()
        FileName = "WinRAR64-bit.exe"
        RemoteFile = "https://software-portal.example/Download/" & FileName
        DownloadFile = Application.StartupPath + "\Download\" & FileName
        LocalFile = Application.StartupPath + "\Files/Softwares\" & FileName
        DownloadAndCopy()
    End Sub
    ' A failed download is shown, and the next software ticked is still fetched.
    Private Sub DownloadAndCopy()
        Try
            ' Arguments are no user name or password, a progress dialog shown, a 5000 ms
            ' connection timeout, and overwrite of any file already staged under that name.
            ' Cancelling the progress dialog raises an exception, which is caught below like any
            ' other failure.
            My.Computer.Network.DownloadFile(RemoteFile, DownloadFile, Nothing, Nothing, True, 5000, True)
            ' The file is copied to its final place only after the download has fully completed.
            FileCopy(DownloadFile, LocalFile)
            ' Deleting the staged copy keeps the Download folder empty between items. If the copy
            ' throws, this line is skipped and the staged file stays behind.
            Kill(DownloadFile)
        Catch ex As Exception
            ' The error is shown in a message box and the method returns normally, so cmdGo_Click
            ' goes on with its next check box.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

End Class
