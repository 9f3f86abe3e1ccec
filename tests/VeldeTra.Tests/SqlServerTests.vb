' The SQL Server screens (admissions, query console, contact lists, mobile numbers, support tickets,
' version check), each through its own code against the SQL Server stand-in (stubs/SqlServer),
' started afresh for each test at the address the program's settings name.
Imports System.IO
Imports System.Reflection
Imports System.Data.SqlClient
Imports VeldeTra

Public Class SqlServerTests
    Implements IDisposable

    ''' <summary>
    ''' Started in the constructor and stopped in Dispose, so each test gets its own server at the
    ''' port named by the SQLServerPort setting, with an empty data directory.
    ''' </summary>
    Private ReadOnly Server As SqlServer.TdsServer

    Public Sub New()
        ' Pools are cleared before the data directory is deleted, so no pooled connection from an
        ' earlier test is reused against a server that is being replaced.
        FirstStart()
        SqlConnection.ClearAllPools()
        Dim data = Path.Combine(BinDir, "SqlServerData")
        ' Deleting the directory first means every test starts from an empty catalog, which is why
        ' ticket numbers start at T0000001 and Ids at 000000000001.
        If Directory.Exists(data) Then Directory.Delete(data, True)
        Server = New SqlServer.TdsServer(CInt(Setting("SQLServerPort")), data)
        Server.Start()
        ' The server must already be listening here, because the program's connection setup is run
        ' against it straight away.
        StartingConnectionSQL()
        ExitAlert = "False"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a copy first, because closing a form removes it from OpenForms, and
        ' changing that collection while looping over it would throw.
        For Each w In Application.OpenForms.OfType(Of Form)().ToList() : w.Close() : Next
        ' Both program connections are closed before the server stops, and pools are cleared after
        ' it, so the next test's constructor opens fresh connections.
        conSoftSQL.Close()
        conSoftSQLPromotional.Close()
        Server.Stop()
        SqlConnection.ClearAllPools()
    End Sub

    ''' <summary>One of the program's settings (My.Settings).</summary>
    Private Shared Function Setting(name As String) As String
        ' The settings class is found through the program's assembly, reached via frmReward.
        ' NonPublic is included so the lookup works whatever access level the shared Default
        ' property has.
        Dim t = GetType(frmReward).Assembly.GetType("VeldeTra.My.MySettings")
        Dim settings = t.GetProperty("Default", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CStr(t.GetProperty(name).GetValue(settings))
    End Function

    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        ' Searches all nested controls and takes the first match. A missing name throws
        ' IndexOutOfRangeException and a control of another type fails the cast, so a renamed
        ' control makes the test fail here.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(f As Control, name As String)
        ' PerformClick runs the button's Click handler synchronously, so the database work is done
        ' before the next line checks it.
        Find(Of Button)(f, name).PerformClick()
    End Sub

    Private Shared Sub SetText(f As Control, name As String, text As String)
        f.Controls.Find(name, True)(0).Text = text
    End Sub

    Private Shared Function TextOf(f As Control, name As String) As String
        Return f.Controls.Find(name, True)(0).Text
    End Function

    ''' <summary>Rows of a query on the server's VeldeTra catalog.</summary>
    Private Shared Function Rows(sql As String) As DataRowCollection
        ' Reads through the program's own main connection, so the asserts see the same data the
        ' screens wrote.
        Return getSQLResultWithSQL(sql, False).Rows
    End Function

    Private Shared Function PromoRows(sql As String) As DataRowCollection
        ' Same as Rows, but through the promotional connection, which the contact and
        ' mobile-number screens use.
        Return getSQLResultWithSQLPromotional(sql, False).Rows
    End Function

    <Fact>
    Public Sub AdmissionIsSavedUpdatedAndDeletedOnTheServer()
        Dim f As New Form1
        f.Show()
        Click(f, "cmdConnect")
        ' Connecting must put "Success" in Seen before any record is saved.
        Assert.Contains("Success", Seen)
        SetText(f, "txtAdmNo", "A101") : SetText(f, "txtName", "Ravi Kumar") : SetText(f, "txtMobileNo", "9876543210")
        Click(f, "cmdSave")
        SetText(f, "txtName", "Ravi K. Sharma")
        Click(f, "cmdUpdate")
        Click(f, "cmdFillgrid")
        Dim shown = CType(Find(Of DataGrid)(f, "gridView").DataSource, DataTable)
        ' The grid must show exactly these three column names in this order, whatever the table's
        ' own column names are.
        Assert.Equal({"AdmNo", "Name", "MobileNo"}, shown.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
        Assert.Equal("Ravi K. Sharma", shown.Rows(0)("Name"))
        Click(f, "cmdDelete")
        ' A count of zero after cmdDelete proves the row is gone from the server itself, not only
        ' from the grid.
        Assert.Equal(0L, Rows("select count(*) from dbo.Admissions where AdmissionNo='A101'")(0)(0))
        ' A single entry means save, update, fill and delete added nothing to Seen after the
        ' connect message.
        Assert.Single(Seen)
    End Sub

    <Fact>
    Public Sub QueryIsRunShownAndExported()
        Dim f As New Form2
        f.Show()
        SetText(f, "txtQuery", "Update tblVersion set Version='18.200' where Product='BusinessNetERP'")
        Click(f, "cmdUpdate")
        ' The two spaces in the expected text are matched exactly.
        Assert.Equal("Update  Successfully.", TextOf(f, "lblMsg"))
        SetText(f, "txtQuery", "select Product,Version from tblVersion")
        Click(f, "cmdGridView")
        Dim shown = CType(Find(Of DataGrid)(f, "gridView").DataSource, DataTable)
        ' The select reads back the value the update just wrote, so the query console's update and
        ' grid paths are checked against each other.
        Assert.Equal("18.200", shown.Rows(0)("Version"))
        Try
            Click(f, "cmdExcel")
        Catch ex As ComponentModel.Win32Exception
            ' Process.Start finds no program for .xlsx files on this machine; the file is written.
        End Try
        Assert.Contains("Export successfully.", Seen)
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        ' The workbook is opened from ExcelFileName after cmdExcel, so the export has already
        ' written the file even if opening it failed.
        Dim wb = xl.Workbooks.Open(ExcelFileName)
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = wb.Worksheets(1)
        Assert.Equal("Product", CStr(ws.Cells(1, 1).Value))
        Assert.Equal("BusinessNetERP", CStr(ws.Cells(2, 1).Value))
        ' Excel reads the exported text "18.200" as the number 18.2, so the cell is compared as a
        ' Double.
        Assert.Equal(18.2, CDbl(ws.Cells(2, 2).Value))
        wb.Close()
        xl.Quit()
    End Sub

    <Fact>
    Public Sub ContactsAreImportedFromAWorkbook()
        ' A sheet in the import's layout: header row, then Category .. Source in 22 columns.
        Dim book = Path.Combine(BinDir, "Contacts.xlsx")
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xl.Workbooks.Add()
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = wb.Worksheets(1)
        ws.Name = "Sheet1"
        ' Exactly 22 values a row, matching the loop bound of 0 To 21 below.
        Dim rowsIn = {New String() {"Category", "SubCategory", "Name", "Organization", "Address", "Locality", "City", "District", "State", "Pincode", "EmailId", "Website", "WhatsApp", "Phone1", "Phone2", "Phone3", "Phone4", "Landline1", "Latitude", "Longitude", "URL", "Source"},
                      New String() {"school", "primary", "Asha Devi", "Sunrise School", "Main Road", "Civil Lines", "Patna", "patna", "bihar", "800001", "asha@example.com", "", "09876543210", "09876543210", "", "", "", "", "", "", "", "Survey"},
                      New String() {"shop", "grocery", "Mohan Lal", "Lal Stores", "Station Road", "", "Gaya", "gaya", "bihar", "823001", "", "", "", "919876543210", "8765432109", "", "", "", "", "", "", "Survey"}}
        For r = 0 To rowsIn.Length - 1
            For c = 0 To 21
                ' Excel cells are 1-based, so array row r and column c go to cell (r + 1, c + 1).
                ws.Cells(r + 1, c + 1).Value = rowsIn(r)(c)
            Next
        Next
        wb.SaveAs(book)
        wb.Close()
        xl.Quit()

        Dim f As New Form5ValradorPromotional
        f.Show()
        ' The file the import's dialog would give.
        GetType(Form5ValradorPromotional).GetField("strDestination", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, book)
        SetText(f, "txtExcelSheetName", "Sheet1")
        ' getXlFile is private and is invoked by reflection with no arguments; it reads from the
        ' sheet named in txtExcelSheetName.
        GetType(Form5ValradorPromotional).GetMethod("getXlFile", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)

        ' The second row's Phone1 is the first row's number once both are normalised, so only one is kept.
        Dim got = PromoRows("select Id,Category,Name,State,Email,WhatsApp,Phone1,P1,P2 from tblPromotional01 order by Id")
        ' Worked case: row one's WhatsApp 09876543210 and row two's Phone1 919876543210 both
        ' become 919876543210, so the import keeps only one of them.
        Assert.Equal(1, got.Count)
        ' Expected values: Id padded to twelve digits; Category and State upper-cased; Email
        ' flagged Y because an address was given; P1 is Y and P2 is N because the kept row has
        ' only Phone1.
        Assert.Equal({"000000000001", "SCHOOL", "Asha Devi", "BIHAR", "Y", "919876543210", "919876543210", "Y", "N"}, got(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub MobileNumbersAreGenerated()
        Dim f As New FormAddMobileNo
        f.Show()
        ' lblMsg reads "Connected" right after Show, so the form connects while it loads.
        Assert.Equal("Connected", TextOf(f, "lblMsg"))
        SetText(f, "txtPassword", "9999999999")
        SetText(f, "txtStartMobileNo", "9876543210")
        SetText(f, "txtNoofIncrease", "3")
        Click(f, "cmdGo")
        ' Worked case: start 9876543210 plus 3 gives 9876543213, the number after the last one
        ' stored.
        Assert.Equal("9876543213", TextOf(f, "txtEndMobileNo"))
        Click(f, "cmdView")
        Assert.Equal("3", TextOf(f, "lblCount"))
        ' Three rows are stored, 9876543210 through 9876543212. Ordered by SL descending, the
        ' newest comes first.
        Assert.Equal({"9876543212", "9876543211", "9876543210"}, PromoRows("select MobileNo from MobileNoTable order by SL desc").Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray())
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub SupportLoginIsRefusedWithAWrongPinAndTakenWithTheRightOne()
        ' The support user is inserted straight through the program's connection, because the
        ' catalog starts empty.
        getSQLResultWithSQL("Insert into tblValradorId (ValradorId,Pin,UserName,Category,Status) values('VR0001','4321','Sunil','User','Show')", False)
        Dim f As New frmReward
        f.Show()
        SetText(f, "txtValradorId", "VR0001") : SetText(f, "txtPin", "1234")
        Click(f, "cmdLogin")
        Assert.Equal("Invalid Valrador Id or Pin.", TextOf(f, "lblMsg"))
        ' Panel02 must stay hidden after the wrong pin and appear only after the right one.
        Assert.False(Find(Of Panel)(f, "Panel02").Visible)
        SetText(f, "txtPin", "4321")
        Click(f, "cmdLogin")
        Assert.True(Find(Of Panel)(f, "Panel02").Visible)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub TicketSentByTheFirmIsAcceptedAndSolvedBySupport()
        FirmName = "Sunrise School"
        Dim t As New frmTicketCreate
        t.Show()
        SetText(t, "txtMobileNo", "9876543210")
        SetText(t, "txtMessage", "Fee receipt does not print.")
        Click(t, "cmdSubmit")
        ' On fresh data the first ticket is numbered T0000001.
        Assert.Equal("Ticket No. T0000001 sent.", TextOf(t, "lblMsg"))
        t.Close()

        getSQLResultWithSQL("Insert into tblValradorId (ValradorId,Pin,UserName,Category,Status) values('VR0002','1111','Meena','User','Show')", False)
        Dim f As New frmReward
        f.Show()
        SetText(f, "txtValradorId", "VR0002") : SetText(f, "txtPin", "1111")
        Click(f, "cmdLogin")
        Dim grid = Find(Of DataGrid)(f, "gridView")
        Assert.Equal("T0000001", CType(grid.DataSource, DataTable).Rows(0)("TicketNo"))
        ' The grid's current row is set before the handler runs, because the handler works on the
        ' selected ticket.
        grid.CurrentRowIndex = 0
        ' gridView_Click is private and is invoked by reflection, because clicking a DataGrid row
        ' cannot be simulated with PerformClick.
        f.GetType().GetMethod("gridView_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {grid, EventArgs.Empty})
        Assert.Equal("Fee receipt does not print.", TextOf(f, "txtMessage"))
        Click(f, "cmdAccept")
        ' Accepting records the logged-in id, VR0002, as SupportId.
        Assert.Equal({"VR0002", "Accepted"}, Rows("select SupportId,Status from tblTicketCreate where TicketNo='T0000001'")(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
        SetText(f, "txtSolution", "Printer set as default.")
        Click(f, "cmdSolved")
        Assert.Equal({"Printer set as default.", "Solved"}, Rows("select Solution,Status from tblTicketCreate where TicketNo='T0000001'")(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub VersionCheckOffersTheUpdateTblVersionHolds()
        ' Version is set below the value about to be saved, so the first VersionCheck finds a
        ' newer version on the server.
        AutoUpdate = "False"
        Version = "18.114"
        Dim f As New LatestUpdateInServer
        f.Show()
        SetText(f, "txtVersion", "18.200")
        Click(f, "cmdUpdate")
        Assert.Equal("Update Successfully.", TextOf(f, "lblMsg"))
        f.Close()
        ' "No" is queued before VersionCheck, whose prompt is then expected to be the only entry
        ' in Seen.
        Answers.Enqueue("No")
        VersionCheck()
        Assert.Equal({"New Version Update Available! Update Now?"}, Seen)
        Version = "18.200"
        VersionCheck()
        ' With Version equal to the stored 18.200, the second check adds nothing, so Seen still
        ' holds one entry.
        Assert.Single(Seen)
    End Sub

    ''' <summary>Contacts without a first phone are all imported, and a blank line of the WhatsApp list marks none of them.</summary>
    <Fact>
    Public Sub ContactsWithoutAFirstPhoneAreAllImported()
        ' Contacts in the import's layout (Category 1, Name 3, Phone1 14, Landline1 18), then the
        ' WhatsApp list: one number a row in column 1, with a blank line.
        Dim book = Path.Combine(BinDir, "Contacts.xlsx"), list = Path.Combine(BinDir, "WhatsApp.xlsx")
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xl.Workbooks.Add()
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = wb.Worksheets(1)
        ws.Name = "Sheet1"
        ws.Cells(1, 1).Value = "Category"
        ' Rows two and three have only a landline in column 18 and no Phone1; row four has only
        ' Phone1 in column 14.
        ws.Cells(2, 1).Value = "school" : ws.Cells(2, 3).Value = "Asha Devi" : ws.Cells(2, 18).Value = "0612-2345678"
        ws.Cells(3, 1).Value = "shop" : ws.Cells(3, 3).Value = "Mohan Lal" : ws.Cells(3, 18).Value = "0631-2223334"
        ws.Cells(4, 1).Value = "clinic" : ws.Cells(4, 3).Value = "Ravi Kumar" : ws.Cells(4, 14).Value = "9876543210"
        wb.SaveAs(book)
        wb.Close()
        wb = xl.Workbooks.Add()
        ws = wb.Worksheets(1)
        ws.Name = "Sheet1"
        ws.Cells(1, 1).Value = "WhatsApp"
        ' Row two is left blank, so the list contains an empty line before the one number.
        ws.Cells(3, 1).Value = "9876543210"
        wb.SaveAs(list)
        wb.Close()
        xl.Quit()

        Dim f As New Form5ValradorPromotional
        f.Show()
        ' The contacts are imported first, then the WhatsApp list. The list can only mark contacts
        ' that already exist.
        For Each import In {({book, "getXlFile"}), ({list, "getXlFileWhatsApp"})}
            GetType(Form5ValradorPromotional).GetField("strDestination", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, import(0))
            SetText(f, "txtExcelSheetName", "Sheet1")
            GetType(Form5ValradorPromotional).GetMethod(import(1), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
        Next

        Dim got = PromoRows("select Name,Phone1,P1,WA1 from tblPromotional01 order by Id")
        ' Rows with an empty Phone1 are still imported, with P1 N. Ravi Kumar's 9876543210 becomes
        ' 919876543210 and gets WA1 Y, while the blank list line leaves WA1 empty for the other
        ' two.
        Assert.Equal({"Asha Devi||N|", "Mohan Lal||N|", "Ravi Kumar|919876543210|Y|Y"}, got.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        Assert.Empty(Seen)
    End Sub
End Class
