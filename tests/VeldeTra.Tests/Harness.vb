' The test harness: fresh copies of the shipped databases for each test, and an answer to each
' message box or input box that the program's own code shows while a test runs it.
Imports System.IO
Imports System.Reflection
Imports VeldeTra

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Harness
    Public ReadOnly BinDir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
    ''' <summary>The texts of the message boxes shown since the last Fresh start.</summary>
    Public Seen As New List(Of String)
    ''' <summary>Buttons to press in the coming message boxes, in order; when empty the first button (OK/Yes) is pressed.</summary>
    Public Answers As New Queue(Of String)
    ''' <summary>Texts to type into the coming input boxes, in order; when empty the default stays.</summary>
    Public Inputs As New Queue(Of String)
    Private WithEvents DialogTimer As Timer

    ''' <summary>The first start: the shipped databases as a new machine has them, no company yet.</summary>
    Public Sub FirstStart()
        ' The forms of earlier tests are finalized now, while nothing draws: libgdiplus frees a
        ' font on the finalizer thread unsafely against text being measured on this one.
        GC.Collect() : GC.WaitForPendingFinalizers()
        StartAnswering()
        CloseConnections()
        Dim db = Path.Combine(BinDir, "Database")
        If Directory.Exists(db) Then Directory.Delete(db, True)
        Directory.CreateDirectory(db)
        For Each f In Directory.GetFiles(Path.Combine(BinDir, "Pristine"))
            File.Copy(f, Path.Combine(db, Path.GetFileName(f)))
        Next
        Seen.Clear() : Answers.Clear() : Inputs.Clear()
        AppPath = BinDir
    End Sub

    ''' <summary>A company "Soft1 2627" made from the templates, as FrmCompanyCreate copies them, with its connections open.</summary>
    Public Sub FreshCompany()
        FirstStart()
        Dim db = Path.Combine(BinDir, "Database") & "/"
        File.Copy(db & "Database.Accdb", db & "Soft1 2627.Accdb")
        File.Copy(db & "Soft.Accdb", db & "Soft1.Accdb")
        SoftCode = "Soft1" : YearCode = "2627" : dbname = SoftCode & " " & YearCode : DBLocation = db
        UserId = "U0000001"
        StartingConnection()
        StartingConnection1()
    End Sub

    Public Sub CloseConnections()
        For Each c In {conSoft, conSoft1, conSoftStart, conSoftReports}
            If c IsNot Nothing AndAlso c.State = ConnectionState.Open Then c.Close()
        Next
    End Sub

    ''' <summary>One value of a query on the company database.</summary>
    Public Function Scalar(sql As String) As Object
        Dim t = getSQLResult(sql, False)
        If t Is Nothing OrElse t.Rows.Count = 0 Then Return Nothing
        Return t.Rows(0)(0)
    End Function

    ''' <summary>The SMS gateway the setting names, on this machine, until it is closed: each request goes to record, if given, and
    ''' is answered empty.</summary>
    Public Function GatewayHere(Optional record As Action(Of Net.HttpListenerRequest) = Nothing) As Net.HttpListener
        Dim gateway As New Net.HttpListener
        gateway.Prefixes.Add(Global.VeldeTra.My.MySettings.Default.SMSGateway & "/")
        gateway.Start()
        Threading.Tasks.Task.Run(
            Sub()
                Try
                    While True
                        Dim c = gateway.GetContext()
                        If record IsNot Nothing Then record(c.Request)
                        c.Response.Close()
                    End While
                Catch ex As Exception
                End Try
            End Sub)
        Return gateway
    End Function

    ''' <summary>An entry of General Master (an HSN code, a godown, a labour category...) made as the user makes it: New, its group, its name and values, Save.</summary>
    Public Sub GeneralEntry(group As String, name As String, Optional c1 As String = "", Optional c2 As String = "")
        ' The name is kept as typed, whatever text case an earlier test's Control Room left loaded.
        GeneralNew = "True" : TextCase = ""
        Dim f As New frmGeneralMaster
        f.Show()
        CType(f.Controls.Find("cmdNew", True)(0), Button).PerformClick()
        f.Controls.Find("cboGroup", True)(0).Text = group
        f.Controls.Find("txtName", True)(0).Text = name
        f.Controls.Find("txtC1", True)(0).Text = c1
        f.Controls.Find("txtC2", True)(0).Text = c2
        CType(f.Controls.Find("cmdSave", True)(0), Button).PerformClick()
        f.Close()
    End Sub

    Private Sub StartAnswering()
        If DialogTimer IsNot Nothing Then Return
        DialogTimer = New Timer With {.Interval = 50}
        DialogTimer.Start()
    End Sub

    Private Sub DialogTimer_Tick(sender As Object, e As EventArgs) Handles DialogTimer.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().FullName = "System.Windows.Forms.MessageBox+MessageBoxForm" Then
                Dim t = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Seen.Add(CStr(t.GetValue(f)))
                Dim want = If(Answers.Count > 0, Answers.Dequeue(), "")
                Dim buttons = f.Controls.OfType(Of Button)().ToList()
                Dim b = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = want)
                If b Is Nothing Then b = buttons.First()
                b.PerformClick()
            ElseIf f.GetType() Is GetType(Form) AndAlso f.Modal Then
                ' Visual Basic's InputBox under Mono: a plain form with a text box, OK and Cancel.
                Dim box = f.Controls.OfType(Of TextBox)().FirstOrDefault()
                If box IsNot Nothing AndAlso Inputs.Count > 0 Then box.Text = Inputs.Dequeue()
                Seen.Add("InputBox: " & String.Join(" ", f.Controls.OfType(Of Label)().Select(Function(l) l.Text)))
                f.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
            End If
        Next
    End Sub
End Module
