' Administration and utility: users and their rights, password reset, backup and restore, the
' recycle bin, the year close, the number resets, the Control Room, the import of an old year, the
' masters the menus open, calls and follow-ups: each job from the main menu, through the screen's
' own code, and the rules the jobs rest on.
Imports System.IO
Imports System.Reflection
Imports VeldeTra

''' <summary>
''' Drives the administration screens the way a user would. Each test builds the main menu with
''' Menu, which starts a fresh company in the year 2026-27 and sets the login globals, then clicks a
''' menu item, takes the screen by its default instance and works its controls by name. Results are
''' read back from the database through the program's own query helpers and from the module globals
''' the screens set. A screen's private handlers are called by reflection through Run, and input
''' boxes take the answers queued in Inputs, only with the main menu closed. Dispose closes every
''' form after each test, so the next one starts with no screen open.
''' </summary>
Public Class AdminTests
    Implements IDisposable

    ''' <summary>Each test leaves no screen open, the main menu included.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        ' Controls.Find with True searches every nested container, not only direct children; the
        ' first match is taken, a missing name fails with IndexOutOfRangeException and a control
        ' of another type with InvalidCastException.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(f As Control, name As String)
        ' PerformClick raises the button's Click as a user's click would, so the screen's own
        ' handler runs.
        Find(Of Button)(f, name).PerformClick()
    End Sub

    Private Shared Sub SetText(f As Control, name As String, text As String)
        ' Setting Text raises TextChanged, so a screen that recomputes from its boxes does so at
        ' once, as the salary total does below before any button is clicked.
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
        ' ToList takes a copy first, because each Close takes the form out of OpenForms and
        ' enumerating the live collection would then fail.
        For Each w In Application.OpenForms.OfType(Of Form)().ToList() : w.Close() : Next
    End Sub

    Private Shared Function DefaultInstance(Of T As Form)() As T
        ' My.MyProject.Forms is internal to the program, so it is reached by reflection: the
        ' non-public static property Forms gives the collection whose property named after each
        ' form type returns that type's default instance, the same object the program's own frmX
        ' references use.
        Dim forms = GetType(frmUser).Assembly.GetType("VeldeTra.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' The property is looked up by the form class's name, so T must be a form of the program's
        ' assembly, or GetProperty gives Nothing and the call fails. Reading it after that form
        ' was closed and disposed gives a new instance, which the tests that close the main menu
        ' rely on.
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Calls one of a screen's own routines.</summary>
    Private Shared Sub Run(f As Object, routine As String, ParamArray args() As Object)
        ' GetMethod finds private handlers too; args must match the routine's parameters in number
        ' and type, an overloaded name throws AmbiguousMatchException, and an exception inside the
        ' routine arrives wrapped in TargetInvocationException.
        f.GetType().GetMethod(routine, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(f, args)
    End Sub

    ''' <summary>The main menu, as the login leaves it: the year 2026-27 of a fresh company, the first user logged in.</summary>
    Private Shared Function Menu() As MDIForm2
        ' Closing every screen first means the default instances read below are new ones and not a
        ' screen left from an earlier test.
        CloseAll()
        FreshCompany()
        Dim m = DefaultInstance(Of MDIForm2)()
        ' The year runs from 1 April to 31 March, and today is set inside it; Value is set through
        ' the late-bound picker.
        Picker(m, "dtpFYear1").Value = New Date(2026, 4, 1)
        Picker(m, "dtpFYear2").Value = New Date(2027, 3, 31)
        Picker(m, "dtpToday").Value = New Date(2026, 12, 15)
        ' Reading Handle makes dtpToday's window before the form is shown; h is not used again.
        Dim h = m.Controls.Find("dtpToday", True)(0).Handle
        ' The menus open their screens as MDI children, so the main menu's window is shown; its Load,
        ' which checks the licence of a registered install, is left out here.
        Dim load = GetType(Form).GetEvent("Load")
        ' CreateDelegate binds MDIForm2_Load to this instance, and RemoveEventHandler takes out
        ' the handler equal to it in target and method, so Show raises Load without it.
        load.RemoveEventHandler(m, [Delegate].CreateDelegate(GetType(EventHandler), m, "MDIForm2_Load"))
        m.Show()
        ' The globals a login sets: FYear 2627 matches the pickers' year, and the flags are held
        ' as the strings True and False, or Yes and No, not as Booleans.
        FYear = "2627" : FYear2 = "2627" : RNo2 = "" : FirmName = "STAR TRADERS"
        UserName = "Admin" : Password = "admin" : HighSecurityPassword = "" : SecurityAlert = "No"
        DeleteAlert = "False" : ExitAlert = "False" : BackgroundMusic = "False" : UseRecycleBin = "False"
        ' The Control Room's two backup drives: folders of this machine in their place.
        Backup1 = Path.Combine(BinDir, "Drive1") : Backup2 = Path.Combine(BinDir, "Drive2")
        ' A drive name is used with a colon after it, as PenDriveBackup is below, so the folders
        ' here are Drive1: and Drive2:; deleting them leaves no copy from an earlier test.
        For Each d In {Backup1, Backup2}
            If Directory.Exists(d & ":") Then Directory.Delete(d & ":", True)
        Next
        For Each r In {"UserMaster", "UserNew", "UserUpdate", "UserDelete", "UserGrid", "UserSearch", "UserRights", "EmployeeSalaryNew", "EmployeeSalaryDelete", "EmployeeSalaryGrid"}
            ' Each named field of the module ModFunction is set to the text True by reflection, so
            ' the user and salary screens find those rights given.
            GetType(frmUser).Assembly.GetType("VeldeTra.ModFunction").GetField(r).SetValue(Nothing, "True")
        Next
        Return m
    End Function

    ''' <summary>The screen a menu opened: the form's default instance, which the menu showed.</summary>
    Private Shared Function Open(Of T As Form)() As T
        Dim f = DefaultInstance(Of T)()
        ' Both checks matter: a default instance is made on first read, so only Visible together
        ' with an MDIForm2 parent shows that the menu itself opened the screen.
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
        ' The fresh company has one user, U0000001, so the next is numbered U0000002; the number
        ' shows as soon as New is clicked, before Save.
        Assert.Equal("U0000002", TextOf(u, "txtUserId"))
        SetText(u, "txtUserName", "Ravi")
        SetText(u, "txtMobileNo", "9876500000")
        SetText(u, "txtPassword1", "ravi1")
        Click(u, "cmdSave")
        ' Category comes out as User with no box on the screen set for it.
        Dim row = getSQLResultStart("Select UserName,Password1,Category from tblUserMaster where UserId='U0000002'", False).Rows(0)
        Assert.Equal("Ravi", row(0).ToString)
        Assert.Equal("ravi1", row(1).ToString)
        Assert.Equal("User", row(2).ToString)

        ' Rights: the user shown goes to frmUserRights, which ticks what he may use.
        Click(u, "cmdRights")
        Dim r = Open(Of frmUserRights)()
        ' Clicking Rights hands the shown user to frmUserRights through the global
        ' UserIdForRights.
        Assert.Equal("U0000002", UserIdForRights)
        Assert.False(r.mnuSales.Checked)
        ' A rights item starts unticked, as the assertion before shows, and PerformClick ticks it.
        r.mnuSales.PerformClick()
        r.mnuCashBook.PerformClick()
        Click(r, "cmdSave")
        ' loadUserRights, run on the main menu with the rights row of U0000002, sets globals such
        ' as Sales and Purchase from the ticks and shows or hides each menu by them; User Master,
        ' left unticked, is hidden as well.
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
    Public Sub InterestAndSmsPanelRightsAreTickedByAClick()
        Dim m = Menu()
        m.mnuUserMaster.PerformClick()
        Dim u = Open(Of frmUser)()
        Click(u, "cmdNew")
        SetText(u, "txtUserName", "Ravi")
        SetText(u, "txtPassword1", "ravi1")
        Click(u, "cmdSave")
        Click(u, "cmdRights")
        Dim r = Open(Of frmUserRights)()
        ' Interest and SMS Panel are ticked like the other items and stored in their own columns
        ' of tblUserRights, both as the text True.
        r.mnuInterest.PerformClick()
        r.mnuSMSPanel.PerformClick()
        Click(r, "cmdSave")
        Dim row = getSQLResultStart("Select Interest,SMSPanel from tblUserRights where UserId='U0000002'", False).Rows(0)
        Assert.Equal({"True", "True"}, {row(0).ToString, row(1).ToString})
        CloseAll()
    End Sub

    <Fact>
    Public Sub TheFirstUserCanNotBeDeletedAndANameIsKeptOnce()
        Dim m = Menu()
        m.mnuUserMaster.PerformClick()
        Dim u = Open(Of frmUser)()
        ' The user master opens on the first user; deleting him is refused, and a new user named
        ' Admin is refused because that name exists, so the table keeps its one row.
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
        ' The wrong old password changes nothing; for the second click only the old password is
        ' retyped, txtPassword still holding new1.
        Click(p, "cmdReset")
        Assert.Contains("Old Password is wrong. Try again!", Seen)
        SetText(p, "txtOldPassword", "admin")
        Click(p, "cmdReset")
        Assert.Contains("Password Reset successfully.", Seen)
        Assert.Equal("new1", getSQLResultStart("Select Password1 from tblUserMaster where UserId='U0000001'", False).Rows(0)(0).ToString)
    End Sub

    ' ---------------------------------------------------------------- backup, restore, recycle bin

    Private Shared Function BackupFolder() As String
        ' DBLocation is joined to names without a separator, here and for the year files below, so
        ' it carries its own trailing one.
        Return DBLocation & "BackUp"
    End Function

    <Fact>
    Public Sub BackupIsMadeListedAndRestored()
        Dim m = Menu()
        getSQLResult("Insert into tblLetter(RefNo,To1,DeleteMode) values('L1','Before','N')", False)
        m.mnuBackup.PerformClick()
        ' A backup is named after the year's database, Soft1 2627, then a space and a stamp;
        ' tblBackup keeps the name without its extension.
        Dim copies = Directory.GetFiles(BackupFolder(), "Soft1 2627 *.Accdb")
        Assert.Single(copies)
        Assert.Equal(Path.GetFileNameWithoutExtension(copies(0)), Scalar("select BackupName from tblBackup").ToString)

        ' L2 is added after the copy was made, so restoring from the copy brings back only L1.
        getSQLResult("Insert into tblLetter(RefNo,To1,DeleteMode) values('L2','After','N')", False)
        m.mnuRestore.PerformClick()
        Dim r = Open(Of frmRestore)()
        Dim files = Find(Of ListBox)(r, "FileListBox1")
        Assert.Contains(Path.GetFileName(copies(0)), files.Items.Cast(Of String)())
        ' Selecting the file in the list fills txtRestoreName, which cmdRestore restores from.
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
            ' Twelve copies named Soft1 2627 001 to 012, each on disk and in tblBackup; the 0
            ' before i.ToString("00") gives three digits.
            Dim name = "Soft1 2627 0" & i.ToString("00")
            File.WriteAllText(Path.Combine(BackupFolder(), name & ".Accdb"), "old")
            getSQLResult("insert into tblBackup(BackupName) values('" & name & "')", False)
        Next
        ' The new backup makes thirteen; ten are kept, so the three oldest by SL, 001 to 003, go
        ' from the table and from the disk, and 004 comes first.
        m.mnuBackup.PerformClick()
        Dim names = getSQLResult("select BackupName from tblBackup order by SL", False).Rows.Cast(Of DataRow)().Select(Function(x) x(0).ToString).ToList()
        Assert.Equal(10, names.Count)
        Assert.Equal("Soft1 2627 004", names(0))
        ' The new copy's name has today's date in dd-MMM-yy after the year, and it is last in SL
        ' order.
        Assert.StartsWith("Soft1 2627 " & Format(Now, "dd-MMM-yy"), names(9))
        Assert.False(File.Exists(Path.Combine(BackupFolder(), "Soft1 2627 003.Accdb")))
        Assert.True(File.Exists(Path.Combine(BackupFolder(), "Soft1 2627 004.Accdb")))
        Assert.Equal(10, Directory.GetFiles(BackupFolder(), "*.Accdb").Length)
    End Sub

    Private Shared Sub SoftDeletedSale(invNo As String, account As String)
        ' Master and details carry DeleteMode Y, which puts the sale in the recycle bin; its dues
        ' row stays N, so only a purge tells what happens to it.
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

        ' The row is chosen by the invoice number in the Id column rather than by position, since
        ' the bin's order is the screen's; GridClick then reads the current row as a click would.
        grid.CurrentRowIndex = bin.Rows.Cast(Of DataRow)().ToList().FindIndex(Function(x) x("Id").ToString = "T00001")
        Run(b, "GridClick")
        ' Restore sets DeleteMode back to N in both master and details, and the grid is reloaded
        ' without that invoice.
        Click(b, "cmdRestore")
        Assert.Equal("N", Scalar("Select DeleteMode from tblSalesMaster where InvNo='T00001'").ToString)
        Assert.Equal("N", Scalar("Select DeleteMode from tblSalesDetails where InvNo='T00001'").ToString)
        bin = CType(grid.DataSource, DataTable)
        Assert.Equal(1, bin.Rows.Count)
        Assert.Equal("T00002", bin.Rows(0)("Id").ToString)

        grid.CurrentRowIndex = 0
        Run(b, "GridClick")
        ' Deleting from the bin removes T00002's master, details and dues rows for good, while the
        ' dues row of T00001, restored before, stays.
        Click(b, "cmdDelete")
        Assert.Equal(0, getSQLResult("Select * from tblSalesMaster where InvNo='T00002'", False).Rows.Count)
        Assert.Equal(0, getSQLResult("Select * from tblSalesDetails where InvNo='T00002'", False).Rows.Count)
        Assert.Equal(0, getSQLResult("Select * from tblDuesMaster where InvNo='T00002'", False).Rows.Count)
        Assert.Equal(1, getSQLResult("Select * from tblDuesMaster where InvNo='T00001'", False).Rows.Count)
        Assert.Equal(0, CType(grid.DataSource, DataTable).Rows.Count)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PenDriveBackupCopiesTheYearToTheDriveSet()
        Dim m = Menu()
        ' The pen drive path is used with a colon after it, so the copy is looked for in the
        ' BackUp folder under PenDrive:.
        PenDriveBackup = Path.Combine(BinDir, "PenDrive")
        If Directory.Exists(PenDriveBackup & ":") Then Directory.Delete(PenDriveBackup & ":", True)
        m.mnuBackupPenDrive.PerformClick()
        Assert.Contains("Success", Seen)
        Assert.Single(Directory.GetFiles(Path.Combine(PenDriveBackup & ":", "BackUp"), "Soft1 2627 *.Accdb"))
    End Sub

    <Fact>
    Public Sub DataTransferMovesTheSalesIntoSales3AfterABackup()
        Dim m = Menu()
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,AccountName,DetailsFrom,SLNO,DeleteMode,Branch) values('T00001',#05-May-2026#,'SHYAM','Tax Invoice',1,'N','Commercial')", False)
        getSQLResult("Insert into tblSalesDetails(InvNo,Dated,AccountName,DetailsFrom,ProductName,Qty,Rate,Amount,DeleteMode) values('T00001',#05-May-2026#,'SHYAM','Tax Invoice','PARACETAMOL','10','15','150','N')", False)
        m.mnuDataTransfer.PerformClick()
        Assert.Contains("Transfer Sales data ?", Seen)
        ' A backup copy is made first; master and details then move to tblSalesMaster3 and
        ' tblSalesDetails3 with columns such as Branch, and the year's tables are left empty.
        Assert.Single(Directory.GetFiles(BackupFolder(), "Soft1 2627 *.Accdb"))
        Assert.Equal(0, getSQLResult("Select * from tblSalesMaster", False).Rows.Count)
        Assert.Equal(0, getSQLResult("Select * from tblSalesDetails", False).Rows.Count)
        Assert.Equal("SHYAM", Scalar("Select AccountName from tblSalesMaster3 where InvNo='T00001'").ToString)
        Assert.Equal("Commercial", Scalar("Select Branch from tblSalesMaster3 where InvNo='T00001'").ToString)
        Assert.Equal("PARACETAMOL", Scalar("Select ProductName from tblSalesDetails3 where InvNo='T00001'").ToString)
    End Sub

    <Fact>
    Public Sub StockUpdateRecalculatesTheCurrentStock()
        Dim m = Menu()
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,GST,DeleteMode) values('P0000001','PARACETAMOL','12','N')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,ProductName,BatchNo1,OpeningQty,CQty,FullSale,DeleteMode) values('B0000001','P0000001','PARACETAMOL','A1','100','0','Y','N')", False)
        getSQLResult("Insert into tblSalesDetails(InvNo,BatchId,ProductId,Qty,Free,DeleteMode) values('T00001','B0000001','P0000001','30','0','N')", False)
        m.mnuStockUpdate.PerformClick()
        Assert.Contains("Stock Update successfully.", Seen)
        ' With 100 opening and 30 sold, CQty comes out as 70; Val reads the stored text as a
        ' number.
        Assert.Equal(70.0, Val(Scalar("Select CQty from tblStockMaster where BatchId='B0000001'").ToString))
    End Sub

    ' ---------------------------------------------------------------- year close

    ''' <summary>The closing code of the year: RNo2 and FYear, each digit as the close form reads it (0=E 1=Z 2=P 3=N 4=Q 5=T 6=Y 7=F 8=S 9=K).</summary>
    Private Shared Function ClosingCode(text As String) As String
        ' Each character indexes the ten letters by its distance from 0, so 2627 gives PYPF; a
        ' character that is not a digit falls outside the string and throws.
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
        ' After ABC the verify message is shown and the count in tblCompany still reads 3; each of
        ' the three wrong codes below lowers it by one.
        Assert.Equal("3", Scalar("Select CloseYearAttempt from tblCompany").ToString)
        For Each remaining In {"2", "1", "0"}
            SetText(c, "txtSerialKey", "ZZZZ")
            Click(c, "cmdGo")
            Assert.Contains("Closing Code invalid. You have only " & remaining & " chance.", Seen)
            Assert.Equal(remaining, Scalar("Select CloseYearAttempt from tblCompany").ToString)
        Next
        ' With the count at 0 even the right code, PYPF, is refused, and no file of the next year
        ' 2728 is made.
        SetText(c, "txtSerialKey", ClosingCode("2627"))
        Click(c, "cmdGo")
        Assert.Contains("Sorry! You have entered three times wrong password.", Seen)
        Assert.False(File.Exists(DBLocation & "Soft1 2728.Accdb"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub YearCloseCarriesOpeningsAndDuesIntoTheNewYear()
        Dim m = Menu()
        ' This debtor's dues adjust Auto: its sales due of 1000, less the 400 received in the cash
        ' book, is to be carried as 600.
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
        ' The next year's file takes the year 2627 on to 2728, and dbname switches to it.
        Assert.Equal("Soft1 2728", dbname)
        Assert.Equal("2728", getSQLResultStart("Select YearCode from tblUser", False).Rows(0)(0).ToString)
        Assert.Equal(1, getSQLResultStart("Select * from tblFinancialYear where DBName='Soft1 2728'", False).Rows.Count)
        ' Only the unpaid due is carried, with 600 left of 1000 and its own year 2627 kept; the
        ' cash book starts empty, and the bank's opening 500, with no entries, stays 500.
        Dim dues = getSQLResult("Select InvNo,Debit,FYear from tblDuesMaster", False)
        Assert.Equal(1, dues.Rows.Count)
        Assert.Equal("T00001", dues.Rows(0)(0).ToString)
        Assert.Equal(600.0, CDbl(dues.Rows(0)(1)))
        Assert.Equal("2627", dues.Rows(0)(2).ToString)
        Assert.Equal(0, getSQLResult("Select * from tblCashBook", False).Rows.Count)
        Assert.Equal(500.0, CDbl(Scalar("Select ODr from tblAccountMaster where AccountNo='A0000003'")))
        ' The new year begins on 1 April 2027.
        Assert.Equal(New Date(2027, 4, 1), CDate(Scalar("Select FYear1 from tblCompany")))

        ' The closed year keeps its entries.
        FreshYear("Soft1 2627")
        Assert.Equal(1, getSQLResult("Select * from tblCashBook", False).Rows.Count)
        CloseAll()
    End Sub

    Private Shared Sub FreshYear(name As String)
        ' Pointing dbname at a year's name and reconnecting with StartingConnection1 makes the
        ' queries that follow read that file.
        dbname = name
        StartingConnection1()
    End Sub

    ' ---------------------------------------------------------------- company, number resets, Control Room, import

    <Fact>
    Public Sub CompanyDetailsAndImagesAreUpdated()
        Dim m = Menu()
        m.mnuCompanyInformation.PerformClick()
        Dim c = Open(Of frmCompany)()
        Click(c, "cmdUpdate")
        SetText(c, "txtProprietor", "Ravi Kumar")
        Click(c, "cmdSave")
        Assert.Equal("Ravi Kumar", Scalar("Select FProprietor from tblCompany").ToString)
        ' The proprietor is read back through both the main query and getSQLResultReports, and
        ' must match in each.
        Assert.Equal("Ravi Kumar", getSQLResultReports("Select FProprietor from tblCompany", False).Rows(0)(0).ToString)

        ' A signature chosen before is written again by Image Update; Image Clear puts the blank image in place of the logo.
        Dim sign = Path.Combine(BinDir, "sign.png")
        ' Any bytes serve: the file is only written and read back byte for byte.
        File.WriteAllBytes(sign, New Byte() {137, 80, 78, 71, 1, 2, 3})
        Find(Of ComboBox)(c, "cboType").Text = "Signature1"
        ' The chosen picture's path is held in lblPhoto's text, which Image Update reads; cboType
        ' chooses which image is written, Signature1 here and Logo below.
        SetText(c, "lblPhoto", sign)
        Run(c, "cmdPhotoUpdate_Click", c, EventArgs.Empty)
        Assert.Equal(File.ReadAllBytes(sign), CType(Scalar("Select Signature1 from tblCompany"), Byte()))
        Assert.Equal(File.ReadAllBytes(sign), CType(getSQLResultReports("Select Signature1 from tblCompany", False).Rows(0)(0), Byte()))
        Find(Of ComboBox)(c, "cboType").Text = "Logo"
        Click(c, "cmdImageClear")
        ' Image Clear writes the Blank.png of the Files\Logo folder in place of the logo, byte for
        ' byte.
        Assert.Equal(File.ReadAllBytes(Path.Combine(BinDir, "Files", "Logo", "Blank.png")), CType(Scalar("Select Logo1 from tblCompany"), Byte()))
        CloseAll()
    End Sub

    <Fact>
    Public Sub CompanyFieldSettingsAreSaved()
        Dim m = Menu()
        m.mnuCompanyInformation.PerformClick()
        Dim c = Open(Of frmCompany)()
        ' The picture box's click opens frmCompanyControl, whose Show row of tblCompanyControl
        ' keeps the ticks and whose Text row keeps the labels.
        Run(c, "PictureBox1_Click", c, EventArgs.Empty)
        Dim s = Open(Of frmCompanyControl)()
        Find(Of CheckBox)(s, "chkWebsite").Checked = False
        SetText(s, "txtWebsite", "Web Site")
        Click(s, "cmdSave")
        Assert.Equal("False", getSQLResult1("Select Website from tblCompanyControl where Desc='Show'", False).Rows(0)(0).ToString)
        Assert.Equal("Web Site", getSQLResult1("Select Website from tblCompanyControl where Desc='Text'", False).Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub ControlRoomRatesOfPaddyAreSet()
        Dim m = Menu()
        m.mnuControlRoomRateSetting.PerformClick()
        Dim r = Open(Of frmControlRoomRate)()
        SetText(r, "txtMoisture1", "17")
        SetText(r, "txtDust1", "2")
        Click(r, "CmdSave")
        Assert.Equal("Update successfully.", TextOf(r, "lblMsg"))
        ' txtMoisture1 is stored in tblControl's Moisture column, and lblMsg reports the update.
        Assert.Equal("17", Scalar("Select Moisture from tblControl").ToString)
    End Sub

    <Fact>
    Public Sub HelpQuestionsOpenTheirAnswers()
        Dim m = Menu()
        ' FAQPage chooses the page of questions before Show; the first code of the General Master
        ' page is GM01.
        FAQPage = "General Master"
        Dim f = DefaultInstance(Of frmFAQ)()
        f.MdiParent = m
        f.Show()
        Assert.Equal("GM01", TextOf(f, "CodeLabel1"))
        ' Clicking a question opens frmFAQDescription as a child of the main menu, showing the
        ' same question text.
        Run(f, "FAQLabel1_Click", f, EventArgs.Empty)
        Dim a = Open(Of frmFAQDescription)()
        Assert.Equal(TextOf(f, "FAQLabel1"), TextOf(a, "FAQLabel1"))
    End Sub

    <Fact>
    Public Sub InvoiceAndCashBookNumbersAreReset()
        Dim m = Menu()
        ' SalesPrefix is cleared so the invoice numbers carry no prefix.
        SalesPrefix = ""
        For Each x In {New With {.No = "I00005", .Day = "01-May-2026"}, New With {.No = "I00009", .Day = "02-May-2026"}}
            getSQLResult("Insert into tblSalesMaster(InvNo,Dated,AccountName,DetailsFrom,DeleteMode) values('" & x.No & "',#" & x.Day & "#,'SHYAM','Invoice','N')", False)
            getSQLResult("Insert into tblSalesDetails(InvNo,Dated,AccountName,DeleteMode) values('" & x.No & "',#" & x.Day & "#,'SHYAM','N')", False)
            getSQLResult("Insert into tblDuesMaster(InvNo,Dated,AccountName,DF,FYear,Debit) values('" & x.No & "',#" & x.Day & "#,'SHYAM','Sales','2627',100)", False)
        Next
        getSQLResult("Insert into tblCashBook(EntryNo,Dated,AcName) values('M0000007',#05-May-2026#,'SHYAM')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,Dated,AcName) values('M0000003',#06-May-2026#,'MOHAN')", False)
        m.mnuResetInvNoCashBookNo.PerformClick()
        ' The menu must open the screen, as Open checks; closing the main menu then closes its
        ' children, and DefaultInstance gives a fresh screen shown on its own.
        Open(Of frmResetInvNoCashBookNo)()
        ' Its password is asked in an input box, which the test answers with the main menu closed.
        m.Close()
        Dim r = DefaultInstance(Of frmResetInvNoCashBookNo)()
        r.Show()
        Find(Of ComboBox)(r, "cboDetailsFrom").Text = "Invoice"
        SetText(r, "txtInvNoStart", "I00005")
        SetText(r, "txtInvNoEnd", "I00009")
        Inputs.Enqueue("admin")
        ' In the range I00005 to I00009, by date: I00005 of 1 May keeps its number and I00009 of 2
        ' May becomes I00006, in master, details and dues alike.
        Click(r, "cmdGo")
        Assert.Equal("Update successfully.", TextOf(r, "lblMsg"))
        Assert.Equal("I00006", Scalar("Select InvNo from tblSalesMaster where Dated=#02-May-2026#").ToString)
        Assert.Equal("I00006", Scalar("Select InvNo from tblSalesDetails where Dated=#02-May-2026#").ToString)
        Assert.Equal("I00006", Scalar("Select InvNo from tblDuesMaster where Dated=#02-May-2026#").ToString)

        Inputs.Enqueue("admin")
        ' The cash book is renumbered by date from M0000001: M0000007 of 5 May becomes M0000001
        ' and M0000003 of 6 May becomes M0000002.
        Click(r, "cmdCashBookReconciliation")
        Assert.Equal("M0000001", Scalar("Select EntryNo from tblCashBook where AcName='SHYAM'").ToString)
        Assert.Equal("M0000002", Scalar("Select EntryNo from tblCashBook where AcName='MOHAN'").ToString)
        CloseAll()
    End Sub

    <Fact>
    Public Sub ResetGivesTwoInvoicesOfOneDayAndAccountTwoNumbers()
        Dim m = Menu()
        SalesPrefix = ""
        ' The earlier day's invoice takes I00005, so the next one's new number is the old number of the one after it.
        For Each x In {New With {.No = "I00007", .Day = "01-May-2026"}, New With {.No = "I00005", .Day = "02-May-2026"}, New With {.No = "I00006", .Day = "02-May-2026"}}
            getSQLResult("Insert into tblSalesMaster(InvNo,Dated,AccountName,DetailsFrom,DeleteMode) values('" & x.No & "',#" & x.Day & "#,'SHYAM','Invoice','N')", False)
        Next
        ' Closed at once, since the reset screen is opened here without the menu.
        m.Close()
        Dim r = DefaultInstance(Of frmResetInvNoCashBookNo)()
        r.Show()
        Find(Of ComboBox)(r, "cboDetailsFrom").Text = "Invoice"
        SetText(r, "txtInvNoStart", "I00005")
        SetText(r, "txtInvNoEnd", "I00007")
        Inputs.Enqueue("admin")
        Click(r, "cmdGo")
        ' Ordered by InvNo the three numbers come out once each, so the two invoices of 2 May do
        ' not share one.
        Assert.Equal({"I00005", "I00006", "I00007"}, getSQLResult("Select InvNo from tblSalesMaster order by InvNo", False).Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString).ToArray())
        CloseAll()
    End Sub

    <Fact>
    Public Sub ControlRoomSettingShowsWhatTheScreensShow()
        Dim m = Menu()
        CompanyNature = "FMCG Retail"
        ' CompanyNature is set and ControlRoomUpdate run before the screen opens; with FMCG Retail
        ' the bar code box starts unticked.
        ControlRoomUpdate()
        m.mnuControlRoom.PerformClick()
        Dim c = Open(Of frmControlRoom)()
        Assert.False(Find(Of CheckBox)(c, "chkBarCodeFacility").Checked)
        Find(Of CheckBox)(c, "chkBarCodeFacility").Checked = True
        SetText(c, "txtSalesPrefix", "s/")
        Find(Of ComboBox)(c, "cboBackup1").Text = "D"
        Find(Of ComboBox)(c, "cboBackup2").Text = "E"
        ' The other choices the screen asks for, as a user makes them the first time.
        For Each name In {"cboTextCase", "cboSInvMode", "cboPInvMode", "cboSDF", "cboPDF", "cboCDF", "cboSchemeDisc", "cboScreenResolution", "cboScrolling"}
            Dim box = Find(Of ComboBox)(c, name)
            If box.Text = "" Then
                ' An empty box takes its first item, or the text Tax Invoice where it has no
                ' items, so Save finds no choice missing.
                If box.Items.Count > 0 Then box.SelectedIndex = 0 Else box.Text = "Tax Invoice"
            End If
        Next
        Click(c, "CmdSave")
        Assert.Equal("True", BarCodeFacility)
        ' The typed s/ is kept as S/ in the global and in tblControl, and the bar code facility
        ' makes the Print Bar Code menu available.
        Assert.Equal("S/", SalesPrefix)
        Assert.True(m.mnuPrintBarCode.Available)
        Assert.Equal("S/", Scalar("Select SalesPrefix from tblControl").ToString)
        CloseAll()
    End Sub

    <Fact>
    Public Sub ControlRoomStaysOpenWhileAChoiceIsMissing()
        Dim m = Menu()
        m.mnuControlRoom.PerformClick()
        Dim c = Open(Of frmControlRoom)()
        SetText(c, "txtSalesPrefix", "S/")
        Find(Of ComboBox)(c, "cboBackup1").Text = ""
        ' With no primary drive chosen, Save gives its message and the screen stays open with what
        ' was typed.
        Click(c, "CmdSave")
        Assert.Contains("Please select Primary Backup drive.", Seen)
        Assert.True(c.Visible)
        Assert.Equal("S/", TextOf(c, "txtSalesPrefix"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub AnOldYearsFileIsImported()
        Dim m = Menu()
        ' The old year: a file of the older version, with an account of its own (numbered A + five digits).
        Dim old = Path.Combine(BinDir, "Database", "Old 2526.Accdb")
        File.Copy(Path.Combine(BinDir, "Database", "Database.Accdb"), old, True)
        Datasource = old
        ' Datasource and StartingConnectionImport point the import connection at the copy, so the
        ' account goes into the old file, numbered A and five digits.
        StartingConnectionImport()
        getSQLResultImport("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,DeleteMode) values('A00009','OLD PARTY','Sundry Debtor','N')", False)
        getSQLResult("Insert into tblLetter(RefNo,To1) values('L1','Gone')", False)
        m.mnuImportData.PerformClick()
        Dim f = Open(Of frmImportData)()
        Run(f, "ImportData")
        Assert.Contains("Data Import successfully.", Seen)
        ' The import renumbers it to A and seven digits, A0000009, and completes the group to
        ' Sundry Debtors; the year's letters are gone after it.
        Assert.Equal("OLD PARTY", Scalar("Select AccountName from tblAccountMaster where AccountNo='A0000009'").ToString)
        Assert.Equal("Sundry Debtors", Scalar("Select Groupp from tblAccountMaster where AccountNo='A0000009'").ToString)
        Assert.Equal(0, getSQLResult("Select * from tblLetter", False).Rows.Count)
        CloseAll()
    End Sub

    ' ---------------------------------------------------------------- calls, CRM

    <Fact>
    Public Sub CallsAndTheirFollowUpsAreRecorded()
        ' Help > Admin opens it after the admin password (an input box the test answers only with the main menu closed).
        Dim m = Menu()
        m.Close()
        ' Both are blanked so the screen asks for them; the queued answers are taken in order, and
        ' VR0001 ends up as the id.
        ValradorId = "" : ValradorUserName = ""
        Inputs.Enqueue("VR0001")
        Inputs.Enqueue("sales desk")
        Dim c = DefaultInstance(Of frmCall)()
        c.Show()
        Assert.Equal("VR0001", Scalar("Select ValradorId from tblControl").ToString)
        Click(c, "cmdNew")
        Find(Of ComboBox)(c, "cboCategory").Text = "B2B"
        SetText(c, "txtName", "Mohan Lal")
        SetText(c, "txtMobileNo1", "9876543210")
        SetText(c, "txtCity", "Patna")
        Find(Of ComboBox)(c, "cboProduct").Text = "GST Filling"
        SetText(c, "txtConversation", "Wants a demo")
        SetText(c, "txtOrganization", "Lal Stores")
        Find(Of ComboBox)(c, "cboState").Text = "Bihar"
        Find(Of ComboBox)(c, "cboSoftwareUsing").Text = "No"
        Find(Of ComboBox)(c, "cboDemo").Text = "Yes"
        Find(Of ComboBox)(c, "cboProspect").Text = "Hot"
        Find(Of ComboBox)(c, "cboReVisit").Text = "Yes"
        SetText(c, "txtRemarks", "Shop of two counters")
        SetText(c, "txtSource", "Walk in")
        Click(c, "cmdSubmit")
        Dim id = Scalar("Select Id from tblCall").ToString
        ' The call's Id begins with the ValradorId, and the conversation goes to tblCallFollowUp
        ' with that Id as RefId.
        Assert.StartsWith("VR0001", id)
        Assert.Equal("Mohan Lal", Scalar("Select Name from tblCall").ToString)
        Assert.Equal("Wants a demo", Scalar("Select Conversation from tblCallFollowUp where RefId='" & id & "'").ToString)
        CloseAll()
    End Sub

    <Fact>
    Public Sub F11InRemarksAfterACallIsSavedDoesNotSaveItAgain()
        Menu()
        ' Here the id comes from tblControl, and no answer is queued while the main menu stays
        ' open.
        getSQLResult("Update tblControl set ValradorId='VR0001',ValradorUserName='Sales Desk'", False)
        Dim c = DefaultInstance(Of frmCall)()
        c.Show()
        Click(c, "cmdNew")
        For Each box In {"cboCategory=B2B", "txtName=Mohan Lal", "txtMobileNo1=9876543210", "txtCity=Patna", "cboProduct=GST Filling", "txtConversation=Wants a demo",
                         "txtOrganization=Lal Stores", "cboState=Bihar", "cboSoftwareUsing=No", "cboDemo=Yes", "cboProspect=Hot", "cboReVisit=Yes", "txtRemarks=Shop of two counters"}
            SetText(c, box.Split("="c)(0), box.Split("="c)(1))
        Next
        Click(c, "cmdSubmit")
        Assert.Equal("Save Successfully.", TextOf(c, "lblMsg"))
        ' Remarks, read-only now, still takes the focus and its F11.
        Run(c, "txtRemarks_KeyDown", c, New KeyEventArgs(Keys.F11))
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblCall")))
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblCallFollowUp")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub CrmSavesALeadWithItsFollowUpAndFindsIt()
        Dim m = Menu()
        ' Set in the globals before the screen opens.
        ValradorId = "VR0001" : ValradorUserName = "Sales Desk"
        Dim c = DefaultInstance(Of frmCRM)()
        c.Show()
        Click(c, "cmdNew")
        SetText(c, "txtName", "Mohan Lal")
        SetText(c, "txtPhone1", "9876543210")
        SetText(c, "txtOrganization", "Lal Stores")
        SetText(c, "txtConversation", "Call after Diwali")
        Find(Of ComboBox)(c, "cboStageFollowUp").Text = "Demo"
        Click(c, "cmdSubmit")
        Assert.Equal("Save Successfully.", TextOf(c, "lblMsg"))
        ' After Save the form is cleared, and the lead's Total counts its one follow-up.
        Assert.Equal("", TextOf(c, "txtName"))
        Dim lead = getSQLResult("Select Id,Stage,Total,Conversation from tblCall", False).Rows(0)
        Assert.Equal("Demo", lead(1).ToString)
        Assert.Equal("1", lead(2).ToString)
        Assert.Equal("Call after Diwali", Scalar("Select Conversation from tblCallFollowUp where RefId='" & lead(0).ToString & "'").ToString)

        SetText(c, "txtSearch", "98765")
        ' A search by part of the mobile number brings the lead back with its last conversation,
        ' and the grid lists its one follow-up.
        Click(c, "cmdSearch")
        Assert.Equal("Mohan Lal", TextOf(c, "txtName"))
        Assert.Equal("Call after Diwali", TextOf(c, "txtLastConversation"))
        Assert.Equal(1, CType(Find(Of DataGrid)(c, "GridView1").DataSource, DataTable).Rows.Count)
        CloseAll()
    End Sub

    ' ---------------------------------------------------------------- masters and screens the menus open

    <Fact>
    Public Sub PrintingMasterSetsTheFormatsThePrintsRead()
        Dim m = Menu()
        m.mnuPrintingMaster.PerformClick()
        Dim p = Open(Of frmPrintingMaster)()
        Find(Of ComboBox)(p, "cboPages").Text = "Sales"
        Find(Of ComboBox)(p, "cboSections").Text = "Tax Invoice"
        SetText(p, "txtFormatNo", "003")
        SetText(p, "txtFormatNo2", "005")
        Find(Of CheckBox)(p, "chkDuplicateCopies").Checked = True
        Click(p, "cmdSave")
        Pages = "Sales" : DF = "Tax Invoice"
        ' LoadPrintingSetting reads the row of the page and section named by the globals Pages and
        ' DF, giving both format numbers and the ticks as text; DOS printing, never ticked, reads
        ' False.
        LoadPrintingSetting()
        Assert.Equal("003", PrintNo1)
        Assert.Equal("005", PrintNo2)
        Assert.Equal("True", DuplicateCopies)
        Assert.Equal("False", DosBasedPrinting)
        CloseAll()
    End Sub

    <Fact>
    Public Sub SmsMasterSetsTheGatewayAccountOfAPage()
        Dim m = Menu()
        m.mnuSMSMaster.PerformClick()
        Dim s = Open(Of frmSMSMaster)()
        Find(Of ComboBox)(s, "cboPages").Text = "Sales"
        SetText(s, "txtUName", "star")
        SetText(s, "txtPass", "pw")
        SetText(s, "txtSenderId", "STARTR")
        SetText(s, "txtTempId", "1007")
        Click(s, "cmdSave")
        SMSPages = "Sales"
        ' SMSAuthetication reads the account of the page named in SMSPages.
        SMSAuthetication()
        Assert.Equal("star", SMSUserName)
        Assert.Equal("STARTR", SMSHeader)
        Assert.Equal("1007", SMSTempId)
        CloseAll()
    End Sub

    <Fact>
    Public Sub EmailMasterSetsTheAccountMailIsSentWith()
        Dim m = Menu()
        m.mnuEmailMaster.PerformClick()
        Dim e = Open(Of frmEmailMaster)()
        SetText(e, "txtHost", "webmail.mailhost.example")
        SetText(e, "txtEmailId", "accounts@star.example")
        SetText(e, "txtPass", "pw")
        Click(e, "cmdSave")
        Dim send As New frmEmailSend
        send.Show()
        ' A new frmEmailSend, once shown, holds the saved host in txtHost and the mail id in
        ' txtURL.
        Assert.Equal("webmail.mailhost.example", TextOf(send, "txtHost"))
        Assert.Equal("accounts@star.example", TextOf(send, "txtURL"))
        send.Close()
        CloseAll()
    End Sub

    <Fact>
    Public Sub SmsPanelSendsOneMessageToTheAccountsOfAGroup()
        Dim m = Menu()
        getSQLResult("Insert into tblSMSMaster(Pages,UName,Pass,SenderId) values('SMS Panel','star','pw','STARTR')", False)
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,ContactNo1) values('A0000002','SHYAM STORES','Sundry Debtors','9000000001')", False)
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,ContactNo1) values('A0000003','RAM AGENCY','Sundry Creditors','9000000002')", False)
        Dim sent As New List(Of String)
        ' GatewayHere calls back for each request; SyncLock guards the list the callback fills,
        ' and the query is unescaped so the message reads as typed.
        Dim gateway = GatewayHere(
            Sub(r)
                SyncLock sent : sent.Add(Uri.UnescapeDataString(r.Url.Query)) : End SyncLock
            End Sub)
        m.mnuSMSPanel.PerformClick()
        Dim p = Open(Of frmSMSPanel)()
        Find(Of ComboBox)(p, "cboGroup").Text = "Sundry Debtors"
        Click(p, "cmdGo")
        Dim list = Find(Of CheckedListBox)(p, "lstAccount")
        ' Only SHYAM STORES is in Sundry Debtors; RAM AGENCY, a creditor, is not listed.
        Assert.Equal(1, list.Items.Count)
        list.SetItemChecked(0, True)
        SetText(p, "txtMessage", "Diwali offer")
        Click(p, "cmdSend")
        gateway.Close()
        Assert.Equal("SMS sent : 1", TextOf(p, "lblMsg"))
        ' One ticked account makes one request, whose query holds its number, the message and the
        ' SMS Panel account's user name.
        Assert.Single(sent)
        Assert.Contains("dest_mobileno=9000000001", sent(0))
        Assert.Contains("message=Diwali offer", sent(0))
        Assert.Contains("username=star", sent(0))
        CloseAll()
    End Sub

    <Fact>
    Public Sub SalaryIsPreparedFromTheDaysOfAttendance()
        Dim m = Menu()
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,DeleteMode) values('A0000005','RAJU','Employee','N')", False)
        ' December's 20 days fall in the range below and November's 25 do not.
        getSQLResult("Insert into tblEmployeeAttendance(Id,Groupp,Dated,EmployeeId,EmployeeName,Days) values('1','Attendance',#05-Dec-2026#,'A0000005','RAJU','20')", False)
        getSQLResult("Insert into tblEmployeeAttendance(Id,Groupp,Dated,EmployeeId,EmployeeName,Days) values('2','Attendance',#05-Nov-2026#,'A0000005','RAJU','25')", False)
        m.mnuEmployeeSalary.PerformClick()
        Dim s = Open(Of frmEmployeeSalaryPreparation)()
        Find(Of ComboBox)(s, "cboEmployeeName").Text = "RAJU"
        Picker(s, "dtpFrom").Value = New Date(2026, 12, 1)
        Picker(s, "dtpTo").Value = New Date(2026, 12, 31)
        SetText(s, "txtRate", "300")
        SetText(s, "txtIncentive", "500")
        Assert.Equal("20", TextOf(s, "txtDays"))
        ' 20 days at 300 is 6000, plus the 500 incentive gives 6500.00, shown before Save.
        Assert.Equal("6500.00", TextOf(s, "txtTotal"))
        Click(s, "cmdSave")
        Assert.Equal(6500.0, CDbl(Scalar("Select Total from tblEmployeeSalary where EmployeeId='A0000005'")))
        ' The salary is credited to the employee's account.
        AccountNo = "A0000005"
        ' CurrentBalance, with AccountNo set, gives the employee's credit of 6500 in Cr.
        CurrentBalance()
        Assert.Equal(6500.0, CDbl(Cr))
        CloseAll()
    End Sub

    <Fact>
    Public Sub DeleteAllDataEmptiesTheChosenGroupsAfterThePassword()
        Dim m = Menu()
        getSQLResult("Insert into tblLetter(RefNo,To1) values('L1','Kept')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,AcName) values('M0000001','SHYAM')", False)
        m.mnuDeleteAllData.PerformClick()
        Open(Of frmDeleteAllData)()
        ' Opening the screen has already made a backup copy.
        Assert.NotEmpty(Directory.GetFiles(BackupFolder(), "*.Accdb"))
        ' Its password is asked in an input box, which the test answers with the main menu closed.
        m.Close()
        Dim d = DefaultInstance(Of frmDeleteAllData)()
        d.Show()
        ' ChkLetter unticked keeps the letters; the wrong password deletes nothing, and admin
        ' empties the cash book only.
        Find(Of CheckBox)(d, "ChkLetter").Checked = False
        Inputs.Enqueue("wrong")
        Click(d, "cmdDelete")
        Assert.Contains("Invalid Password", Seen)
        Assert.Equal(1, getSQLResult("Select * from tblCashBook", False).Rows.Count)
        Inputs.Enqueue("admin")
        Click(d, "cmdDelete")
        Assert.Equal(0, getSQLResult("Select * from tblCashBook", False).Rows.Count)
        Assert.Equal(1, getSQLResult("Select * from tblLetter", False).Rows.Count)
        CloseAll()
    End Sub

    <Fact>
    Public Sub UpdationRecalculatesTheAccountBalances()
        Dim m = Menu()
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,ODr,OCr,CDr,CCr) values('A0000003','STATE BANK','Bank Accounts',500,0,0,0)", False)
        getSQLResult("Insert into tblCashBook(EntryNo,Dated,AcNo,AcName,Debit,Credit) values('M0000001',#05-May-2026#,'A0000003','STATE BANK',0,200)", False)
        m.mnuUpdation.PerformClick()
        Dim u = Open(Of frmUpdation)()
        Click(u, "cmdUpdate")
        Assert.Equal("Updation successfully.", TextOf(u, "lblMsg"))
        ' Opening debit 500 less the credit of 200 gives 300 as the current debit CDr.
        Assert.Equal(300.0, CDbl(Scalar("Select CDr from tblAccountMaster where AccountNo='A0000003'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub ViewersListTheLogins()
        Dim m = Menu()
        getSQLResultStart("Insert into tblUserLog(UserId,UserName,LogDateTime) values('U0000001','Admin','15-Dec-26 10:00:00 AM')", False)
        m.mnuViewers.PerformClick()
        Dim v = Open(Of frmViewers)()
        ' One login row gives one grid row and the text Total : 1.
        Assert.Equal(1, CType(Find(Of DataGrid)(v, "gridView").DataSource, DataTable).Rows.Count)
        Assert.Equal("Total : 1", TextOf(v, "lblTotal"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub GstHelpShowsTheStatesWithTheirCodes()
        Dim m = Menu()
        m.mnuHelpGST.PerformClick()
        Dim g = Open(Of frmGSTHelp)()
        Find(Of ComboBox)(g, "cboCategory").Text = "State Codes"
        Dim rows = CType(Find(Of DataGrid)(g, "gridView").DataSource, DataTable).Rows.Cast(Of DataRow)()
        ' Bihar's row has its state code, 10, in the second column.
        Assert.Equal("10", rows.Single(Function(r) r(0).ToString = "Bihar")(1).ToString)
        CloseAll()
    End Sub

    <Fact>
    Public Sub TimeOverGoesOnOnlyWithThePassword()
        Dim m = Menu()
        Dim t As New frmTimeOver
        t.Show()
        SetText(t, "txtPassword", "wrong")
        Click(t, "cmdLogin")
        Assert.Contains("Invalid Password", Seen)
        Assert.True(t.Visible)
        ' Kount1 and Minute are set so their reset shows; the right password disposes the screen,
        ' sets Kount1 to 0 and turns the main menu's time-over timer on.
        Kount1 = 5 : Minute = 11
        SetText(t, "txtPassword", "admin")
        Click(t, "cmdLogin")
        Assert.True(t.IsDisposed)
        Assert.Equal(0, Kount1)
        Assert.True(m.TimerTimeOver.Enabled)
        CloseAll()
    End Sub

    <Fact>
    Public Sub SmsPanelBalanceFallsWithEachMessageSent()
        Dim m = Menu()
        ' The gateway listens at the address in the program's settings with a balance of 100; two
        ' comma-separated numbers make two messages, so the balance reads 100 - 2 = 98.
        Dim gateway As New Gateway.SmsGateway(Global.VeldeTra.My.MySettings.Default.SMSGateway, 100)
        gateway.Start()
        m.mnuSMSPanel.PerformClick()
        Dim p = Open(Of frmSMSPanel)()
        SetText(p, "txtMobileNo", "9000000001,9000000002")
        SetText(p, "txtMessage", "Diwali offer")
        Click(p, "cmdSend")
        Click(p, "cmdBalance")
        gateway.Stop()
        Assert.Equal("Balance : 98", TextOf(p, "lblBalance"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub OlderMenuDataTransferKeepsTheSalesInSales3()
        Dim m = Menu()
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,AccountName,DetailsFrom,Total,SLNO,DeleteMode) values('T00001',#05-May-2026#,'SHYAM','Tax Invoice','150',1,'N')", False)
        getSQLResult("Insert into tblSalesDetails(InvNo,Sl,Dated,AccountName,DetailsFrom,ProductName,Qty,Rate,Amount,DeleteMode) values('T00001',1,#05-May-2026#,'SHYAM','Tax Invoice','PARACETAMOL','10','15','150','N')", False)
        Dim old As New MDIForm1
        ' MDIForm1 is made but never shown; Run calls its SalesDataTransfer directly, and the
        ' Total of 150 moves with the sale.
        Run(old, "SalesDataTransfer")
        Assert.Contains("Transfer successfully.", Seen)
        Assert.Equal(0, getSQLResult("Select * from tblSalesMaster", False).Rows.Count)
        Assert.Equal(0, getSQLResult("Select * from tblSalesDetails", False).Rows.Count)
        Assert.Equal(150D, CDec(Scalar("Select Total from tblSalesMaster3 where InvNo='T00001'")))
        Assert.Equal("PARACETAMOL", Scalar("Select ProductName from tblSalesDetails3 where InvNo='T00001'").ToString)
        old.Dispose()
    End Sub

    <Fact>
    Public Sub AutomaticBackupStartsOnAnEmptyListAndRecordsOnlyACopyMade()
        Dim m = Menu()
        LastBackup = Nothing
        ' No backup yet, nor its BackUp folder: no copy is made, so none is recorded.
        Run(m, "AutomaticBackup")
        ' With no BackUp folder no copy is made and nothing is recorded; once the folder exists,
        ' one run records a name that, with .Accdb added, is a file there.
        Assert.Equal(0, getSQLResult("select * from tblBackup", False).Rows.Count)
        Directory.CreateDirectory(BackupFolder())
        Run(m, "AutomaticBackup")
        Assert.True(File.Exists(Path.Combine(BackupFolder(), Scalar("select BackupName from tblBackup").ToString & ".Accdb")))
        ' The older menu's, on an empty list too, with its three folders there.
        getSQLResult("delete from tblBackup", False)
        LastBackup = Nothing
        ' GetFullPath resolves the drive-letter paths as the platform does; where there are no
        ' drive letters each becomes one folder of that whole name under the current directory.
        For Each d In {Path.Combine(BinDir, "BackUp"), Path.GetFullPath("C:\MyDBFolder\BackUp"), Path.GetFullPath("D:\MyDBFolder\BackUp")}
            Directory.CreateDirectory(d)
        Next
        Dim old As New MDIForm1
        Run(old, "AutomaticBackup")
        Assert.Equal(1, getSQLResult("select * from tblBackup", False).Rows.Count)
        old.Dispose()
    End Sub

    <Fact>
    Public Sub OlderMenuRepairCompactsTheCompanyDatabase()
        Dim m = Menu()
        getSQLResult("Insert into tblLetter(RefNo,To1,DeleteMode) values('L1','Kept','N')", False)
        For i = 1 To 100
            ' A hundred rows of 4000 characters, then deleted, grow the file and leave free space
            ' in it; Repair must compact it below the size measured and keep the letter L1.
            getSQLResult("Insert into tblLetter(RefNo,To1) values('X" & i & "','" & New String("x"c, 4000) & "')", False)
        Next
        getSQLResult("Delete from tblLetter where RefNo<>'L1'", False)
        Dim db = DBLocation & dbname & ".Accdb"
        Dim size = New FileInfo(db).Length
        ' Its scratch copy goes into the program's Backup folder.
        Directory.CreateDirectory(Path.Combine(BinDir, "Backup"))
        Dim old As New MDIForm1
        Run(old, "Repair")
        Assert.Contains("Repair successfully.", Seen)
        Assert.True(New FileInfo(db).Length < size)
        Assert.Equal("Kept", Scalar("Select To1 from tblLetter").ToString)
        old.Dispose()
    End Sub
End Class
