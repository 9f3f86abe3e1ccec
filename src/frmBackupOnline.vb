Imports System.IO
Imports System.Windows.Forms.Clipboard

Public Class frmBackupOnline
    ''' <summary>
    ''' Holds the newest backup's name from tblBackup, which is then rewritten into the remote file
    ''' name before uploading.
    ''' </summary>
    Dim BackupName As Object
    Private Sub cmdUploadBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUploadBackup.Click
        Try
            ' A firm name beginning with "M/S" in any letter case loses those three characters, so
            ' "M/S Acme" becomes " Acme" with its leading space kept.
            Var1 = UCase(Mid(FirmName, 1, 3))
            If Var1 = "M/S" Then
                Var1 = Mid(FirmName, 4, FirmName.Length)
            Else
                Var1 = FirmName
            End If
            ' Without a network the handler exits before querying the database or uploading.
            If My.Computer.Network.IsAvailable = True Then

            Else
                MsgBox("Internet is not connected.")
                Exit Sub
            End If


            ' Sorting by SL descending puts the latest backup in row 0, and column 0 of that row
            ' is BackupName.
            mytable = getSQLResult("Select BackupName,BackupDateTime,SL from tblBackup order by SL desc", False)
            If mytable.Rows.Count = 0 Then
                MsgBox("No backup found.")
                Exit Sub
            End If
            BackupName = mytable.Rows(0)(0).ToString()

            ' The local path must be built before the next line prefixes BackupName, because the
            ' file on disk carries only the bare name.
            Dim FirstBackupLocation As String = DBLocation + "BackUp\" & BackupName & ".Accdb"

            ' For example, RNo "R", Var1 "Acme" and backup "B1" give "R-Acme-B1", and a
            ' BackupOnline of "X" turns that into "X//R-Acme-B1".
            BackupName = RNo + "-" + Var1 + "-" + BackupName

            If BackupOnline <> "" Then
                BackupName = BackupOnline + "//" + BackupName
            End If

            ' The upload shows progress UI and has a 500 ms timeout, and any failure throws into
            ' the Catch below.
            My.Computer.Network.UploadFile(FirstBackupLocation, "ftp://www.backup-host.example//httpdocs//Backup//" & BackupName & ".Accdb", My.Settings.BackupFtpUser, My.Settings.BackupFtpPassword, True, 500)
            SMSMessage = "Backup " + YearCode + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Sent By " + FirmName + ", " + FirmCity + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Contoso Systems"
            SMSTempId = "SMS_TEMPLATE_ID"
            SMSMobileNo = "9000000000"
            SendSMSToMobile()
            ' The second upload uses the name SoftCode + " " + YearCode, which is also
            ' cmdDownload's default. If BackupOnline is empty, it reuses the prefixed name from
            ' the first upload.
            If ChkUpload.Checked Then
                If BackupOnline <> "" Then
                    BackupName = BackupOnline + "//" + SoftCode + " " + YearCode
                End If
                My.Computer.Network.UploadFile(FirstBackupLocation, "ftp://www.backup-host.example//httpdocs//Backup//" & BackupName & ".Accdb", My.Settings.BackupFtpUser, My.Settings.BackupFtpPassword, True, 500)
                SMSMessage = "Backup " + YearCode + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Sent By " + FirmName + ", " + FirmCity + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Contoso Systems"
                SMSTempId = "SMS_TEMPLATE_ID"
                SMSMobileNo = AdminMobileNo
                SendSMSToMobile()
            End If
            ' These steps are reached only after every upload and SMS call succeeds, and an
            ' exception leaves the form open.
            MsgBox("Success")
            Me.Close()
            Me.Dispose()
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cboCategory.DroppedDown = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim AppExl As [Object]
        Dim NewSheet As [Object]
        Dim RecordCount As Int32 = 0
        ' Excel is driven through late binding on Object variables.
        AppExl = CreateObject("Excel.Application")
        NewSheet = AppExl.Workbooks.Add
        Using objReader As New System.IO.StreamReader("E:\ABC1.txt")
            Do While objReader.Peek() >= 0
                Dim text As String = objReader.ReadLine()
                RecordCount = RecordCount + 1
                ' Each text line is pasted through the clipboard into column A, so line n lands in
                ' cell An and the user's clipboard is overwritten.
                Clipboard.SetDataObject(text)
                NewSheet.Worksheets(1).Range("A" + RecordCount.ToString).Select()
                NewSheet.Worksheets(1).Paste()
            Loop
            objReader.Close()
        End Using
        AppExl.Visible = True
        NewSheet = Nothing
        AppExl = Nothing
    End Sub

    Private Sub frmBackupOnline_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The second-upload checkbox and the download button are shown only when an online folder
        ' is configured.
        If BackupOnline <> "" Then
            ChkUpload.Visible = True
            ChkUpload.Checked = True
            cmdDownload.Visible = True
        End If

    End Sub

    Private Sub cmdDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDownload.Click
        If DownloadFile = "" Then
            DownloadFile = SoftCode + " " + YearCode
        End If
        ' The default file name matches the second upload's name, and Process.Start hands the URL
        ' to the system's default handler.
        Var1 = "https://backup-host.example/Backup/" + BackupOnline + "/" + DownloadFile + ".Accdb"
        Call Process.Start(Var1)
    End Sub


End Class
