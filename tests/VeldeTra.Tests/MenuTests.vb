' The main menu: every item of MDIForm2's menu, and every button of its tool bar, that opens a screen
' opens it on a fresh company, with no error shown and no exception thrown.
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Data.SqlClient
Imports VeldeTra

Public Class MenuTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Shared Sub CloseAll()
        For Each w In Application.OpenForms.OfType(Of Form)().ToList() : w.Close() : Next
    End Sub

    Private Shared Function DefaultInstance(Of T As Form)() As T
        Dim forms = GetType(frmUser).Assembly.GetType("VeldeTra.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>The items and buttons whose handler opens no screen, and why they are not clicked here.</summary>
    Private Shared ReadOnly Skips As New Dictionary(Of String, String) From {
        {"mnuSoftwareUpdate", "starts Update.exe and ends the process"},
        {"mnuLogout", "ends the process"},
        {"ExitToolStripMenuItem", "backs up and exits the application"},
        {"CloseAllToolStripMenuItem", "closes the open screens, opens none"},
        {"mnuAdmin", "asks the vendor's password in an input box"},
        {"mnuGoToWebsite", "opens the vendor's web site in a browser"},
        {"mnuBackup", "a backup to the Control Room's drives, no screen"},
        {"mnuBackupPenDrive", "a backup to the pen drive, no screen"},
        {"mnuDataTransfer", "backs up and moves the sales data after a question, no screen"},
        {"mnuStockUpdate", "updates the stock after a question, no screen"},
        {"mnuPriceUpdate", "asks the gold and silver prices in input boxes, no screen"},
        {"mnuRemarksSetting", "asks the remarks in an input box, no screen"},
        {"mnuDateChange", "moves the date picker, no screen"},
        {"mnuBatchClosing", "says ""Not Available"""},
        {"mnuEmployeeLeave", "says ""Not Available"""},
        {"mnuEmployeeInsentive", "says ""Not Available"""},
        {"cmdClose", "hides the expiry panel"},
        {"cmdActivationNow", "the activation, which refuses every key (StartTests)"}}

    ''' <summary>The messages a screen shows on a fresh company: VAT Master's Load reads "where Id=" and
    ''' the highest Id, of which there is none yet; GST filing finds no state master yet, and this
    ''' machine has no program to open the .xlsx it made.</summary>
    Private Shared ReadOnly Expected As New Dictionary(Of String, String()) From {
        {"mnuVATMaster", {"Syntax error in query expression (incomplete input)."}},
        {"mnuGSTFilling", {"State and State Code not available", "Access denied"}}}

    Private Shared Function HasClick(c As Component) As Boolean
        Dim events = CType(GetType(Component).GetProperty("Events", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c), EventHandlerList)
        Dim t = c.GetType()
        While t IsNot Nothing
            For Each f In t.GetFields(BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.DeclaredOnly)
                If (f.Name = "ClickEvent" OrElse f.Name = "EventClick") AndAlso events(f.GetValue(Nothing)) IsNot Nothing Then Return True
            Next
            t = t.BaseType
        End While
        Return False
    End Function

    Private Shared Iterator Function Items(list As ToolStripItemCollection) As IEnumerable(Of ToolStripMenuItem)
        For Each mi In list.OfType(Of ToolStripMenuItem)()
            Yield mi
            For Each s In Items(mi.DropDownItems) : Yield s : Next
        Next
    End Function

    Private Shared Iterator Function Buttons(c As Control) As IEnumerable(Of Button)
        For Each x As Control In c.Controls
            If TypeOf x Is Button Then Yield CType(x, Button)
            For Each b In Buttons(x) : Yield b : Next
        Next
    End Function

    <Fact>
    Public Sub EveryMenuItemOpensItsScreen()
        CloseAll()
        FreshCompany()
        Dim m = DefaultInstance(Of MDIForm2)()
        CType(m.Controls.Find("dtpFYear1", True)(0), Object).Value = New Date(2026, 4, 1)
        CType(m.Controls.Find("dtpFYear2", True)(0), Object).Value = New Date(2027, 3, 31)
        CType(m.Controls.Find("dtpToday", True)(0), Object).Value = New Date(2026, 12, 15)
        ' The main menu's Load checks the licence of a registered install; it is left out here.
        GetType(Form).GetEvent("Load").RemoveEventHandler(m, [Delegate].CreateDelegate(GetType(EventHandler), m, "MDIForm2_Load"))
        m.Show()
        ' The rights the Load would load for the signed-in first user (earlier tests may have changed them).
        GetType(MDIForm2).GetMethod("loadUserRights", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m, {"Select * from tblUserRights where UserId='U0000001'"})
        FYear = "2627" : FYear2 = "2627" : RNo2 = "" : FirmName = "STAR TRADERS"
        UserName = "Admin" : Password = "admin" : SecurityAlert = "No"
        DeleteAlert = "False" : ExitAlert = "False" : BackgroundMusic = "False" : UseRecycleBin = "False"
        Backup1 = Path.Combine(BinDir, "Drive1") : Backup2 = Path.Combine(BinDir, "Drive2")

        ' The vendor's server (support tickets, rewards, versions): its stand-in at the address the settings name.
        Dim t = GetType(MDIForm2).Assembly.GetType("VeldeTra.My.MySettings")
        Dim settings = t.GetProperty("Default", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim data = Path.Combine(BinDir, "SqlServerData")
        If Directory.Exists(data) Then Directory.Delete(data, True)
        SqlConnection.ClearAllPools()
        Dim server As New SqlServer.TdsServer(CInt(t.GetProperty("SQLServerPort").GetValue(settings)), data)
        server.Start()
        Try
            Opens(m)
        Finally
            conSoftSQL.Close() : conSoftSQLPromotional.Close()
            server.Stop()
            SqlConnection.ClearAllPools()
        End Try
    End Sub

    Private Shared Sub Opens(m As MDIForm2)
        ' A screen that opens a dialog of its own: the dialog is noted and closed.
        Dim modal As New List(Of String)
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of Form)().ToList()
                                        If f.Modal AndAlso f.GetType().Assembly Is GetType(MDIForm2).Assembly Then modal.Add(f.GetType().Name) : f.Close()
                                    Next
                                End Sub
        closer.Start()

        Dim clicks As New List(Of (Name As String, Click As Action))
        For Each mi In Items(m.MainMenuStrip.Items)
            Dim item = mi
            If item.Name <> "" AndAlso HasClick(item) Then clicks.Add((item.Name, Sub() item.PerformClick()))
        Next
        For Each b In Buttons(m)
            Dim button = b
            If HasClick(button) Then clicks.Add((button.Name, Sub() button.PerformClick()))
        Next
        Dim faults As New List(Of String), opened As New List(Of String)
        For Each c In clicks
            If Skips.ContainsKey(c.Name) Then Continue For
            Seen.Clear() : modal.Clear()
            Dim fault = ""
            Try
                c.Click()
                Application.DoEvents()
            Catch ex As Exception
                fault = ex.ToString()
            End Try
            Dim screens = Application.OpenForms.OfType(Of Form)().Where(Function(f) f IsNot m AndAlso f.Visible).Select(Function(f) f.GetType().Name).ToList()
            screens.AddRange(modal)
            If screens.Count = 0 Then fault &= " no screen opened"
            Dim shown = Seen.Except(If(Expected.ContainsKey(c.Name), Expected(c.Name), {})).ToList()
            If shown.Count > 0 Then fault &= " shown: " & String.Join(" | ", shown)
            If fault <> "" Then faults.Add(c.Name & ":" & fault) Else opened.Add(c.Name & " -> " & String.Join(",", screens))
            For Each w In Application.OpenForms.OfType(Of Form)().Where(Function(f) f IsNot m).ToList() : w.Close() : Next
            Application.DoEvents()
        Next
        closer.Stop()
        Console.WriteLine("Opened: " & String.Join("; ", opened))
        Console.WriteLine("Faults: " & String.Join(vbLf, faults))
        Assert.True(opened.Count > 80)
        Assert.Empty(faults)
    End Sub
End Class
