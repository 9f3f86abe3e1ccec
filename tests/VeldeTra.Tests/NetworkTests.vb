' The network jobs: the backup e-mailed to the company, the reports e-mailed from frmEmailSend, the
' online backup, a GST-return template, the audio prompts, the update and the software downloaded, each
' through its screen's own code against a Debian server started on this machine for the test (aiosmtpd on
' port 25, pyftpdlib on port 21, python's http.server over HTTPS on 443) at the host the program names,
' which /etc/hosts points here.
Imports System.IO
Imports System.Reflection
Imports System.Net.Sockets
Imports VeldeTra

''' <summary>
''' Each test method gets a new instance of this class from xUnit, and Dispose runs after it, so the
''' server and the shared fields below live for one test only.
''' </summary>
Public Class NetworkTests
    Implements IDisposable

    ''' <summary>
    ''' The python3 server the current test started, or Nothing if the test started none; Dispose
    ''' kills it.
    ''' </summary>
    Private Server As Process
    ''' <summary>
    ''' Lines the server prints on stdout, gathered by the OutputDataReceived handler on a pool
    ''' thread, so every read or write takes the lock on this builder.
    ''' </summary>
    Private ReadOnly Printed As New Text.StringBuilder

    ''' <summary>
    ''' Closes every open form, including the default instances the program keeps, so the next test
    ''' finds none left over. Waiting for the killed server to exit lets the next test bind the same
    ''' port.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each w In Application.OpenForms.OfType(Of Form)().ToList() : w.Close() : Next
        If Server IsNot Nothing AndAlso Not Server.HasExited Then Server.Kill()
        If Server IsNot Nothing Then Server.WaitForExit()
    End Sub

    ''' <summary>
    ''' Searches the whole control tree below f. If no control has the name, indexing (0) throws, so
    ''' a misspelt name fails the test at once rather than passing silently.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' PerformClick runs the button's Click handlers just as a mouse click would.
    ''' </summary>
    Private Shared Sub Click(f As Control, name As String)
        Find(Of Button)(f, name).PerformClick()
    End Sub

    Private Shared Sub SetText(f As Control, name As String, text As String)
        f.Controls.Find(name, True)(0).Text = text
    End Sub

    ''' <summary>
    ''' Reads the program's My.Forms object, a non-public static property of VeldeTra.My.MyProject,
    ''' and then its property for type T. That is the default instance the program itself uses when
    ''' it refers to a form by its class name, so the test and the program work on the same form.
    ''' </summary>
    Private Shared Function DefaultInstance(Of T As Form)() As T
        Dim forms = GetType(MDIForm2).Assembly.GetType("VeldeTra.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Starts a Debian python3 server and waits until it listens on the port.</summary>
    Private Sub Serve(port As Integer, ParamArray args() As String)
        ' The -u switch turns off python's output buffering, so each line the server prints
        ' reaches the handler when it is printed.
        Dim info As New ProcessStartInfo("/usr/bin/python3", "-u " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Server = Process.Start(info)
        AddHandler Server.OutputDataReceived,
            Sub(s, e)
                SyncLock Printed
                    Printed.AppendLine(e.Data)
                End SyncLock
            End Sub
        ' Both pipes are read. Only stdout lines are kept; stderr is drained so that a full pipe
        ' cannot stall the server.
        Server.BeginOutputReadLine()
        Server.BeginErrorReadLine()
        ' Tries to connect up to 100 times, 100 ms apart, which gives the server about 10 seconds.
        ' The first accepted connection proves it is listening, and the client is closed at once.
        For i = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New Exception("the server did not start on port " & port)
    End Sub

    ''' <summary>
    ''' Polls up to 50 times, 100 ms apart (about 5 seconds), until the server has printed "END
    ''' MESSAGE". After that it returns whatever has arrived, so a missing message shows up as a
    ''' failed Contains rather than a hang.
    ''' </summary>
    Private Function Output() As String
        For i = 1 To 50
            SyncLock Printed
                If Printed.ToString().Contains("END MESSAGE") Then Return Printed.ToString()
            End SyncLock
            Threading.Thread.Sleep(100)
        Next
        Return Printed.ToString()
    End Function

    ''' <summary>The folder (under the tests' folder) of a certificate for the names, made there once by openssl and trusted by Mono
    ''' for the user the tests run as; its subject is its own, as cert-sync drops an earlier certificate of the same subject.</summary>
    Private Shared Function TrustedCertificate(folder As String, ParamArray names As String()) As String
        ' The folder is created if it is missing, and it is kept between runs.
        Dim certs = Directory.CreateDirectory(Path.Combine(BinDir, folder)).FullName
        ' The shell skips openssl when cert.pem already exists, so the key is made once per
        ' folder. The first name is the CN and every name goes into subjectAltName. The random hex
        ' O gives each certificate a subject of its own, and cert-sync then adds it to Mono's
        ' store for the user.
        Using p = Process.Start(New ProcessStartInfo("/bin/sh", "-c ""[ -f cert.pem ] || openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=" & names(0) & "/O=" & Guid.NewGuid().ToString("N") &
                                                     " -addext subjectAltName=" & String.Join(",", names.Select(Function(n) "DNS:" & n)) &
                                                     " -keyout key.pem -out cert.pem 2>/dev/null; cert-sync --user cert.pem >/dev/null""") With {.UseShellExecute = False, .WorkingDirectory = certs})
            p.WaitForExit()
        End Using
        Return certs
    End Function

    ''' <summary>Serves the folder over HTTPS on 443 (MediaHost.py) as the media host and the update and download hosts.</summary>
    Private Sub ServeTls(site As String)
        ' One certificate carries all five host names, so one server on 443 answers for each of
        ' them.
        Dim certs = TrustedCertificate("HostsCert", "media.example", "updates.example", "downloads.example", "erp-updates.example", "software-portal.example")
        ' Each argument is quoted because BinDir and the site folder may contain spaces.
        Serve(443, """" & Path.Combine(BinDir, "MediaHost.py") & """", """" & certs & "/cert.pem""", """" & certs & "/key.pem""", """" & site & """")
    End Sub

    ''' <summary>The main menu, as the login leaves it, on a fresh company; its Load (the licence check) left out.</summary>
    Private Shared Function Menu() As MDIForm2
        ' A fresh company is made before the default MDIForm2 is fetched and shown.
        FreshCompany()
        Dim m = DefaultInstance(Of MDIForm2)()
        ' The delegate is built for the same instance and method as the handler the form itself
        ' wires, so RemoveHandler matches and removes it. Show then runs no licence check.
        RemoveHandler m.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), m, "MDIForm2_Load"), EventHandler)
        m.Show()
        ' These globals are set after Show. The backup file name, the upload path (RNo and
        ' FirmName) and the mail attachment name ("Soft1 2627") follow from them.
        FYear = "2627" : RNo = "7" : FirmName = "STAR TRADERS" : FirmCity = "PATNA"
        UserName = "Admin" : Password = "admin" : ExitAlert = "False" : BackupOnline = ""
        ' The backup drives of a new company, C and D: here the folders C: and D: of the working folder.
        Backup1 = "" : Backup2 = ""
        ' On this machine "C:" and "D:" are plain folder names relative to the working folder.
        ' Removing them gives each test empty backup drives.
        For Each d In {"C:", "D:"}
            If Directory.Exists(d) Then Directory.Delete(d, True)
        Next
        Return m
    End Function

    <Fact>
    Public Sub BackupIsEmailedToTheCompany()
        Dim m = Menu()
        ServeMail()
        m.mnuBackupEmailToCompany.PerformClick()
        Dim f = DefaultInstance(Of frmBackupEmail)()
        Click(f, "cmdSend")
        ' Seen must hold exactly this one text, so any other message raised during the send fails
        ' the test.
        Assert.Equal({"Send Email successfully."}, Seen)
        Dim mail = Output()
        Assert.Contains("To: support@backupdesk.example", mail)
        Assert.Contains("Subject: Backup", mail)
        ' The attachment is the company's database file, named from FYear.
        Assert.Contains("filename=""Soft1 2627.Accdb""", mail)
        ' The connection must still be open after the send.
        Assert.Equal(ConnectionState.Open, conSoft.State)
    End Sub

    <Fact>
    Public Sub QueuedReportIsEmailed()
        Dim m = Menu()
        ServeMail()
        ' A workbook queued as the GST reports queue theirs.
        Dim book = Path.Combine(BinDir, "GSTR-1.xlsx")
        ' The content does not matter; only the attachment's name is checked.
        File.WriteAllText(book, "report")
        Dim f = DefaultInstance(Of frmEmailSend)()
        ' The file is queued before Show, as the GST reports queue theirs.
        f.ListBox1.Items.Add(book)
        f.Show()
        SetText(f, "txtTo", "ca@example.test")
        Click(f, "cmdSend")
        Assert.Equal({"Email send successfully."}, Seen)
        Dim mail = Output()
        Assert.Contains("To: ca@example.test", mail)
        Assert.Contains("This email can be used for demo purpose only.", mail)
        ' Quotes are stripped so the filename matches whether or not the mail quotes it.
        Assert.Contains("filename=GSTR-1.xlsx", mail.Replace("""", ""))
    End Sub

    <Fact>
    Public Sub EachRecipientOfAReportIsAddressedOnce()
        Dim m = Menu()
        ServeMail()
        Dim f = DefaultInstance(Of frmEmailSend)()
        f.Show()
        ' Two recipients typed with a comma and no space.
        SetText(f, "txtTo", "ca@example.test,firm@example.test")
        Click(f, "cmdSend")
        Assert.Equal({"Email send successfully."}, Seen)
        ' The first To: header of the message must list each address once, joined by ", ". A
        ' repeated address would make the group differ.
        Assert.Equal("ca@example.test, firm@example.test", Text.RegularExpressions.Regex.Match(Output(), "^To: (.*?)\r?$", Text.RegularExpressions.RegexOptions.Multiline).Groups(1).Value)
    End Sub

    <Fact>
    Public Sub BackupIsUploadedOnline()
        Dim m = Menu()
        Dim root = Path.Combine(BinDir, "FtpRoot")
        If Directory.Exists(root) Then Directory.Delete(root, True)
        ' pyftpdlib serves root as the FTP home, so the upload has to land in httpdocs/Backup
        ' beneath it.
        Directory.CreateDirectory(Path.Combine(root, "httpdocs", "Backup"))
        ' -w gives the user write rights; without it the upload would be refused.
        Serve(21, "-m pyftpdlib -i 127.0.0.1 -p 21 -w -u FTP_USER -P FTP_PASSWORD -d """ & root & """")
        ' The SMS gateway the setting names, for the message that follows the upload.
        Dim gateway = GatewayHere()
        ' The gateway is closed even when the click throws, so its listener cannot outlive the
        ' test.
        Try
            m.mnuBackupOnline.PerformClick()
            Dim f = DefaultInstance(Of frmBackupOnline)()
            Click(f, "cmdUploadBackup")
        Finally
            gateway.Close()
        End Try
        Assert.Equal({"Success"}, Seen)
        Dim name = Scalar("select BackupName from tblBackup").ToString()
        ' The uploaded name is RNo, FirmName and the backup's own name joined by "-", for example
        ' "7-STAR TRADERS-<name>.Accdb".
        Dim uploaded = Path.Combine(root, "httpdocs", "Backup", "7-STAR TRADERS-" & name & ".Accdb")
        ' The uploaded bytes must equal the local backup copy byte for byte.
        Assert.Equal(File.ReadAllBytes(Path.Combine(DBLocation, "BackUp", name & ".Accdb")), File.ReadAllBytes(uploaded))
    End Sub
    ''' <summary>A company made afresh, and the login's paths (AppPath, AppStartupPath) set as the login sets them.</summary>
    Private Shared Sub LoggedIn()
        FreshCompany()
        ' The year code matches FYear "2627", which the other tests set.
        getSQLResultStart("Update tblUser set YearCode='2627'", False)
        ' Cleared so the paths the tests rely on come from the login's own code.
        AppStartupPath = Nothing
        ' The login sets the program's paths.
        DefaultInstance(Of frmLogin2)().Show()
        ' Show runs the login's Load, which sets the paths; closing it leaves no login screen
        ' open.
        DefaultInstance(Of frmLogin2)().Close()
    End Sub

    <Fact>
    Public Sub GstReturnTemplateIsDownloaded()
        LoggedIn()
        Dim local = Path.Combine(BinDir, "GST Reports", "GSTR1_2022.xlsx")
        Dim site = Path.Combine(BinDir, "DownloadSite")
        Directory.CreateDirectory(Path.Combine(site, "Download"))
        ' The template is moved to the site and the local copy removed. The local file can then
        ' only come back through the download.
        File.Copy(local, Path.Combine(site, "Download", "GSTR1_2022.xlsx"), True)
        File.Delete(local)
        ServeTls(site)

        Dim f As New frmDownload
        f.Show()
        SetText(f, "cboCategory", "GSTR1 2022")
        Click(f, "cmdDownload")
        ' lblMsg shows "Success" and Seen stays empty, so the download succeeds without a message
        ' box.
        Assert.Equal("Success", f.Controls.Find("lblMsg", True)(0).Text)
        Assert.Equal(File.ReadAllBytes(Path.Combine(site, "Download", "GSTR1_2022.xlsx")), File.ReadAllBytes(local))
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub AudioPromptsAreDownloadedFromTheMediaHost()
        LoggedIn()
        ' The site serves each prompt that Audio Files asks for (one it lacks is skipped, and the others still come).
        Dim names = ("AccountGroupS AccountMaster AccountNameS AccountNameT AddressT BatchEscape BatchNoT BillingOnS CashCreditModeS CBPackT CompanyNameS CreditAmountT " &
            "DataDelete DataSave DataUpdate DateT DebitAmountT DiscT DLNoT DueDateT EmailIdT FreeQtyT GeneralMaster GroupS GSTNoT GSTT HSNCodeS InvoiceNoT LotNoT MobileNoT " &
            "ModeS MRPT OpeningQtyT PcsT ProductMaster ProductNameS ProductNameT PurchaseRateT QtyT RemarksT Sales SalesManS SalesQtyT SalesRateT SchemeT SizeT StateS StationS TypeT").Split(" "c)
        Dim site = Path.Combine(BinDir, "MediaSite")
        ' CreateDirectory returns the folder even when it already exists. Each prompt in it is
        ' deleted below, so every check reads a freshly downloaded file.
        Dim local = Directory.CreateDirectory(Path.Combine(BinDir, "Files", "Audio")).FullName
        Directory.CreateDirectory(Path.Combine(site, "Audio", "Business"))
        For Each n In names
            ' Each prompt's content includes its own name, so a file saved under the wrong name
            ' fails the check.
            File.WriteAllText(Path.Combine(site, "Audio", "Business", n & ".mp3"), "prompt " & n)
            File.Delete(Path.Combine(local, n & ".mp3"))
        Next
        ServeTls(site)

        Dim f As New frmDownload
        f.Show()
        SetText(f, "cboCategory", "Audio Files")
        Click(f, "cmdDownload")
        For Each n In names
            Assert.Equal("prompt " & n, File.ReadAllText(Path.Combine(local, n & ".mp3")))
        Next
    End Sub

    <Fact>
    Public Sub UpdateExeOpensTheUpdateScreen()
        FreshCompany()
        getSQLResultStart("Update tblUser set YearCode='2627'", False)
        Dim remote = ""
        ' A Windows Forms timer ticks on the UI thread. Invoke blocks until Update.exe's Main
        ' returns, so the tick is what reads the update screen and clicks Exit to let Main end.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                Dim f = Application.OpenForms.OfType(Of frmUpdateNow)().FirstOrDefault()
                ' Ticks keep coming every 100 ms until the update screen is open.
                If f Is Nothing Then Return
                ' Stopped first so the handler runs only once.
                t.Stop()
                remote = f.txtRemoteFile.Text
                Click(f, "cmdExit")
            End Sub
        t.Start()
        ' What Software Update starts: Update.exe beside VeldeTra.exe.
        Assembly.LoadFrom(Path.Combine(BinDir, "Update.exe")).EntryPoint.Invoke(Nothing, Nothing)
        ' The address built for the update archive; the test keeps it exactly as the screen shows
        ' it, including the double slash.
        Assert.Equal("https://updates.example/Update//PATH.zip", remote)
    End Sub

    <Fact>
    Public Sub UpdateAndSoftwareAreDownloadedIntoTheProgramFolders()
        FreshCompany()
        Dim site = Path.Combine(BinDir, "DownloadSite")
        Directory.CreateDirectory(Path.Combine(site, "Download"))
        Directory.CreateDirectory(Path.Combine(site, "Update"))
        File.WriteAllText(Path.Combine(site, "Download", "AnyDesk.exe"), "set-up")
        ' Old copies are removed so each check below sees only what this run downloaded.
        For Each old In {Path.Combine(site, "Update", "Update.zip"), Path.Combine(BinDir, "Notes.txt"), Path.Combine(BinDir, "Files", "Softwares", "AnyDesk.exe")}
            File.Delete(old)
        Next
        ' The update archive holds one entry, Notes.txt, whose text is "updated".
        Using z = IO.Compression.ZipFile.Open(Path.Combine(site, "Update", "Update.zip"), IO.Compression.ZipArchiveMode.Create)
            Using w As New StreamWriter(z.CreateEntry("Notes.txt").Open())
                w.Write("updated")
            End Using
        End Using
        ServeTls(site)

        Dim f As New frmDownload
        f.Show()
        SetText(f, "cboCategory", "Downloader")
        Click(f, "cmdDownload")
        Assert.Equal({"Update Successfully."}, Seen)
        ' The update was unpacked into BinDir.
        Assert.Equal("updated", File.ReadAllText(Path.Combine(BinDir, "Notes.txt")))
        Dim s As New frmSoftwareDownload
        s.Show()
        ' One software is checked; the screen saves its download under Files/Softwares.
        Find(Of CheckBox)(s, "chkAnyDesk").Checked = True
        Click(s, "cmdGo")
        Assert.Equal("set-up", File.ReadAllText(Path.Combine(BinDir, "Files", "Softwares", "AnyDesk.exe")))
    End Sub

    <Fact>
    Public Sub ASoftwareTheSiteLacksIsToldAndTheNextStillComes()
        FreshCompany()
        Dim site = Path.Combine(BinDir, "DownloadSite")
        Directory.CreateDirectory(Path.Combine(site, "Download"))
        ' The first checked software is missing from the site, so its download fails while the
        ' second is present.
        File.Delete(Path.Combine(site, "Download", "AnyDesk.exe"))
        File.WriteAllText(Path.Combine(site, "Download", "TeamViewer.exe"), "viewer")
        File.Delete(Path.Combine(BinDir, "Files", "Softwares", "TeamViewer.exe"))
        ServeTls(site)

        Dim s As New frmSoftwareDownload
        s.Show()
        Find(Of CheckBox)(s, "chkAnyDesk").Checked = True
        Find(Of CheckBox)(s, "chkTeamViewer").Checked = True
        Click(s, "cmdGo")
        ' Exactly one message is shown for the missing software. The second download still lands
        ' whole afterwards.
        Assert.Single(Seen)
        Assert.Equal("viewer", File.ReadAllText(Path.Combine(BinDir, "Files", "Softwares", "TeamViewer.exe")))
    End Sub

    <Fact>
    Public Sub RestoreAfterTheBackupIsEmailedBringsTheEarlierDataBack()
        Dim m = Menu()
        ServeMail()
        getSQLResult("Insert into tblLetter(RefNo,To1,DeleteMode) values('L1','Before','N')", False)
        ' The local backup is taken while the table holds only "Before".
        m.mnuBackup.PerformClick()
        m.mnuBackupEmailToCompany.PerformClick()
        Click(DefaultInstance(Of frmBackupEmail)(), "cmdSend")
        Assert.Equal({"Send Email successfully."}, Seen)
        ' "After" is added once the backup exists, so a restore that works leaves only "Before".
        getSQLResult("Insert into tblLetter(RefNo,To1,DeleteMode) values('L2','After','N')", False)
        m.mnuRestore.PerformClick()
        Dim r = DefaultInstance(Of frmRestore)()
        ' Picks the first backup in the list, which the assertions require to be the one just
        ' taken.
        Find(Of ListBox)(r, "FileListBox1").SelectedIndex = 0
        Click(r, "cmdRestore")
        Assert.Equal("Restore successfully.", r.Controls.Find("lblMsg", True)(0).Text)
        Assert.Equal({"Before"}, getSQLResult("Select To1 from tblLetter", False).Rows.Cast(Of DataRow)().Select(Function(x) x(0).ToString))
    End Sub

    <Fact>
    Public Sub RestoreAfterABackupEmailThatFailedBringsTheEarlierDataBack()
        ' No mail server listens, so the send fails.
        Dim m = Menu()
        getSQLResult("Insert into tblLetter(RefNo,To1,DeleteMode) values('L1','Before','N')", False)
        m.mnuBackup.PerformClick()
        getSQLResult("Insert into tblLetter(RefNo,To1,DeleteMode) values('L2','After','N')", False)
        m.mnuBackupEmailToCompany.PerformClick()
        Click(DefaultInstance(Of frmBackupEmail)(), "cmdSend")
        ' Exactly one message is shown, and it is not the success text.
        Assert.Single(Seen)
        Assert.NotEqual("Send Email successfully.", Seen(0))
        m.mnuRestore.PerformClick()
        Dim r = DefaultInstance(Of frmRestore)()
        Find(Of ListBox)(r, "FileListBox1").SelectedIndex = 0
        Click(r, "cmdRestore")
        Assert.Equal("Restore successfully.", r.Controls.Find("lblMsg", True)(0).Text)
        Assert.Equal({"Before"}, getSQLResult("Select To1 from tblLetter", False).Rows.Cast(Of DataRow)().Select(Function(x) x(0).ToString))
    End Sub

    ''' <summary>The mail hosts on port 25 (MailHost.py) with STARTTLS, which they require before the login and the message.</summary>
    Private Sub ServeMail()
        ' One certificate covers both mail host names.
        Dim certs = TrustedCertificate("MailCert", "webmail.backupdesk.example", "webmail.mailhost.example")
        Serve(25, """" & Path.Combine(BinDir, "MailHost.py") & """", """" & certs & "/cert.pem""", """" & certs & "/key.pem""")
    End Sub

    <Fact>
    Public Sub MailIsSentOverTlsByBothMailScreens()
        Dim m = Menu()
        ServeMail()
        m.mnuBackupEmailToCompany.PerformClick()
        Click(DefaultInstance(Of frmBackupEmail)(), "cmdSend")
        Dim f = DefaultInstance(Of frmEmailSend)()
        f.Show()
        SetText(f, "txtTo", "ca@example.test")
        Click(f, "cmdSend")
        ' Both screens send through the same server, in this order, each showing its own success
        ' text.
        Assert.Equal({"Send Email successfully.", "Email send successfully."}, Seen)
        Dim mail = Output()
        ' The server reports the login with its account over TLS, so the login came after
        ' STARTTLS.
        Assert.Contains("AUTH backup@backupdesk.example over TLS", mail)
        Assert.Contains("To: ca@example.test", mail)
    End Sub

    <Fact>
    Public Sub SmsPasswordWithAHashReachesTheGatewayWhole()
        Dim m = Menu()
        m.mnuSMSMaster.PerformClick()
        Dim s = DefaultInstance(Of frmSMSMaster)()
        Find(Of ComboBox)(s, "cboPages").Text = "SMS Panel"
        SetText(s, "txtUName", "star")
        ' A "#" sent raw in a URL would start the fragment and cut the password short. The gateway
        ' must receive all of it.
        SetText(s, "txtPass", "ravi#2026")
        Click(s, "cmdSave")
        ' The gateway the setting names, recording the password of each request.
        Dim passwords As New List(Of String)
        Dim gateway = GatewayHere(
            Sub(r)
                ' Each request's path and its "pass" query value are recorded as one string. The
                ' lock is needed because requests are handled off the test thread.
                SyncLock passwords : passwords.Add(r.Url.AbsolutePath & " " & r.QueryString("pass")) : End SyncLock
            End Sub)
        Try
            m.mnuSMSPanel.PerformClick()
            Dim p = DefaultInstance(Of frmSMSPanel)()
            SetText(p, "txtMobileNo", "9000000001")
            SetText(p, "txtMessage", "Diwali offer")
            Click(p, "cmdSend")
            Click(p, "cmdBalance")
        Finally
            gateway.Close()
        End Try
        ' One send and one balance check, in that order, each carrying the whole password.
        Assert.Equal({"/blank/sms/user/urlsms.php ravi#2026", "/sms/user/balance_check.php ravi#2026"}, passwords)
    End Sub

    <Fact>
    Public Sub VideoDownloaderSavesTheTypedAddressInTheProgramFolder()
        FreshCompany()
        Dim site = Path.Combine(BinDir, "MediaSite")
        Directory.CreateDirectory(Path.Combine(site, "Video"))
        File.WriteAllText(Path.Combine(site, "Video", "clip.mp4"), "clip")
        ' The old file is deleted so the check reads only the new download.
        File.Delete(Path.Combine(BinDir, "video.mp4"))
        ServeTls(site)

        Dim f As New YoutubeVideoDownloader
        f.Show()
        SetText(f, "TextBox1", "https://media.example/Video/clip.mp4")
        Click(f, "cmdYoutubeDownload")
        ' The clip is saved as video.mp4 in the program folder.
        Assert.Equal("clip", File.ReadAllText(Path.Combine(BinDir, "video.mp4")))
    End Sub
End Class
