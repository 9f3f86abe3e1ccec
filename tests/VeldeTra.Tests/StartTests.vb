' The start: the login (the program's main form) on a new machine creates the first company through
' frmCompanyCreate, then logs in to the main menu MDIForm2; a wrong password is refused.
Imports System.IO
Imports System.Reflection
Imports VeldeTra

''' <summary>
''' Drives the program's start-up forms through their real instances and then checks the database
''' and the messages recorded in Seen. Forms that open modal dialogs do not return from Show or
''' PerformClick until those dialogs close. To get past that, a Driver polls the message loop on a
''' timer and runs queued steps that fill in and click whichever dialog is open. Later defers each
''' click so the nested modal loop can start. Find and Open locate controls and visible forms by
''' name and type, and DefaultInstance reaches the same My.Forms instance the program opens itself.
''' Each test begins from FirstStart or FreshCompany.
''' </summary>
Public Class StartTests
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        ' Searches all nested child controls and takes the first match by name; a missing name
        ' fails with an index error rather than returning Nothing.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The form's default instance (My.Forms.X), the one the program's own code opens.</summary>
    Private Shared Function DefaultInstance(Of T As Form)() As T
        ' The Forms property of My.MyProject is non-public and shared, so it is read by reflection
        ' with no target object.
        Dim forms = GetType(frmLogin2).Assembly.GetType("VeldeTra.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' Each form type has a property named after it; reading it creates the default instance
        ' when none exists yet.
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Runs each step, in order, from the message loop once its form is open (modal forms included).</summary>
    Private Class Driver
        ''' <summary>
        ''' A step returns True when it has done its work and False when its form is not open yet,
        ''' in which case it is retried on a later tick.
        ''' </summary>
        Private ReadOnly Steps As New Queue(Of Func(Of Boolean))
        ''' <summary>
        ''' A Windows Forms timer raises Tick on the UI thread's message loop, which includes the
        ''' nested loop of a modal form, so steps run while the test thread is blocked in
        ''' ShowDialog.
        ''' </summary>
        Private WithEvents Tick As New Timer With {.Interval = 100}
        Private Busy As Boolean
        Sub New(ParamArray s() As Func(Of Boolean))
            For Each x In s : Steps.Enqueue(x) : Next
            Tick.Start()
        End Sub
        Private Sub OnTick(sender As Object, e As EventArgs) Handles Tick.Tick
            ' Busy stops a tick from entering again while a step is still running, for example
            ' when the step itself pumps messages.
            If Busy OrElse Steps.Count = 0 Then Return
            Busy = True
            Try
                ' The step is removed only after it succeeds; if it throws, it stays at the head
                ' of the queue and the Finally still clears Busy.
                If Steps.Peek()() Then Steps.Dequeue()
            Finally
                Busy = False
            End Try
        End Sub
        Sub [Stop]()
            Tick.Stop()
        End Sub
    End Class

    Private Shared Function Open(Of T As Form)() As T
        ' Only visible forms match, so a dialog that has closed but was not disposed is not found
        ' again.
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>Clicks a button from the message loop, so a modal form it opens runs its own loop.</summary>
    Private Shared Sub Later(f As Form, button As String)
        ' BeginInvoke posts the click and returns at once, so the step finishes before the modal
        ' form opens; the click then runs from the message queue.
        f.BeginInvoke(New Action(Sub() Find(Of Button)(f, button).PerformClick()))
    End Sub

    <Fact>
    Public Sub FirstStartCreatesTheCompanyThenLoginOpensTheMainMenu()
        ' FirstStart leaves the machine with no company, so loading the login leads into company
        ' creation.
        FirstStart()
        Dim created = False
        Dim dialogs As New List(Of Form)
        Dim drive As New Driver(
            Function()
                ' Step one waits for the company form, fills its fields and queues the create
                ' click.
                Dim c = Open(Of frmCompanyCreate)()
                If c Is Nothing Then Return False
                dialogs.Add(c)
                Find(Of TextBox)(c, "txtCompany").Text = "Star Traders"
                Find(Of TextBox)(c, "txtCity").Text = "Patna"
                Find(Of TextBox)(c, "txtMobileNo1").Text = "9876543210"
                Find(Of ComboBox)(c, "cboNature").Text = "FMCG Retail"
                Find(Of ComboBox)(c, "cboState").Text = "Bihar"
                Find(Of ComboBox)(c, "cboMode").Text = "Professional"
                ' The financial-year parts 26 and 27 combine into year code 2627 and the database
                ' name Soft1 2627, which is what the later asserts expect.
                Find(Of TextBox)(c, "txtFDate12").Text = "26"
                Find(Of TextBox)(c, "txtFDate22").Text = "27"
                Find(Of ComboBox)(c, "cboDatabaseDrive").Text = "Application path"
                Later(c, "cmdCreateCompany")
                Return True
            End Function,
            Function()
                ' Step two waits for the activation form, which appears only after the company was
                ' created.
                Dim a = Open(Of frmActivation)()
                If a Is Nothing Then Return False
                dialogs.Add(a)
                created = True
                Later(a, "cmdRegisteredLater")
                Return True
            End Function,
            Function()
                ' Step three waits until activation has closed, then closes the still-open company
                ' form so the login's Show can return.
                If Open(Of frmActivation)() IsNot Nothing Then Return False
                Open(Of frmCompanyCreate)().Close()
                Return True
            End Function)
        Dim login = DefaultInstance(Of frmLogin2)()
        ' Show blocks while the modal flow runs; the driver's three steps run meanwhile.
        login.Show()
        drive.Stop()
        Assert.True(created)
        Assert.Contains("Company create successfully. Please register software", Seen)
        Assert.True(File.Exists(Path.Combine(BinDir, "Database", "Soft1 2627.Accdb")))
        Assert.Equal("2627", getSQLResultStart("Select YearCode from tblUser", False).Rows(0)(0).ToString)
        Assert.Equal(1, getSQLResultStart("Select * from tblFinancialYear where DBName='Soft1 2627'", False).Rows.Count)
        ' The firm name typed as Star Traders is stored upper-cased as STAR TRADERS.
        Assert.Equal("STAR TRADERS", getSQLResult("Select FirmName from tblCompany", False).Rows(0)(0).ToString)
        login.Close()

        ' The next start: the login now knows the company; its user logs in to the main menu (not yet open in a new process).
        MdiShow = False
        Dim title = "", firm = ""
        drive = New Driver(
            Function()
                ' The only step waits for the main menu, captures its title and firm link, and
                ' closes it so the login click returns.
                Dim m = Open(Of MDIForm2)()
                If m Is Nothing Then Return False
                dialogs.Add(m)
                title = m.Text
                firm = Find(Of LinkLabel)(m, "lnkFirm").Text
                m.Close()
                Return True
            End Function)
        ' The row count taken before login lets the test check that exactly one log row is added.
        Dim logs = getSQLResultStart("Select * from tblUserLog", False).Rows.Count
        login = DefaultInstance(Of frmLogin2)()
        login.Show()
        Assert.Equal("2627", Find(Of TextBox)(login, "txtYearCode").Text)
        ' The user name is the company name typed during creation.
        Find(Of TextBox)(login, "txtUserName").Text = "Star Traders"
        ' The stored password is read back instead of assumed, so the test does not depend on how
        ' the first user's password is made.
        Find(Of TextBox)(login, "txtPassword").Text = getSQLResultStart("Select Password1 from tblUserMaster where UserId='U0000001'", False).Rows(0)(0).ToString
        Find(Of Button)(login, "cmdLogin").PerformClick()
        drive.Stop()
        Assert.EndsWith(":: Soft1 2627 (Trail Version.)", title)
        Assert.Equal("STAR TRADERS", firm)
        Assert.Equal(logs + 1, getSQLResultStart("Select * from tblUserLog", False).Rows.Count)
        ' Forms shown with ShowDialog stay undisposed after they close.
        For Each d In dialogs : d.Dispose() : Next
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        FreshCompany()
        ' Setting the year code makes the login open the company's 2627 year.
        getSQLResultStart("Update tblUser set YearCode='2627'", False)
        Dim user = getSQLResultStart("Select UserName from tblUserMaster where UserId='U0000001'", False).Rows(0)(0).ToString
        Dim logs = getSQLResultStart("Select * from tblUserLog", False).Rows.Count
        Dim login = DefaultInstance(Of frmLogin2)()
        login.Show()
        Find(Of TextBox)(login, "txtUserName").Text = user
        Find(Of TextBox)(login, "txtPassword").Text = "not the password"
        Find(Of Button)(login, "cmdLogin").PerformClick()
        Assert.Contains("Invalid Password", Seen)
        Assert.Empty(Application.OpenForms.OfType(Of MDIForm2)())
        ' A refused login adds no log row and leaves the login form showing.
        Assert.Equal(logs, getSQLResultStart("Select * from tblUserLog", False).Rows.Count)
        Assert.True(login.Visible)
        login.Close()
    End Sub

    <Fact>
    Public Sub ActivationAcceptsNoKey()
        FreshCompany()
        Dim a As New frmActivation
        a.Show()
        ' This key must be refused; RNo then stays empty.
        Find(Of TextBox)(a, "txtProductKey").Text = "ABCD-EFGH-JKMN-PQRS"
        Find(Of Button)(a, "cmdRegisteredNow").PerformClick()
        Assert.Contains("Invalid Product Key.", Seen)
        Assert.Equal("", getSQLResultStart("Select RNo from tblUser", False).Rows(0)(0).ToString)
        Assert.True(a.Visible)
        a.Close()
    End Sub

    <Fact>
    Public Sub ExpiredTrialLocksTheLogin()
        FreshCompany()
        ' The first Show and Close record this machine in tblUser and start its trial.
        getSQLResultStart("Update tblUser set YearCode='2627',Mode='Professional'", False)
        Dim login = DefaultInstance(Of frmLogin2)()
        login.Show()
        login.Close()
        ' The first start recorded this machine and began the trial; its validity has now passed.
        getSQLResultStart("Update tblUser set ADate='" & Format(Today.AddDays(-40), "dd-MMM-yy") & "',VDate='" & Format(Today.AddDays(-10), "dd-MMM-yy") & "'", False)
        ' ADate is 40 days before today and VDate 10 days before, so the validity has already
        ' passed when the login loads again.
        login = DefaultInstance(Of frmLogin2)()
        login.Show()
        Assert.True(Find(Of Panel)(login, "Panel1").Visible)
        Assert.True(Find(Of Button)(login, "cmdActivate").Visible)
        Assert.Equal("Y", getSQLResultStart("Select Lock from tblUser", False).Rows(0)(0).ToString)
        login.Close()
    End Sub

    <Fact>
    Public Sub ControlRoomTakesTheDefaultsOfTheBusinessNature()
        FreshCompany()
        Dim c As New frmCompany
        c.Show()
        ' Choosing the nature and updating writes that nature's defaults into the control tables
        ' checked below.
        Find(Of ComboBox)(c, "cboNature").Text = "Medicine Retail"
        Find(Of Button)(c, "cmdUpdateControlRoom").PerformClick()
        Assert.Contains("Update successfully.", Seen)
        Assert.Equal(True, CBool(Scalar("Select BatchNoDropDown from tblControl")))
        Assert.Equal(False, CBool(Scalar("Select AutoBatch from tblControl")))
        Assert.Equal("True", getSQLResult1("Select Expiry from tblSalesControl where Desc='Show'", False).Rows(0)(0).ToString)
        Assert.Equal("True", getSQLResult1("Select BatchNo1 from tblPurchaseControl where Desc='Show'", False).Rows(0)(0).ToString)
        c.Close()
    End Sub

    <Fact>
    Public Sub ForgottenPasswordIsSentByTextMessage()
        FreshCompany()
        getSQLResultStart("Update tblUserMaster set MobileNo='9876543210',Password2='hs-secret' where UserId='U0000001'", False)
        Dim user = getSQLResultStart("Select UserName from tblUserMaster where UserId='U0000001'", False).Rows(0)(0).ToString
        ' The SMS gateway the setting names, on this machine.
        Dim sent = ""
        Dim gateway As New Net.HttpListener
        ' HttpListener prefixes must end with a slash, so one is added to the configured gateway
        ' address.
        gateway.Prefixes.Add(Global.VeldeTra.My.MySettings.Default.SMSGateway & "/")
        gateway.Start()
        ' The listener serves a single request, keeps its unescaped query for the asserts and
        ' answers OK.
        Dim serve = Threading.Tasks.Task.Run(
            Sub()
                Dim c = gateway.GetContext()
                sent = Uri.UnescapeDataString(c.Request.Url.Query)
                Dim ok = Text.Encoding.ASCII.GetBytes("OK")
                c.Response.OutputStream.Write(ok, 0, ok.Length)
                c.Response.Close()
            End Sub)
        Dim f As New frmForgotPassword
        f.Show()
        Dim users = Find(Of ComboBox)(f, "cboUserName")
        ' FindStringExact returns -1 for an unknown name, which leaves no user selected.
        users.SelectedIndex = users.FindStringExact(user)
        Find(Of Button)(f, "cmdSave").PerformClick()
        ' The form itself checks for a network first, so each branch expects its own message.
        If My.Computer.Network.IsAvailable Then
            ' The wait is capped at five seconds so a request that never arrives cannot hang the
            ' test.
            serve.Wait(5000)
            Assert.Contains("dest_mobileno=9876543210", sent)
            Assert.Contains("Your password is hs-secret", sent)
            Assert.Contains("SMS Send successfully. ", Seen)
        Else
            Assert.Contains("Please connect Internet", Seen)
        End If
        gateway.Close()
        f.Close()
    End Sub
    <Fact>
    Public Sub ANewCompanyNumbersItsFirstInvoiceBillAndNotesInTheSeriesItShips()
        FreshCompany()
        loadindividualControl("Select * from tblControl")
        ' These globals select the fresh-entry path of each voucher form and turn off loading of
        ' the last entry.
        Mode = "Professional" : DisplayLastEntry = "False" : SearchNo = ""
        SalesNew = "True" : PurchaseNew = "True" : CreditNoteNew = "True" : DebitNoteNew = "True"
        Dim sales As New frmSales1, bill As New frmPurchase, credit As New frmCreditNote, debit As New frmDebitNote
        For Each f As Form In {sales, bill, credit, debit}
            f.Show()
            Find(Of Button)(f, "cmdNew").PerformClick()
        Next
        ' All four series start at I00001 in a new company, and no message appears along the way.
        Assert.Equal({"I00001", "I00001", "I00001", "I00001"}, {Find(Of TextBox)(sales, "txtInvNo").Text, Find(Of TextBox)(bill, "txtPurNo").Text, Find(Of TextBox)(credit, "txtInvNo").Text, Find(Of TextBox)(debit, "txtInvNo").Text})
        Assert.Empty(Seen)
        For Each f As Form In {sales, bill, credit, debit} : f.Close() : Next
    End Sub
End Class
