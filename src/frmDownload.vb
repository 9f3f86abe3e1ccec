''' <summary>
''' Lets the user pick a download category in cboCategory and fetches the matching content over HTTP
''' with My.Computer.Network.DownloadFile. The content can be a set of audio prompts, a GSTR1
''' workbook, or an update package. The update path shares form-level fields: Downloader sets
''' RemoteFile, LocalFile, Input, inputZip and outputFolder, and only then calls UnZip and
''' PasteFiles, which read them. UnZip extracts through the Windows Shell object in shObj and blocks
''' until every item is written. PasteFiles then moves the extracted files into the application
''' folder.
''' </summary>
Public Class frmDownload
    Dim RemoteVerson, LocalVerson As String
    Dim Input As String
    Dim RemoteFile As String, LocalFile As String
    Dim inputZip As String
    Dim outputFolder As String
    Dim FileName As String
    ''' <summary>
    ''' A single Shell.Application COM object is created with the form and reused by UnZip for both
    ''' the zip namespace and the target folder.
    ''' </summary>
    Dim shObj As Object = CreateObject("Shell.Application")
    Private Sub frmDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears the status label so it only shows messages from this session's downloads.
        lblMsg.Text = ""
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDownload.Click
        ' Hidden on every click, whichever category is chosen.
        PanelSoftware.Visible = False
        If cboCategory.Text = "Software" Then
            ' Shows the other form modally, so this form only closes after that dialog is
            ' dismissed.
            frmSoftwareDownload.ShowDialog()
            Me.Close()
            Me.Dispose()
        ElseIf cboCategory.Text = "Downloader" Then
            Downloader()
        ElseIf cboCategory.Text = "Video Files" Then
        ElseIf cboCategory.Text = "Audio Files" Then
            AudioFiles()
        ElseIf cboCategory.Text = "GSTR1 2022" Then
            GSTR1_2022()
        ElseIf cboCategory.Text = "GSTR1 2025" Then
            GSTR1_2025()
        End If
    End Sub
    Private Sub AudioFiles()
        ' RemoteFile and DownloadFile are base paths that AudioDownload joins with FileName and
        ' ".mp3".
        RemoteFile = "https://media.example/Audio/Business/"
        DownloadFile = Application.StartupPath + "\Files\Audio\"
        FileName = "AccountGroupS"
        ' Each call reads the FileName set just before it, so each assignment must stay directly
        ' above its call.
        AudioDownload()
        FileName = "AccountMaster"
        AudioDownload()
        FileName = "AccountNameS"
        AudioDownload()
        FileName = "AccountNameT"
        AudioDownload()
        FileName = "AddressT"
        AudioDownload()
        FileName = "BatchEscape"
        AudioDownload()
        FileName = "BatchNoT"
        AudioDownload()
        FileName = "BillingOnS"
        AudioDownload()
        FileName = "CashCreditModeS"
        AudioDownload()
        FileName = "CBPackT"
        AudioDownload()
        FileName = "CompanyNameS"
        AudioDownload()
        FileName = "CreditAmountT"
        AudioDownload()
        FileName = "DataDelete"
        AudioDownload()
        FileName = "DataSave"
        AudioDownload()
        FileName = "DataUpdate"
        AudioDownload()
        FileName = "DateT"
        AudioDownload()
        FileName = "DebitAmountT"
        AudioDownload()
        FileName = "DiscT"
        AudioDownload()
        FileName = "DLNoT"
        AudioDownload()
        FileName = "DueDateT"
        AudioDownload()
        FileName = "EmailIdT"
        AudioDownload()
        FileName = "FreeQtyT"
        AudioDownload()
        FileName = "GeneralMaster"
        AudioDownload()
        FileName = "GroupS"
        AudioDownload()
        FileName = "GSTNoT"
        AudioDownload()
        FileName = "GSTT"
        AudioDownload()
        FileName = "HSNCodeS"
        AudioDownload()
        FileName = "InvoiceNoT"
        AudioDownload()
        FileName = "LotNoT"
        AudioDownload()
        FileName = "MobileNoT"
        AudioDownload()
        FileName = "ModeS"
        AudioDownload()
        FileName = "MRPT"
        AudioDownload()
        FileName = "OpeningQtyT"
        AudioDownload()
        FileName = "PcsT"
        AudioDownload()
        FileName = "ProductMaster"
        AudioDownload()
        FileName = "ProductNameS"
        AudioDownload()
        FileName = "ProductNameT"
        AudioDownload()
        FileName = "PurchaseRateT"
        AudioDownload()
        FileName = "QtyT"
        AudioDownload()
        FileName = "RemarksT"
        AudioDownload()
        FileName = "Sales"
        AudioDownload()
        FileName = "SalesManS"
        AudioDownload()
        FileName = "SalesQtyT"
        AudioDownload()
        FileName = "SalesRateT"
        AudioDownload()
        FileName = "SchemeT"
        AudioDownload()
        FileName = "SizeT"
        AudioDownload()
        FileName = "StateS"
        AudioDownload()
        FileName = "StationS"
        AudioDownload()
        FileName = "TypeT"
        AudioDownload()
        ' The form closes after the last file is tried, even if some downloads failed.
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub AudioDownload()
        ' Skips a prompt already present under the startup folder, so only missing files are
        ' fetched on a rerun.
        Var1 = AppStartupPath + "\Files\Audio\" + FileName + ".mp3"
        If IO.File.Exists(Var1) Then Exit Sub
        ' For FileName "DateT" this builds RemoteFile + "DateT.mp3", saved as DownloadFile +
        ' "DateT.mp3".
        Var1 = RemoteFile + FileName + ".mp3"
        Var2 = DownloadFile + FileName + ".mp3"
        Try
            ' Arguments: no credentials, show the progress UI, a 5000 ms connection timeout, and
            ' overwrite any existing file.
            My.Computer.Network.DownloadFile(Var1, Var2, Nothing, Nothing, True, 5000, True)
        Catch
            ' The error only goes to the label, so the list continues and the label ends up
            ' holding the latest failure.
            lblMsg.Text = Err.Description
        End Try
    End Sub
    Private Sub GSTR1_2022()
        Try
            Var1 = "https://downloads.example/Download/GSTR1_2022.xlsx"
            Var2 = AppStartupPath + "\GST Reports\GSTR1_2022.xlsx"
            ' Overwrites any earlier copy of the workbook in the GST Reports folder.
            My.Computer.Network.DownloadFile(Var1, Var2, Nothing, Nothing, True, 5000, True)
            lblMsg.Text = "Success"
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub GSTR1_2025()
        Try
            Var1 = "https://downloads.example/Download/GSTR1_2025.xlsx"
            Var2 = AppStartupPath + "\GST Reports\GSTR1_2025.xlsx"
            My.Computer.Network.DownloadFile(Var1, Var2, Nothing, Nothing, True, 5000, True)
            lblMsg.Text = "Success"
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub Downloader()
        RemoteFile = "https://downloads.example/Update/Update.zip"
        Dim mf As String = Application.StartupPath + "\Download"
        ' Ensures the trailing backslash so "Update.zip" joins as a file inside Download rather
        ' than onto the folder name.
        If Not mf.EndsWith("\") Then mf = mf + "\"
        LocalFile = mf + "Update.zip"
        LocalVerson = Application.StartupPath + "\Download\Version.txt"
        Input = System.Windows.Forms.Application.StartupPath + "\Download"
        ' The Download folder must exist before DownloadFile writes the zip into it.
        If System.IO.Directory.Exists(Input) = True Then ' Directory Exists 
        Else ' Directory does not exists 
            MkDir(Input)
        End If
        Try
            My.Computer.Network.DownloadFile(RemoteFile, LocalFile, Nothing, Nothing, True, 5000, True)
        Catch
            MsgBox(Err.Description)
            ' Stops before extraction, so a failed download never unzips or moves stale files.
            Exit Sub
        End Try
        ' These are the same path as LocalFile, built from Input instead, and are the fields that
        ' UnZip reads.
        inputZip = Input + "\Update.zip"
        outputFolder = Input
        UnZip()
        PasteFiles()
    End Sub
    Sub UnZip()
        ' CreateDirectory does nothing if the folder already exists.
        System.IO.Directory.CreateDirectory(outputFolder)
        Dim zipItems As Object = shObj.NameSpace(inputZip).Items
        ' The Shell flag 4 hides the progress dialog. The copy runs asynchronously, hence the wait
        ' that follows.
        shObj.NameSpace(outputFolder).CopyHere(zipItems, 4)
        WaitExtracted(zipItems, outputFolder)
    End Sub
    ''' <summary>The shell copies on its own, so this waits until each zip item is in folder and no longer written.</summary>
    Friend Shared Sub WaitExtracted(ByVal zipItems As Object, ByVal folder As String)
        For Each zipItem As Object In zipItems
            ' Each item is expected at folder plus its own name, such as Download\app.exe for an
            ' item app.exe. The loop rechecks every 100 ms until that item is ready.
            Do Until IsExtracted(IO.Path.Combine(folder, IO.Path.GetFileName(zipItem.Path)))
                Threading.Thread.Sleep(100)
            Loop
        Next
    End Sub
    Friend Shared Function IsExtracted(ByVal target As String) As Boolean
        ' A folder counts as done as soon as it appears.
        If IO.Directory.Exists(target) Then Return True
        If Not IO.File.Exists(target) Then Return False
        Try
            ' Exclusive open fails with IOException while the Shell still holds the file, which is
            ' how an unfinished write is detected.
            Using fs As New IO.FileStream(target, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
            End Using
            Return True
        Catch ex As IO.IOException
            Return False
        End Try
    End Function
    Private Sub PasteFiles()
        ' Any error skips only that statement. The FileCopy result is checked through Err.Number
        ' below.
        On Error Resume Next
        Dim Sourcepath As String = Application.StartupPath + "\Download\"
        Dim DestinationPath As String = Application.StartupPath + "\"
        Dim Di As New IO.DirectoryInfo(Application.StartupPath + "\Download\")
        Dim aryFi As IO.FileInfo() = Di.GetFiles()
        Dim FI As IO.FileInfo
        ' The listbox holds the FileInfo objects and is the list the copy loop walks.
        ListBox1.Items.Clear()
        For Each FI In aryFi
            ListBox1.Items.Add(FI)
        Next
        Dim copyFailed As Boolean = False
        For i = 0 To ListBox1.Items.Count - 1
            Dim destinationFile As String = DestinationPath & ListBox1.Items(i).Name
            Dim sourceFile As String = Sourcepath & ListBox1.Items(i).Name
            ' Cleared before each copy so Err.Number reflects only this file.
            Err.Clear()
            FileCopy(sourceFile, destinationFile)
            If Err.Number <> 0 Then
                copyFailed = True
            Else
                ' The source is deleted only after a successful copy, so failed files stay in
                ' Download.
                Kill(sourceFile)
            End If
        Next
        ' Update.zip is itself among the copied files, so its copy in the application folder is
        ' removed here.
        Kill(DestinationPath + "Update.zip")
        If copyFailed Then
            MessageBox.Show("Update could not be completed.")
        Else
            MessageBox.Show("Update Successfully.")
        End If
    End Sub
    Private Sub cboCategory_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        ' Opens the list as soon as the combo gets focus.
        cboCategory.DroppedDown = True
    End Sub

End Class
