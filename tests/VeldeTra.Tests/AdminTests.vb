' Administration and utility: users and their rights, password reset, backup and restore, the
' recycle bin, the year close, the number resets, the Control Room, the import of an old year, the
' masters the menus open, calls and follow-ups: each job from the main menu, through the screen's
' own code, and the rules the jobs rest on.
Imports System.IO
Imports System.Reflection
Imports VeldeTra

Public Class AdminTests
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(f As Control, name As String)
        Find(Of Button)(f, name).PerformClick()
    End Sub

    Private Shared Sub SetText(f As Control, name As String, text As String)
        f.Controls.Find(name, True)(0).Text = text
    End Sub

    Private Shared Function TextOf(f As Control, name As String) As String
        Return f.Controls.Find(name, True)(0).Text
    End Function

    ''' <summary>A date picker, late bound (the program compiles its own DateTimePicker over the framework's).</summary>
    Private Shared Function Picker(f As Control, name As String) As Object
        Return f.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub CloseAll()
        For Each w In Application.OpenForms.OfType(Of Form)().ToList() : w.Close() : Next
    End Sub

    Private Shared Function DefaultInstance(Of T As Form)() As T
        Dim forms = GetType(frmUser).Assembly.GetType("VeldeTra.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Calls one of a screen's own routines.</summary>
    Private Shared Sub Run(f As Object, routine As String, ParamArray args() As Object)
        f.GetType().GetMethod(routine, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(f, args)
    End Sub

    ''' <summary>The main menu, as the login leaves it: the year 2026-27 of a fresh company, the first user logged in.</summary>
    Private Shared Function Menu() As MDIForm2
        CloseAll()
        FreshCompany()
        Dim m = DefaultInstance(Of MDIForm2)()
        Picker(m, "dtpFYear1").Value = New Date(2026, 4, 1)
        Picker(m, "dtpFYear2").Value = New Date(2027, 3, 31)
        Picker(m, "dtpToday").Value = New Date(2026, 12, 15)
        Dim h = m.Controls.Find("dtpToday", True)(0).Handle
        ' The menus open their screens as MDI children, so the main menu's window is shown; its Load,
        ' which checks the licence of a registered install, is left out here.
        Dim load = GetType(Form).GetEvent("Load")
        load.RemoveEventHandler(m, [Delegate].CreateDelegate(GetType(EventHandler), m, "MDIForm_Load"))
        m.Show()
        FYear = "2627" : FYear2 = "2627" : RNo2 = "" : FirmName = "STAR TRADERS"
        UserName = "Admin" : Password = "admin" : HighSecurityPassword = "" : SecurityAlert = "No"
        DeleteAlert = "False" : ExitAlert = "False" : BackgroundMusic = "False" : UseRecycleBin = "False"
        ' The Control Room's two backup drives: folders of this machine in their place.
        Backup1 = Path.Combine(BinDir, "Drive1") : Backup2 = Path.Combine(BinDir, "Drive2")
        For Each d In {Backup1, Backup2}
            If Directory.Exists(d & ":") Then Directory.Delete(d & ":", True)
        Next
        For Each r In {"UserMaster", "UserNew", "UserUpdate", "UserDelete", "UserGrid", "UserSearch", "UserRights", "EmployeeSalaryNew", "EmployeeSalaryDelete", "EmployeeSalaryGrid"}
            GetType(frmUser).Assembly.GetType("VeldeTra.ModFunction").GetField(r).SetValue(Nothing, "True")
        Next
        Return m
    End Function

    ''' <summary>The screen a menu opened: the form's default instance, which the menu showed.</summary>
    Private Shared Function Open(Of T As Form)() As T
        Dim f = DefaultInstance(Of T)()
        Assert.True(TypeOf f.MdiParent Is MDIForm2 AndAlso f.Visible, GetType(T).Name & " is not open")
        Return f
    End Function

    ' ---------------------------------------------------------------- users and rights

    <Fact>
    Public Sub UserMasterMakesAUserWhoseRightsShowAndHideTheMainMenus()
        Dim m = Menu()
        m.mnuUserMaster.PerformClick()
        Dim u = Open(Of frmUser)()
        Click(u, "cmdNew")
        Assert.Equal("U0000002", TextOf(u, "txtUserId"))
        SetText(u, "txtUserName", "Ravi")
        SetText(u, "txtMobileNo", "9876500000")
        SetText(u, "txtPassword1", "ravi1")
        Click(u, "cmdSave")
        Dim row = getSQLResultStart("Select UserName,Password1,Category from tblUserMaster where UserId='U0000002'", False).Rows(0)
        Assert.Equal("Ravi", row(0).ToString)
        Assert.Equal("ravi1", row(1).ToString)
        Assert.Equal("User", row(2).ToString)

        ' Rights: the user shown goes to frmUserRights, which ticks what he may use.
        Click(u, "cmdRights")
        Dim r = Open(Of frmUserRights)()
        Assert.Equal("U0000002", UserIdForRights)
        Assert.False(r.mnuSales.Checked)
        r.mnuSales.Checked = True
        r.mnuCashBook.Checked = True
        Click(r, "cmdSave")
        Run(m, "loadUserRights", "select * from tblUserRights where UserId='U0000002'")
        Assert.Equal("True", Sales)
        Assert.Equal("False", Purchase)
        Assert.True(m.mnuSales.Available)
        Assert.True(m.mnuCashBook.Available)
        Assert.False(m.mnuPurchase.Available)
        Assert.False(m.mnuUserMaster.Available)
        CloseAll()
    End Sub

    <Fact>
    Public Sub TheFirstUserCanNotBeDeletedAndANameIsKeptOnce()
        Dim m = Menu()
        m.mnuUserMaster.PerformClick()
        Dim u = Open(Of frmUser)()
        Assert.Equal("U0000001", TextOf(u, "txtUserId"))
        Click(u, "cmdDelete")
        Assert.Contains("This user can not be deleted.", Seen)
        Click(u, "cmdNew")
        SetText(u, "txtUserName", "Admin")
        SetText(u, "txtPassword1", "x")
        Click(u, "cmdSave")
        Assert.Contains("User Name already exists.", Seen)
        Assert.Equal(1, getSQLResultStart("Select * from tblUserMaster", False).Rows.Count)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PasswordResetChangesTheLoggedInUsersPassword()
        Dim m = Menu()
        m.mnuPasswordReset.PerformClick()
        Dim p = Open(Of frmPasswordReset)()
        SetText(p, "txtOldPassword", "wrong")
        SetText(p, "txtPassword", "new1")
        Click(p, "cmdReset")
        Assert.Contains("Old Password is wrong. Try again!", Seen)
        SetText(p, "txtOldPassword", "admin")
        Click(p, "cmdReset")
        Assert.Contains("Password Reset successfully.", Seen)
        Assert.Equal("new1", getSQLResultStart("Select Password1 from tblUserMaster where UserId='U0000001'", False).Rows(0)(0).ToString)
    End Sub

    ' ---------------------------------------------------------------- backup, restore, recycle bin

    Private Shared Function BackupFolder() As String
        Return DBLocation & "BackUp"
    End Function

    <Fact>
    Public Sub BackupIsMadeListedAndRestored()
        Dim m = Menu()
        getSQLResult("Insert into tblLetter(RefNo,To1,DeleteMode) values('L1','Before','N')", False)
        m.mnuBackup.PerformClick()
        Dim copies = Directory.GetFiles(BackupFolder(), "Soft1 2627 *.Accdb")
        Assert.Single(copies)
        Assert.Equal(Path.GetFileNameWithoutExtension(copies(0)), Scalar("select BackupName from tblBackup").ToString)

        getSQLResult("Insert into tblLetter(RefNo,To1,DeleteMode) values('L2','After','N')", False)
        m.mnuRestore.PerformClick()
        Dim r = Open(Of frmRestore)()
        Dim files = Find(Of ListBox)(r, "FileListBox1")
        Assert.Contains(Path.GetFileName(copies(0)), files.Items.Cast(Of String)())
        files.SelectedItem = Path.GetFileName(copies(0))
        Assert.Equal(Path.GetFileName(copies(0)), TextOf(r, "txtRestoreName"))
        Click(r, "cmdRestore")
        Assert.Equal("Restore successfully.", TextOf(r, "lblMsg"))
        Assert.Equal(1, getSQLResult("Select * from tblLetter", False).Rows.Count)
        Assert.Equal("Before", Scalar("Select To1 from tblLetter").ToString)
        CloseAll()
    End Sub

    <Fact>
    Public Sub BackupKeepsItsTenNewestCopies()
        Dim m = Menu()
        Directory.CreateDirectory(BackupFolder())
        For i = 1 To 12
            Dim name = "Soft1 2627 0" & i.ToString("00")
            File.WriteAllText(Path.Combine(BackupFolder(), name & ".Accdb"), "old")
            getSQLResult("insert into tblBackup(BackupName) values('" & name & "')", False)
        Next
        m.mnuBackup.PerformClick()
        Dim names = getSQLResult("select BackupName from tblBackup order by SL", False).Rows.Cast(Of DataRow)().Select(Function(x) x(0).ToString).ToList()
        Assert.Equal(10, names.Count)
        Assert.Equal("Soft1 2627 004", names(0))
        Assert.StartsWith("Soft1 2627 " & Format(Now, "dd-MMM-yy"), names(9))
        Assert.False(File.Exists(Path.Combine(BackupFolder(), "Soft1 2627 003.Accdb")))
        Assert.True(File.Exists(Path.Combine(BackupFolder(), "Soft1 2627 004.Accdb")))
        Assert.Equal(10, Directory.GetFiles(BackupFolder(), "*.Accdb").Length)
    End Sub

    Private Shared Sub SoftDeletedSale(invNo As String, account As String)
        getSQLResult("Insert into tblSalesMaster(InvNo,AccountName,DetailsFrom,Dated,DeleteMode,DateTime1) values('" & invNo & "','" & account & "','Tax Invoice',#15-Dec-2026#,'Y','15-Dec-26 10:00:00')", False)
        getSQLResult("Insert into tblSalesDetails(InvNo,AccountName,BatchId,ProductId,DeleteMode) values('" & invNo & "','" & account & "','B0000001','P0000001','Y')", False)
        getSQLResult("Insert into tblDuesMaster(InvNo,AccountName,DF,Debit,DeleteMode) values('" & invNo & "','" & account & "','Sales',100,'N')", False)
    End Sub

    <Fact>
    Public Sub RecycleBinRestoresAnInvoiceWithItsDetailsAndPurgesAnother()
        Dim m = Menu()
        SoftDeletedSale("T00001", "SHYAM")
        SoftDeletedSale("T00002", "MOHAN")
        m.mnuRecycleBin.PerformClick()
        Dim b = Open(Of frmRecycleBin)()
        Dim grid = Find(Of DataGrid)(b, "gridView")
        Dim bin = CType(grid.DataSource, DataTable)
        Assert.Equal(2, bin.Rows.Count)

        grid.CurrentRowIndex = bin.Rows.Cast(Of DataRow)().ToList().FindIndex(Function(x) x("Id").ToString = "T00001")
        Run(b, "GridClick")
        Click(b, "cmdRestore")
        Assert.Equal("N", Scalar("Select DeleteMode from tblSalesMaster where InvNo='T00001'").ToString)
        Assert.Equal("N", Scalar("Select DeleteMode from tblSalesDetails where InvNo='T00001'").ToString)
        bin = CType(grid.DataSource, DataTable)
        Assert.Equal(1, bin.Rows.Count)
        Assert.Equal("T00002", bin.Rows(0)("Id").ToString)

        grid.CurrentRowIndex = 0
        Run(b, "GridClick")
        Click(b, "cmdDelete")
        Assert.Equal(0, getSQLResult("Select * from tblSalesMaster where InvNo='T00002'", False).Rows.Count)
        Assert.Equal(0, getSQLResult("Select * from tblSalesDetails where InvNo='T00002'", False).Rows.Count)
        Assert.Equal(0, getSQLResult("Select * from tblDuesMaster where InvNo='T00002'", False).Rows.Count)
        Assert.Equal(1, getSQLResult("Select * from tblDuesMaster where InvNo='T00001'", False).Rows.Count)
        Assert.Equal(0, CType(grid.DataSource, DataTable).Rows.Count)
        CloseAll()
    End Sub

    ' ---------------------------------------------------------------- year close

    ''' <summary>The closing code of the year: RNo2 and FYear, each digit as the close form reads it (0=E 1=Z 2=P 3=N 4=Q 5=T 6=Y 7=F 8=S 9=K).</summary>
    Private Shared Function ClosingCode(text As String) As String
        Return String.Concat(text.Select(Function(c) "EZPNQTYFSK"(AscW(c) - AscW("0"c))))
    End Function

    <Fact>
    Public Sub YearCloseTakesItsCodeWithThreeAttempts()
        Dim m = Menu()
        m.mnuCloseYear.PerformClick()
        Dim c = Open(Of frmCloseFinancialYear)()
        SetText(c, "txtSerialKey", "ABC")
        Click(c, "cmdGo")
        Assert.Contains("Please verify Closing Code", Seen)
        Assert.Equal("3", Scalar("Select CloseYearAttempt from tblCompany").ToString)
        For Each remaining In {"2", "1", "0"}
            SetText(c, "txtSerialKey", "ZZZZ")
            Click(c, "cmdGo")
            Assert.Contains("Closing Code invalid. You have only " & remaining & " chance.", Seen)
            Assert.Equal(remaining, Scalar("Select CloseYearAttempt from tblCompany").ToString)
        Next
        SetText(c, "txtSerialKey", ClosingCode("2627"))
        Click(c, "cmdGo")
        Assert.Contains("Sorry! You have entered three times wrong password.", Seen)
        Assert.False(File.Exists(DBLocation & "Soft1 2728.Accdb"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub YearCloseCarriesOpeningsAndDuesIntoTheNewYear()
        Dim m = Menu()
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,DuesAdjust,ODr,OCr,DeleteMode) values('A0000002','SHYAM STORES','Sundry Debtors','Auto',0,0,'N')", False)
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,ODr,OCr,DeleteMode) values('A0000003','STATE BANK','Bank Accounts',500,0,'N')", False)
        getSQLResult("Insert into tblDuesMaster(FYear,AccountNo,AccountName,DF,DuesId,InvNo,Dated,DueDate,Debit,Credit,DeleteMode) values('2627','A0000002','SHYAM STORES','Sales','D0000001','T00001',#01-May-2026#,#31-May-2026#,1000,0,'N')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,Dated,AcNo,AcName,AcGroup,Credit,Debit,DeleteMode) values('M0000001',#10-Jun-2026#,'A0000002','SHYAM STORES','Sundry Debtors',400,0,'N')", False)
        m.mnuCloseYear.PerformClick()
        Dim c = Open(Of frmCloseFinancialYear)()
        SetText(c, "txtSerialKey", ClosingCode("2627"))
        Click(c, "cmdGo")
        Assert.Contains(Seen, Function(s) s.StartsWith("Financial Year closed successfully."))

        ' The program goes on in the new year's file, made from the closed one.
        Assert.True(File.Exists(DBLocation & "Soft1 2728.Accdb"))
        Assert.Equal("Soft1 2728", dbname)
        Assert.Equal("2728", getSQLResultStart("Select YearCode from tblUser", False).Rows(0)(0).ToString)
        Assert.Equal(1, getSQLResultStart("Select * from tblFinancialYear where DBName='Soft1 2728'", False).Rows.Count)
        Dim dues = getSQLResult("Select InvNo,Debit,FYear from tblDuesMaster", False)
        Assert.Equal(1, dues.Rows.Count)
        Assert.Equal("T00001", dues.Rows(0)(0).ToString)
        Assert.Equal(600.0, CDbl(dues.Rows(0)(1)))
        Assert.Equal("2627", dues.Rows(0)(2).ToString)
        Assert.Equal(0, getSQLResult("Select * from tblCashBook", False).Rows.Count)
        Assert.Equal(500.0, CDbl(Scalar("Select ODr from tblAccountMaster where AccountNo='A0000003'")))
        Assert.Equal(New Date(2027, 4, 1), CDate(Scalar("Select FYear1 from tblCompany")))

        ' The closed year keeps its entries.
        FreshYear("Soft1 2627")
        Assert.Equal(1, getSQLResult("Select * from tblCashBook", False).Rows.Count)
        CloseAll()
    End Sub

    Private Shared Sub FreshYear(name As String)
        dbname = name
        StartingConnection1()
    End Sub
End Class
