''' <summary>
''' Updates the installed program from a per-customer folder on a remote server. On load, the form
''' reads the first row of tblUser and tblControl to set shared database globals and the download
''' prefix, then puts the remote and local zip paths in the text boxes. The update button checks the
''' network, then either opens the remote zip link in the default handler or runs the automatic
''' path. That path downloads the zip into the Download folder, extracts it there through
''' Shell.Application, copies every file from that folder into the startup folder, starts
''' VeldeTra.exe and ends this process. UpdateAutomatic must set inputZip and outputFolder before
''' UnZip runs.
''' </summary>
Public Class frmUpdateNow
    Dim objDT As DataTable
    Dim Prefix As String
    Dim RemoteVerson As String
    Dim LocalVerson As String

    Private Sub frmUpdateNow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call StartingConnection()

        mytable = getSQLResultStart("Select SoftCode,YearCode,DBLocation from tblUser", False)
        ' Only the first row is read, and there is no Try here, so an empty tblUser makes Rows(0)
        ' throw during load.
        SoftCode = mytable.Rows(0).Item(0).ToString
        YearCode = mytable.Rows(0).Item(1).ToString
        DBLocation = mytable.Rows(0).Item(2).ToString

        dbname = SoftCode & " " & YearCode

        ' An empty location falls back to the Database folder under the startup path.
        If DBLocation = "" Then
            DBLocation = Application.StartupPath & "/Database/"
        End If

        Call StartingConnection1()

        mytable = getSQLResult("Select DownloadCode from tblControl", False)
        Prefix = mytable.Rows(0).Item(0).ToString

        ' The server path is built from the prefix: a prefix of ABC gives .../Update/ABC/PATH.zip,
        ' with Version.txt beside it.
        txtRemoteFile.Text = "https://updates.example/Update" & "/" & Prefix & "/" & "PATH.zip"
        RemoteVerson = "https://updates.example/Update" & "/" & Prefix & "/" & "Version.txt"

        Dim strPath As String
        strPath = Application.StartupPath & "\Download"

        If Not strPath.EndsWith("\") Then strPath = strPath & "\"
        txtLocalFile.Text = strPath & "PATH.zip"
        LocalVerson = Application.StartupPath & "\Download\Version.txt"
    End Sub

    Private Sub loadindividualLastUser(ByVal strsql As String)
        Try

            Dim mySqlDa As New OleDb.OleDbDataAdapter(strsql, conSoftStart)
            Dim myds As New DataSet
            Dim myrow As DataRow
            myds.Clear()
            mySqlDa.Fill(myds, "tblCategoryType")

            ' dbname changes only when the query returns a row, and any error is shown as a
            ' message box instead of being thrown.
            If myds.Tables("tblCategoryType").Rows.Count > 0 Then

                myrow = myds.Tables("tblCategoryType").Rows(0)

                dbname = myrow.Item("SoftCode").ToString & " " & myrow.Item("YearCode").ToString


                mySqlDa.Dispose()
                myds.Dispose()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Dim inputZip As String = "input zip file path"
    Dim outputFolder As String = "output folder path"
    Dim shObj = CreateObject("Shell.Application")

    Sub UnZip()

        ' CreateDirectory does nothing if the folder already exists, so it is safe to call on the
        ' Download folder.
        System.IO.Directory.CreateDirectory(outputFolder)

        'get the destination folder
        Dim objdest = shObj.NameSpace(outputFolder)
        'get the files in the ziped file
        Dim items = shObj.NameSpace(inputZip)
        ''Unzip the file
        'copy the files
        '(4) Do not display a progress dialog box.
        objdest.CopyHere(items.Items, 4)
        ' The extracted item list and target folder are handed to frmDownload.WaitExtracted after
        ' CopyHere is called.
        frmDownload.WaitExtracted(items.Items, outputFolder)

    End Sub

    Dim i As Integer
    Private Function PasteFiles() As Boolean
        ' With On Error Resume Next, a failing copy or delete does not stop the loop; Err is
        ' cleared and checked around each copy instead.
        On Error Resume Next

        Dim Temp_File_Location As String = Application.StartupPath & "\Download\"
        Dim File_Location As String = Application.StartupPath & "\"

        Dim MyDir As New System.IO.DirectoryInfo(Application.StartupPath & "\Download\")
        Dim Files As System.IO.FileInfo() = MyDir.GetFiles

        ListBox1.Items.Clear()

        Dim file As System.IO.FileInfo
        For Each file In Files
            ' Items are FileInfo objects, so the late-bound .Name below gives each file's bare
            ' name.
            ListBox1.Items.Add(file)
        Next

        Dim copyFailed As Boolean = False
        For i = 0 To ListBox1.Items.Count - 1
            Dim Destanation_Path As String = File_Location & ListBox1.Items(i).Name
            Dim Clip_Path As String = Temp_File_Location & ListBox1.Items(i).Name
            Err.Clear()
            FileCopy(Clip_Path, Destanation_Path)
            If Err.Number <> 0 Then
                copyFailed = True
            Else
                ' A source file is deleted only after it is copied, so a failed file stays in
                ' Download.
                Kill(Clip_Path)
            End If
        Next

        ' PATH.zip sits in Download too, so the loop copies it into the startup folder, and it is
        ' deleted from there.
        Kill(File_Location & "PATH.zip")

        If copyFailed Then
            MessageBox.Show("Update could not be completed.")
        Else
            MessageBox.Show("Update Successfully.")
        End If
        Return Not copyFailed

    End Function

    Private Sub UpdateAutomatic()
        Try

            Dim strPath As String
            strPath = Application.StartupPath & "\Download"
            If IO.Directory.Exists(strPath) Then

            Else
                MkDir(strPath)
            End If

            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the wait cursor show before the synchronous DownloadFile blocks the UI
            ' thread.
            Application.DoEvents()

            Using MyWebClient As New System.Net.WebClient
                MyWebClient.DownloadFile(Me.txtRemoteFile.Text, Me.txtLocalFile.Text)
            End Using

            ' UnZip reads these fields, so they must point at the downloaded zip first.
            inputZip = strPath + "\PATH.zip"
            outputFolder = strPath

            Call UnZip()
            ' A failed copy does not restart the program partly updated.
            If Not PasteFiles() Then Exit Try


            Dim pr As New Process()
            pr.StartInfo.FileName = Application.StartupPath & "/VeldeTra.exe" 'Set fileName 

            ' End stops the process right after the new program starts, so the cursor reset below
            ' runs only on failure.
            pr.Start()
            End
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Download Error", _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub UpdateManual()


        Dim link As String = txtRemoteFile.Text
        System.Diagnostics.Process.Start(link)

    End Sub


    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        ' Focusing the box opens its list straight away.
        cboCategory.DroppedDown = True
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Close()
        Dispose()
    End Sub

    Private Sub cmdUpdateNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateNow.Click
        Try

            If My.Computer.Network.IsAvailable = True Then
            Else
                MsgBox("Internet is not connected.")
                Exit Sub
            End If

            ' Any text other than exactly Automatic, including empty, takes the manual path.
            If cboCategory.Text = "Automatic" Then
                UpdateAutomatic()
            Else
                UpdateManual()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Public NotInheritable Class ZipFile


    End Class

End Class
