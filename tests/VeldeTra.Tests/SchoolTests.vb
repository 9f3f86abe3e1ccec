' The school menu (MDIForm) and its screens: admissions, fee heads and structure, fee receipts,
' dues, marks, the library, attendance and the school reports, each run through the screen's own
' handlers on a fresh company, and the rules they rest on (fee months and late fine, grade and
' rank, library fine days).
Imports System.IO
Imports System.Reflection
Imports VeldeTra

Public Class SchoolTests
    ''' <summary>
    ''' Returns the first control with this name anywhere under f, searching nested containers; a
    ''' name with no match throws, and a wrong type fails the cast.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Reads the form's default instance through the project's internal Forms property, which has
    ''' one property per form type, so the test drives the same MDIForm object the program itself
    ''' uses.
    ''' </summary>
    Private Shared Function DefaultInstance(Of T As Form)() As T
        Dim forms = GetType(MDIForm).Assembly.GetType("VeldeTra.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Runs one of the form's own routines (a Private Sub of the screen).</summary>
    Private Shared Function Run(f As Object, name As String, ParamArray args() As Object) As Object
        ' Binds by name alone, so an overloaded routine would make the lookup ambiguous; any
        ' exception inside the routine comes back wrapped by Invoke.
        Return f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(f, args)
    End Function

    ''' <summary>
    ''' Reads a field of the screen by name, public or not, so a test can check the working values a
    ''' routine leaves behind.
    ''' </summary>
    Private Shared Function Value(Of T)(f As Object, name As String) As T
        Return CType(f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f), T)
    End Function

    ''' <summary>
    ''' Writes a field by name, so a routine can run on chosen inputs without the screen's own entry
    ''' steps.
    ''' </summary>
    Private Shared Sub SetValue(f As Object, name As String, v As Object)
        f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).SetValue(f, v)
    End Sub

    Private Shared Sub Press(f As Control, button As String)
        ' PerformClick runs the button's Click handlers to their end before returning, so what a
        ' press writes can be checked on the next line.
        Find(Of Button)(f, button).PerformClick()
    End Sub

    Private Shared Sub Menu(m As MDIForm, item As String)
        ' The menu items are read as properties (VB WithEvents members), so the item is found with
        ' GetProperty rather than GetField.
        CType(m.GetType().GetProperty(item, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(m), ToolStripMenuItem).PerformClick()
    End Sub

    Private Shared Sub Enter(f As Object, handler As String, control As String)
        ' There is no click for a key, so the screen's KeyDown handler is called directly with the
        ' named control as sender and Enter as the key.
        Run(f, handler, Find(Of Control)(CType(f, Control), control), New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Function Child(Of T As Form)(m As MDIForm) As T
        ' Returns the first open MDI child of type T; it throws if the menu has not opened one
        ' yet.
        Return m.MdiChildren.OfType(Of T)().First()
    End Function

    ''' <summary>
    ''' A company registered on this machine, as the login leaves it (the machine's ids read, the
    ''' firm and its registration in tblCompany and tblInfo), and the school menu open on it.
    ''' </summary>
    Private Shared Function OpenSchoolMenu() As MDIForm
        ' Closes every window left over from an earlier test; ToList takes a copy first, because
        ' each Close changes OpenForms during the loop.
        For Each w In Application.OpenForms.OfType(Of Form)().ToList() : w.Close() : Next
        ' Each test starts on a new company, so the rows inserted below are the only data the
        ' screens see.
        FreshCompany()
        ' These shared values stay set for the whole process, so every test that opens the menu
        ' sets them again here.
        MBId = "MB-0001" : CPUId = "CPU-0001" : RNo = "" : Mode = "Professional" : SoftType = ""
        UserName = "Star School" : Password = "secret"
        ' The tblInfo row carries the same CPU and MB ids set just above.
        getSQLResult("Insert into tblInfo(CPU,MB) values('CPU-0001','MB-0001')", False)
        ' FYear1 here is the value the menu shows in dtpFYear1, which the first test asserts.
        getSQLResult("Update tblCompany set FirmName='STAR SCHOOL',FCity='PATNA',FNL='11',FCL='05',RNo='',FYear1='01-Apr-26',FYear2='31-Mar-27'", False)
        getSQLResult("Insert into tblClass(Class) values('I')", False)
        getSQLResult("Insert into tblSection(Class,Section1) values('I','A')", False)
        ' The default instance is shown here rather than a new MDIForm, because the menu handlers
        ' work on the same default object.
        Dim m = DefaultInstance(Of MDIForm)()
        m.Show()
        Return m
    End Function

    ''' <summary>Admits a student through the Admission Master (New, the entries, Save).</summary>
    Private Shared Function Admit(a As Form, name As String, father As String, roll As String) As String
        ' New comes first so the entries are made on a blank record; Save then assigns the
        ' admission number that is read back below.
        Press(a, "cmdNew")
        Find(Of TextBox)(a, "txtName").Text = name
        Find(Of TextBox)(a, "txtFather").Text = father
        Find(Of ComboBox)(a, "cboClass").Text = "I"
        Find(Of ComboBox)(a, "cboSection").Text = "A"
        Find(Of TextBox)(a, "txtRollNo").Text = roll
        Press(a, "cmdSave")
        ' The number is read from txtAdmNo after Save, since the screen fills it in and the caller
        ' never types it.
        Return Find(Of TextBox)(a, "txtAdmNo").Text
    End Function

    <Fact>
    Public Sub SchoolMenuChecksTheRegistrationAndLoadsTheFinancialYear()
        Dim m = OpenSchoolMenu()
        ' The title and the firm link come from the tblCompany row written in OpenSchoolMenu.
        Assert.Contains(":: Soft1 2627 (Trail Version.)", m.Text)
        Assert.Equal(New Date(2026, 4, 1), Find(Of DateTimePicker)(m, "dtpFYear1").Value.Date)
        Assert.Equal("STAR SCHOOL", Find(Of LinkLabel)(m, "lnkFirm").Text)
        m.Close()
    End Sub

    <Fact>
    Public Sub StudentsAreAdmittedSearchedUpdatedAndDeleted()
        Dim m = OpenSchoolMenu()
        Menu(m, "mnuAdmission")
        Dim a = Child(Of frmAdmissionMaster)(m)
        Dim first = Admit(a, "ASHA KUMARI", "RAM PRASAD", "1")
        Dim second = Admit(a, "VIJAY KUMAR", "SHYAM LAL", "2")
        ' Admission numbers are issued in sequence: the first student gets A0000001 and the second
        ' A0000002.
        Assert.Equal("A0000001", first)
        Assert.Equal("A0000002", second)
        ' Saving an admission also adds its tblFeeStatus row, with Status Continue.
        Assert.Equal("Continue", Scalar("Select Status from tblFeeStatus where AdmNo='A0000002'"))

        ' The first one's photo, put in by Photo Insert from the Student Photo folder (1.jpg for A0000001).
        Directory.CreateDirectory(Path.Combine(AppPath, "Student Photo"))
        ' A blank 20 by 20 bitmap is enough here, since the test only checks that an image gets
        ' loaded.
        Using bmp As New Drawing.Bitmap(20, 20)
            bmp.Save(Path.Combine(AppPath, "Student Photo", "1.jpg"), Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Menu(m, "mnuPhotoInsert")
        Dim p = Child(Of frmBulkPhoto)(m)
        Find(Of ComboBox)(p, "cboClass").Text = "I"
        Find(Of ComboBox)(p, "cboFileType").Text = "JPG"
        Press(p, "cmdGo")
        p.Close()

        ' Searching by admission number loads the student back into the form, and the photo and
        ' update steps below work on that loaded record.
        Find(Of TextBox)(a, "txtSearch").Text = first
        Press(a, "cmdSearch")
        Assert.Equal("ASHA KUMARI", Find(Of TextBox)(a, "txtName").Text)
        Press(a, "cmdPhoto")
        ' After Photo the picture box is both visible and holds an image, which shows the photo
        ' saved by the bulk insert was found.
        Assert.True(Find(Of PictureBox)(a, "PictureBox11").Visible)
        Assert.NotNull(Find(Of PictureBox)(a, "PictureBox11").Image)

        ' Update has to come before the edits, so that the following Save writes over A0000001
        ' instead of adding a new student.
        Press(a, "cmdUpdate")
        Find(Of TextBox)(a, "txtMobileNo").Text = "9876500001"
        Find(Of TextBox)(a, "txtWhatsAppNo").Text = "9876500002"
        Press(a, "cmdSave")
        Assert.Equal("9876500001", Scalar("Select MobileNo from tblAdmission where AdmNo='A0000001'"))
        Assert.Equal("9876500002", Scalar("Select WhatsAppNo from tblAdmission where AdmNo='A0000001'"))

        Find(Of TextBox)(a, "txtSearch").Text = second
        Press(a, "cmdSearch")
        ' Deleting a student removes the admission and its fee-status row together.
        Press(a, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblAdmission where AdmNo='A0000002'")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblFeeStatus where AdmNo='A0000002'")))
        m.Close()
    End Sub

    ''' <summary>The fee heads (tblFeeHead) and a class's fee structure, as the two screens save them.</summary>
    Private Shared Sub FeeSetUp(m As MDIForm)
        Menu(m, "mnuFeeHead")
        Dim h = Child(Of frmFeeHead)(m)
        ' Head01 is monthly, Head02 falls due only in Sep, and Head05 is the late-fine head with
        ' no pay mode of its own.
        Find(Of TextBox)(h, "txtHead01").Text = "Tuition Fee"
        Find(Of ComboBox)(h, "cboPayMode01").Text = "Monthly"
        Find(Of TextBox)(h, "txtHead02").Text = "Exam Fee"
        Find(Of ComboBox)(h, "cboPayMode02").Text = "Sep"
        Find(Of TextBox)(h, "txtHead05").Text = "Late Fine"
        Find(Of ComboBox)(h, "cboPayMode05").Text = "None"
        Press(h, "cmdSave")
        h.Close()
        Menu(m, "mnuFeeStructure")
        Dim s = Child(Of frmFeeStructure)(m)
        ' In the fee structure, New comes before the session and class are chosen, and the amounts
        ' typed go against Head01 and Head02 of class I.
        Press(s, "cmdNew")
        Find(Of ComboBox)(s, "cboSession1").Text = "New Session"
        Find(Of ComboBox)(s, "cboClass").Text = "I"
        Find(Of TextBox)(s, "txtHead01").Text = "500"
        Find(Of TextBox)(s, "txtHead02").Text = "300"
        Press(s, "cmdSave")
        s.Close()
    End Sub

    <Fact>
    Public Sub FeeHeadsAndTheClassFeeStructureAreSaved()
        Dim m = OpenSchoolMenu()
        FeeSetUp(m)
        Assert.Equal("Tuition Fee", Scalar("Select Head01 from tblFeeHead"))
        Assert.Equal("Sep", Scalar("Select PayMode02 from tblFeeHead"))
        ' Amounts are stored as text with two decimals, so 500 reads back as 500.00.
        Assert.Equal("500.00", Scalar("Select Head01 from tblFeeStructure where Class='I' and Session1='New Session'"))
        Menu(m, "mnuFeeStructure")
        Dim s = Child(Of frmFeeStructure)(m)
        ' Reopening the structure screen loads the saved class: the labels carry the head names
        ' and the boxes carry the amounts.
        Assert.Equal("Tuition Fee", Find(Of Label)(s, "lblHead01").Text)
        Assert.Equal("500.00", Find(Of TextBox)(s, "txtHead01").Text)
        ' The delete removes the structure row currently loaded, which is the only one there.
        Press(s, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblFeeStructure")))
        m.Close()
    End Sub

    <Fact>
    Public Sub FeeStructureShowsAndSavesTheThirdHead()
        Dim m = OpenSchoolMenu()
        Menu(m, "mnuFeeHead")
        Dim h = Child(Of frmFeeHead)(m)
        Find(Of TextBox)(h, "txtHead03").Text = "Computer Fee"
        Find(Of ComboBox)(h, "cboPayMode03").Text = "Monthly"
        Press(h, "cmdSave")
        h.Close()
        Menu(m, "mnuFeeStructure")
        Dim s = Child(Of frmFeeStructure)(m)
        ' A head named on the fee-head screen shows up on the structure screen as a visible box
        ' that can be edited.
        Assert.True(Find(Of TextBox)(s, "txtHead03").Visible)
        Assert.False(Find(Of TextBox)(s, "txtHead03").ReadOnly)
        Press(s, "cmdNew")
        Find(Of ComboBox)(s, "cboSession1").Text = "New Session"
        Find(Of ComboBox)(s, "cboClass").Text = "I"
        Find(Of TextBox)(s, "txtHead03").Text = "200"
        Press(s, "cmdSave")
        Assert.Equal("200.00", Scalar("Select Head03 from tblFeeStructure where Class='I'"))
        m.Close()
    End Sub

    ''' <summary>
    ''' The rule of the fee months: a Monthly head is due once for each month from M1 to M2 in
    ''' April-to-March order, a head due in a named month only when that month is among them; the
    ''' late fine is LateFineRs for each month due up to the date's month, that month only once its
    ''' day is past LateFineDays.
    ''' </summary>
    <Fact>
    Public Sub FeeIsDueByMonthWithTheLateFineAfterTheGraceDays()
        FreshCompany()
        ' Late fine: 50 for each month due, with 10 grace days, booked under Head05.
        LateFineRs = "50" : LateFineDays = "10" : LateFineHead = "Head05"
        Dim n As New frmFeeNotice
        n.Show()
        ' For Apr to Jun, MonthAllow sets VarMonth to 3, flags each month in the range as True,
        ' and leaves Jul False.
        SetValue(n, "M1", "Apr") : SetValue(n, "M2", "Jun")
        Run(n, "MonthAllow")
        Assert.Equal("3", Value(Of String)(n, "VarMonth"))
        Assert.True(Value(Of Boolean)(n, "Jun"))
        Assert.False(Value(Of Boolean)(n, "Jul"))
        ' The pay modes and amounts are written straight into the working fields, so
        ' FeeCalculation runs without a student or a saved structure.
        SetValue(n, "PM01", "Monthly") : SetValue(n, "Head01", "500")
        SetValue(n, "PM02", "May") : SetValue(n, "Head02", "200")
        SetValue(n, "PM03", "Sep") : SetValue(n, "Head03", "300")
        Find(Of DateTimePicker)(n, "dtpDated").Value = New Date(2026, 6, 15)
        ' On the 15th: Head01 is 3 months times 500, which is 1500. Head02 is due in May, which
        ' lies in the range, so 200. Head03 is due in Sep, outside the range, so 0. The 15th is
        ' past the 10 grace days, so the fine covers 3 months times 50, which is 150.
        Run(n, "FeeCalculation")
        Assert.Equal(1500, Val(Value(Of String)(n, "FHead01")))
        Assert.Equal(200, Val(Value(Of String)(n, "FHead02")))
        Assert.Equal(0, Val(Value(Of String)(n, "FHead03")))
        Assert.Equal(150, Val(Value(Of String)(n, "FHead05")))
        Find(Of DateTimePicker)(n, "dtpDated").Value = New Date(2026, 6, 5)
        ' On the 5th the current month is still within its grace days, so only Apr and May are
        ' fined: 2 times 50 is 100.
        Run(n, "FeeCalculation")
        Assert.Equal(100, Val(Value(Of String)(n, "FHead05")))
        ' These are shared values, so they are reset here to keep them out of later tests.
        LateFineRs = Nothing : LateFineDays = Nothing : LateFineHead = Nothing
        n.Dispose()
    End Sub

    <Fact>
    Public Sub FeeReceiptIsSavedPrintedUpdatedAndDeletedBehindItsPassword()
        Dim m = OpenSchoolMenu()
        FeeSetUp(m)
        Menu(m, "mnuAdmission")
        Dim a = Child(Of frmAdmissionMaster)(m)
        Dim adm = Admit(a, "ASHA KUMARI", "RAM PRASAD", "1")
        a.Close()

        Menu(m, "mnuFeeCollection")
        Dim f = Child(Of frmFeeCollection)(m)
        Press(f, "cmdNew")
        Find(Of TextBox)(f, "txtSl1").Text = "1"
        Find(Of TextBox)(f, "txtAdmNo").Text = adm
        ' Enter on the admission number fills in the student's name and sets the first unpaid
        ' month, here Apr.
        Enter(f, "txtAdmNo_KeyDown", "txtAdmNo")
        Assert.Equal("ASHA KUMARI", Find(Of ComboBox)(f, "cboName").Text)
        Assert.Equal("Apr", Find(Of ComboBox)(f, "cboM1").Text)
        ' Choosing Jun as the last month works out 3 months of tuition, 3 times 500 is 1500; Prev
        ' No gives no earlier dues.
        Find(Of ComboBox)(f, "cboM2").SelectedItem = "Jun"
        Find(Of ComboBox)(f, "cboPrev").Text = "No"
        Assert.Equal(1500, Val(Find(Of TextBox)(f, "txtHead01").Text))
        Press(f, "cmdSave")
        Dim entry = Find(Of TextBox)(f, "txtEntryNo").Text
        Assert.Equal(1500, CDbl(Scalar("Select FHead01 from tblFeeCollection where EntryNo='" & entry & "'")))
        ' Saving the receipt marks each month it covers as Paid in tblFeeStatus.
        Assert.Equal("Paid", Scalar("Select PaidJun from tblFeeStatus where AdmNo='" & adm & "'"))

        ' With Preview on, Print opens a report window holding the fee receipt report instead of
        ' printing straight away.
        Find(Of CheckBox)(f, "chkPreview").Checked = True
        Press(f, "cmdPrint")
        Dim shown = Application.OpenForms.OfType(Of frmReport)().Last()
        Assert.IsType(Of CryFeeCollection001)(shown.CRV1.ReportSource)
        shown.Close()
        ' Print also marks the receipt printed, Print Y.
        Assert.Equal("Y", Scalar("Select Print from tblFeeCollection where EntryNo='" & entry & "'"))

        Find(Of TextBox)(f, "txtRemarks").Text = "Paid in cash"
        Press(f, "cmdUpdate")
        Assert.Equal("Paid in cash", Scalar("Select Remarks from tblFeeCollection where EntryNo='" & entry & "'"))

        ' The delete asks for the password in frmPassword, a modal dialog: a wrong one keeps the receipt.
        For Each given In {"wrong", "secret"}
            ' Copied into a local so the handler made in this pass of the loop holds its own
            ' password.
            Dim pass = given
            ' A WinForms Timer ticks on the UI thread even while the modal password dialog runs
            ' its own message loop, so it can fill the dialog in that Press(cmdDelete) is waiting
            ' on.
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim p = Application.OpenForms.OfType(Of frmPassword)().FirstOrDefault(Function(x) x.Visible)
                                   ' Ticks that come before the dialog is up do nothing.
                                   If p Is Nothing Then Return
                                   t.Stop()
                                   Find(Of TextBox)(p, "txtPassword").Text = pass
                                   Press(p, "cmdOk")
                                   ' A wrong password leaves the dialog open, so Cancel closes it
                                   ' and the delete press can return.
                                   If p.Visible Then Press(p, "cmdCancel")
                               End Sub
            t.Start()
            ' The Yes reply is queued before the press, because the press runs to its end before
            ' the next line.
            Answers.Enqueue("Yes")
            Press(f, "cmdDelete")
            ' The timer is stopped after each press, so a handler from this pass does not keep
            ' ticking into the next one.
            t.Stop()
            ' After the wrong password the receipt is still there; only the correct one deletes
            ' it.
            If given = "wrong" Then Assert.Equal(1, CInt(Scalar("Select count(*) from tblFeeCollection")))
        Next
        Assert.Contains("Invalid Password", Seen)
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblFeeCollection")))
        ' Deleting the receipt sets the months it had marked Paid back to Dues.
        Assert.Equal("Dues", Scalar("Select PaidJun from tblFeeStatus where AdmNo='" & adm & "'"))
        m.Close()
    End Sub

    ''' <summary>A month already paid, chosen again at the counter, is blocked: Enter on the first month says so and does not move on to the second.</summary>
    <Fact>
    Public Sub FeeMonthAlreadyPaidIsBlockedOnEnter()
        Dim m = OpenSchoolMenu()
        FeeSetUp(m)
        Menu(m, "mnuAdmission")
        Dim adm = Admit(Child(Of frmAdmissionMaster)(m), "ASHA KUMARI", "RAM PRASAD", "1")
        Menu(m, "mnuFeeCollection")
        Dim f = Child(Of frmFeeCollection)(m)
        Press(f, "cmdNew")
        Find(Of TextBox)(f, "txtAdmNo").Text = adm
        Enter(f, "txtAdmNo_KeyDown", "txtAdmNo")
        Find(Of ComboBox)(f, "cboM2").SelectedItem = "Jun"
        Find(Of ComboBox)(f, "cboPrev").Text = "No"
        ' This receipt pays Apr to Jun, so May is Paid.
        Press(f, "cmdSave")
        Assert.Equal("Paid", Scalar("Select PaidMay from tblFeeStatus where AdmNo='" & adm & "'"))

        Press(f, "cmdNew")
        Find(Of TextBox)(f, "txtAdmNo").Text = adm
        Enter(f, "txtAdmNo_KeyDown", "txtAdmNo")
        ' For the next receipt the first month offered moves on past the paid ones, to Jul.
        Assert.Equal("Jul", Find(Of ComboBox)(f, "cboM1").Text)
        Find(Of ComboBox)(f, "cboM1").SelectedItem = "May"
        ' Seen is cleared so that the assertion below sees only the message from this Enter.
        Seen.Clear()
        Enter(f, "cboM1_KeyDown", "cboM1")
        ' Exactly one message is shown, and focus does not move on to the second month.
        Assert.Equal({"No Dues of This Month."}, Seen)
        m.Close()
    End Sub

    ''' <summary>New and old admissions number their receipts apart, so one EntryNo can be in both: the grid loads the row clicked.</summary>
    <Fact>
    Public Sub FeeGridLoadsTheReceiptOfTheRowClicked()
        Dim m = OpenSchoolMenu()
        ' The two receipts share EntryNo E0000001 and differ only in admission type, so a lookup
        ' by EntryNo alone cannot tell them apart.
        getSQLResult("Insert into tblFeeCollection(EntryNo,AdmNo,Name,Class1,AdmissionStatus) values('E0000001','A0000001','ASHA KUMARI','I','New Admission')", False)
        getSQLResult("Insert into tblFeeCollection(EntryNo,AdmNo,Name,Class1,AdmissionStatus) values('E0000001','A0000002','VIJAY KUMAR','I','Old Admission')", False)
        Menu(m, "mnuFeeCollection")
        Dim f = Child(Of frmFeeCollection)(m)
        Press(f, "cmdGrid")
        Dim grid = Find(Of DataGrid)(f, "gridView")
        Dim rows = CType(grid.DataSource, DataTable).Rows
        For Each name In {"VIJAY KUMAR", "ASHA KUMARI"}
            ' The row is picked by name, and the order tried is the reverse of insertion, so
            ' loading the first row by chance cannot pass both checks.
            grid.CurrentRowIndex = Enumerable.Range(0, rows.Count).First(Function(r) rows(r)("Name").ToString = name)
            Run(f, "gridView_Click", grid, EventArgs.Empty)
            Assert.Equal(name, Find(Of ComboBox)(f, "cboName").Text)
        Next
        m.Close()
    End Sub

    <Fact>
    Public Sub MiscDuesAreEnteredAndShownAtTheFeeCounter()
        Dim m = OpenSchoolMenu()
        ' The misc dues are kept against Head03.
        FeeDuesMiscHead = "Head03"
        Menu(m, "mnuAdmission")
        Dim adm = Admit(Child(Of frmAdmissionMaster)(m), "ASHA KUMARI", "RAM PRASAD", "1")
        Menu(m, "mnuFeeDues")
        Dim d = Child(Of frmFeeMIscDues)(m)
        Find(Of TextBox)(d, "txtAdmNo").Text = adm
        Find(Of TextBox)(d, "txtAmount").Text = "250"
        Press(d, "cmdSave")
        ' A saved due of 250 adds a tblFeeDues row for the student.
        Assert.Equal(250, CDbl(Scalar("Select Sum(Amount) from tblFeeDues where AdmNo='" & adm & "'")))
        Menu(m, "mnuFeeCollection")
        Dim f = Child(Of frmFeeCollection)(m)
        Press(f, "cmdNew")
        Find(Of TextBox)(f, "txtAdmNo").Text = adm
        Enter(f, "txtAdmNo_KeyDown", "txtAdmNo")
        ' At the fee counter, Enter on the admission number brings the student's saved misc dues
        ' into txtFeeMiscDues.
        Assert.Equal("250.00", Find(Of TextBox)(f, "txtFeeMiscDues").Text)
        FeeDuesMiscHead = Nothing
        m.Close()
    End Sub

    ''' <summary>The grade of a percentage (A1 from 91, B1 from 71, D from 33, E2 above 0).</summary>
    <Fact>
    Public Sub GradeFollowsThePercentage()
        Dim r As New frmMarksReady
        ' Each pair is a percentage and its expected grade: 95 gives A1, 78 gives B1, 35 gives D,
        ' 10 gives E2, and 0 gives no grade.
        For Each c In {New Object() {"95", "A1"}, New Object() {"78", "B1"}, New Object() {"35", "D"}, New Object() {"10", "E2"}, New Object() {"0", ""}}
            SetValue(r, "GradePer", c(0))
            Run(r, "FindGrade")
            Assert.Equal(CStr(c(1)), Value(Of String)(r, "Grade"))
        Next
        r.Dispose()
    End Sub

    <Fact>
    Public Sub MarksAreEnteredMadeReadyRankedAndExported()
        Dim m = OpenSchoolMenu()
        PassingMarks = "33" : PassingSubject = "0"
        ' One subject for class I, matching the single tblClassSubject row inserted below.
        getSQLResult("Update tblClass set NoofSubject='1' where Class='I'", False)
        For Each ex In {"Periodic Test - 1", "Note Book - 1", "SEA - 1", "Half Yearly", "Periodic Test - 2", "Note Book - 2", "SEA - 2", "Yearly", "Term - I", "Term - II"}
            getSQLResult("Insert into tblExamination(Exam,Show) values('" & ex & "','Y')", False)
        Next
        ' English carries the weights PTW 20, NBW 5, SEAW 5 and TermW 70.
        getSQLResult("Insert into tblClassSubject(Class,SL,Subject,Prefix,PTW,NBW,SEAW,TermW,Calculate) values('I',1,'English','E',20,5,5,70,'Y')", False)
        Menu(m, "mnuAdmission")
        Dim a = Child(Of frmAdmissionMaster)(m)
        Dim first = Admit(a, "ASHA KUMARI", "RAM PRASAD", "1")
        Dim second = Admit(a, "VIJAY KUMAR", "SHYAM LAL", "2")

        Menu(m, "mnuNameFill")
        Dim nf = Child(Of frmNameFill)(m)
        Find(Of ComboBox)(nf, "cboClass").Text = "I"
        ' Name Fill adds a tblMarks1 row for each student of the class, two here.
        Press(nf, "cmdGo")
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblMarks1 where Class1='I'")))

        ' The class's workbook: one sheet per examination, a row per student, a column per subject.
        Menu(m, "mnuMarksExportImport")
        Dim x = Child(Of frmMarksExportImport)(m)
        Find(Of ComboBox)(x, "cboClass").Text = "I"
        Find(Of ComboBox)(x, "cboSection").Text = "A"
        Directory.CreateDirectory(Path.Combine(AppPath, "Export"))
        ' The workbook name is built from the class, the section and the year part of the company.
        Press(x, "cmdExportExcel")
        Dim book = Path.Combine(AppPath, "Export", "Cross List of I - A (2627).xlsx")
        Assert.True(File.Exists(book))
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xl.Workbooks.Open(book)
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = wb.Sheets("Half Yearly")
        ' Each sheet has Adm No in column 1 and the name in column 2, with students from row 2
        ' down in admission order.
        Assert.Equal("Adm No", CStr(ws.Cells(1, 1).Value))
        Assert.Equal(first, CStr(ws.Cells(2, 1).Value))
        Assert.Equal("VIJAY KUMAR", CStr(ws.Cells(3, 2).Value))
        ' Marks filled in under English (column 6) and read back by the import, sheet by sheet (sheet = examination).
        For Each mk In {New String() {"Periodic Test - 1", "18", "10"}, New String() {"Half Yearly", "60", "40"}, New String() {"Periodic Test - 2", "18", "10"}, New String() {"Yearly", "62", "30"}}
            ws = wb.Sheets(mk(0)) : ws.Cells(2, 6).Value = mk(1) : ws.Cells(3, 6).Value = mk(2)
        Next
        wb.Save() : wb.Close()
        ' The file path is set straight into strDestination, so the import runs without the Open
        ' dialog; getXlFile then reads the sheet named in txtExcelSheetName.
        SetValue(x, "strDestination", book)
        For Each ex In {"Periodic Test - 1", "Half Yearly", "Periodic Test - 2", "Yearly"}
            Find(Of TextBox)(x, "txtExcelSheetName").Text = ex
            Run(x, "getXlFile")
        Next
        ' The Half Yearly mark of 60 is stored in column Ex41 of the first student's row.
        Assert.Equal("60", Scalar("Select Ex41 from tblMarks1 where AdmNo='" & first & "'"))

        Menu(m, "mnuMarksReady")
        Dim r = Child(Of frmMarksReady)(m)
        ' Term - II is chosen so that both terms are worked out, not just the first.
        Find(Of ComboBox)(r, "cboTerm").Text = "Term - II"
        Find(Of ComboBox)(r, "cboClass").Text = "I"
        Press(r, "cmdGo")
        Assert.Equal("78.00", Scalar("Select PerT1 from tblMarks1 where AdmNo='" & first & "'"))
        Assert.Equal("79.00", Scalar("Select Per from tblMarks1 where AdmNo='" & first & "'"))
        Assert.Equal("45.00", Scalar("Select Per from tblMarks1 where AdmNo='" & second & "'"))
        ' Ranks go by Per: 79 ranks 1st and 45 ranks 2nd.
        Assert.Equal("1st", Scalar("Select Rank from tblMarks1 where AdmNo='" & first & "'"))
        Assert.Equal("2nd", Scalar("Select Rank from tblMarks1 where AdmNo='" & second & "'"))
        ' 45 is at least the passing mark of 33, so the second student passes.
        Assert.Equal("Pass", Scalar("Select Result from tblMarks1 where AdmNo='" & second & "'"))
        PassingMarks = Nothing : PassingSubject = Nothing
        m.Close()
    End Sub

    <Fact>
    Public Sub SchoolReportsReachTheReportWindow()
        Dim m = OpenSchoolMenu()
        Menu(m, "mnuAdmission")
        Dim adm = Admit(Child(Of frmAdmissionMaster)(m), "ASHA KUMARI", "RAM PRASAD", "1")
        ' Each report asks for one input, and the answer is queued before its menu click: the
        ' class for the admit card, the admission number for the character certificate, and the
        ' staff name for the experience certificate.
        Inputs.Enqueue("I")
        Menu(m, "mnuAdmitCard")
        Inputs.Enqueue(adm)
        Menu(m, "mnuCharacterCertificate")
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp) values('E0000001','SUNITA DEVI','Employee')", False)
        Inputs.Enqueue("SUNITA DEVI")
        Menu(m, "mnuExperienceCertificate")
        Dim reports = m.MdiChildren.OfType(Of frmReport)().ToList()
        ' The three report windows are MDI children, in the order the menus were clicked.
        Assert.Equal(3, reports.Count)
        Assert.IsType(Of CryAdmitCard001)(reports(0).CRV1.ReportSource)
        Assert.IsType(Of CryCharacterCertificate001)(reports(1).CRV1.ReportSource)
        Assert.IsType(Of CryExperienceCertificate001)(reports(2).CRV1.ReportSource)
        m.Close()
    End Sub

    ''' <summary>
    ''' A book is issued to a student and renewed, then issued to a member of staff and returned
    ''' late: the due date is LateFineLibraryDays after the issue, and staff pay LateFineLibrary for
    ''' each day past it (students pay none).
    ''' </summary>
    <Fact>
    Public Sub BooksAreIssuedRenewedAndReturnedLateWithTheirFine()
        Dim m = OpenSchoolMenu()
        ' Library fine: due 7 days after issue, with 2 charged for each day late.
        LateFineLibrary = "2" : LateFineLibraryDays = 7
        Menu(m, "mnuAdmission")
        Dim adm = Admit(Child(Of frmAdmissionMaster)(m), "ASHA KUMARI", "RAM PRASAD", "1")
        getSQLResult("Insert into tblBookMaster(AccessionNo,Tittle,Author1,Available,Status) values('B000001','Panchatantra','Vishnu Sharma','Y','Show')", False)
        getSQLResult("Insert into tblBookMaster(AccessionNo,Tittle,Author1,Available,Status) values('B000002','Gitanjali','Tagore','Y','Show')", False)
        getSQLResult("Insert into tblEmployee(Id,Name) values('E0000001','SUNITA DEVI')", False)
        Menu(m, "mnuBookCirculation")
        Dim b = Child(Of frmBookCirculation)(m)

        Press(b, "cmdNew")
        Find(Of TextBox)(b, "txtUserNo").Text = adm
        ' Enter on the user number loads the borrower, and Enter on the accession number then
        ' issues the book and fills in txtIssueNo.
        Enter(b, "txtUserNo_KeyDown", "txtUserNo")
        Find(Of TextBox)(b, "txtAccessionNo").Text = "B000001"
        Enter(b, "txtAccessionNo_KeyDown", "txtAccessionNo")
        Dim issue = Find(Of TextBox)(b, "txtIssueNo").Text
        ' An issued book is marked Available N.
        Assert.Equal("N", Scalar("Select Available from tblBookMaster where AccessionNo='B000001'"))
        ' The due date is today plus LateFineLibraryDays, that is 7 days.
        Assert.Equal(Today.AddDays(7), CDate(Scalar("Select DueDate from tblBookCirculation where IssueNo='" & issue & "'")).Date)

        ' Renewal closes the issue and opens a new one for the same book.
        Find(Of TextBox)(b, "txtSearchIssueNo").Text = issue
        Press(b, "cmdSearch")
        ' Renewal marks the first issue Received and adds a second issue of the same book, giving
        ' two rows for B000001.
        Press(b, "cmdRenewal")
        Assert.Equal("Y", Scalar("Select Received from tblBookCirculation where IssueNo='" & issue & "'"))
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblBookCirculation where AccessionNo='B000001'")))

        ' Staff keep the second book ten days past its due date.
        Press(b, "cmdNew")
        ' The category is set before the user number, so the user number is looked up as staff
        ' rather than as a student.
        Find(Of ComboBox)(b, "cboCategory").Text = "Employee"
        Find(Of TextBox)(b, "txtUserNo").Text = "E0000001"
        Enter(b, "txtUserNo_KeyDown", "txtUserNo")
        Find(Of TextBox)(b, "txtAccessionNo").Text = "B000002"
        Enter(b, "txtAccessionNo_KeyDown", "txtAccessionNo")
        Dim late = Find(Of TextBox)(b, "txtIssueNo").Text
        ' Return date is today plus 17 and the due date today plus 7, so 10 days late; at 2 a day
        ' the fine is 20.
        Find(Of DateTimePicker)(b, "dtpRDate").Value = Today.AddDays(17)
        Find(Of TextBox)(b, "txtSearchIssueNo").Text = late
        Press(b, "cmdSearch")
        Answers.Enqueue("Yes")
        ' The Yes reply is queued first, ready for the confirmation that the receive press asks
        ' for.
        Press(b, "cmdReceived")
        Assert.Equal("10", Scalar("Select LDays from tblBookCirculation where IssueNo='" & late & "'"))
        Assert.Equal(20, Val(Scalar("Select LFine from tblBookCirculation where IssueNo='" & late & "'")))
        ' Receiving the book marks it Available Y again.
        Assert.Equal("Y", Scalar("Select Available from tblBookMaster where AccessionNo='B000002'"))
        LateFineLibrary = Nothing : LateFineLibraryDays = 0
        m.Close()
    End Sub

    ''' <summary>An issue not yet received is edited, then deleted: the book can be issued again.</summary>
    <Fact>
    Public Sub BookIssueIsUpdatedAndDeletedAndTheBookIsFreed()
        Dim m = OpenSchoolMenu()
        Menu(m, "mnuAdmission")
        Dim adm = Admit(Child(Of frmAdmissionMaster)(m), "ASHA KUMARI", "RAM PRASAD", "1")
        getSQLResult("Insert into tblBookMaster(AccessionNo,Tittle,Author1,Available,Status) values('B000001','Panchatantra','Vishnu Sharma','Y','Show')", False)
        Menu(m, "mnuBookCirculation")
        Dim b = Child(Of frmBookCirculation)(m)
        Press(b, "cmdNew")
        Find(Of TextBox)(b, "txtUserNo").Text = adm
        Enter(b, "txtUserNo_KeyDown", "txtUserNo")
        Find(Of TextBox)(b, "txtAccessionNo").Text = "B000001"
        Enter(b, "txtAccessionNo_KeyDown", "txtAccessionNo")
        Dim issue = Find(Of TextBox)(b, "txtIssueNo").Text
        ' Update before the edit makes the following Save write over the same issue number instead
        ' of issuing again.
        Press(b, "cmdUpdate")
        Find(Of TextBox)(b, "txtAlmirahNo").Text = "R-7"
        Press(b, "cmdSave")
        Assert.Equal("R-7", Scalar("Select AlmirahNo from tblBookCirculation where IssueNo='" & issue & "'"))
        Answers.Enqueue("Yes")
        Press(b, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblBookCirculation")))
        ' Deleting an issue that was never received frees the book, Available Y.
        Assert.Equal("Y", Scalar("Select Available from tblBookMaster where AccessionNo='B000001'"))
        m.Close()
    End Sub

    <Fact>
    Public Sub DayBookListsTheDaysCashBookEntries()
        Dim m = OpenSchoolMenu()
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        ' The date is written in the dd-MMM-yy form used by the other rows in this file, and the
        ' 500 goes in as a credit.
        getSQLResult("Insert into tblCashBook(EntryNo,AcName,Dated,Debit,Credit,Mode) values('1','FEE COLLECTION','" & Format(Today, "dd-MMM-yy") & "','0','500','Cash')", False)
        ' The day book is a button on the menu itself, not a menu item.
        Press(m, "cmdDayBook")
        Dim d = Child(Of frmDaySheet)(m)
        Find(Of DateTimePicker)(d, "dtpDate").Value = Today
        Press(d, "cmdGo")
        ' The credit total of the day comes out as 500.00.
        Assert.Equal("500.00", Find(Of Label)(d, "lblCr").Text)
        m.Close()
    End Sub

    <Fact>
    Public Sub StaffAttendanceIsEntered()
        Dim m = OpenSchoolMenu()
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp) values('E0000001','SUNITA DEVI','Employee')", False)
        Menu(m, "mnuEmployeeAttendance")
        Dim t = Child(Of frmAttendance)(m)
        Press(t, "cmdNew")
        ' Attendance is entered by employee name, taken from the Employee row of tblAccountMaster.
        Find(Of ComboBox)(t, "cboEmployeeName").Text = "SUNITA DEVI"
        Find(Of TextBox)(t, "txtDays").Text = "26"
        Press(t, "cmdSave")
        Assert.Equal("26", Scalar("Select Days from tblEmployeeAttendance where EmployeeName='SUNITA DEVI'"))
        m.Close()
    End Sub

    ''' <summary>Searching for a record during New leaves New, so Update then saves over the record found.</summary>
    <Fact>
    Public Sub StaffAttendanceFoundDuringNewIsUpdated()
        Dim m = OpenSchoolMenu()
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp) values('E0000001','SUNITA DEVI','Employee')", False)
        Menu(m, "mnuEmployeeAttendance")
        Dim t = Child(Of frmAttendance)(m)
        Press(t, "cmdNew")
        Find(Of ComboBox)(t, "cboEmployeeName").Text = "SUNITA DEVI"
        Find(Of TextBox)(t, "txtDays").Text = "26"
        Press(t, "cmdSave")
        Press(t, "cmdNew")
        Dim search = Find(Of ComboBox)(t, "cboSearch")
        ' GotFocus fills the search list, and SelectedIndexChanged then loads the chosen record,
        ' which takes the screen out of New.
        Run(t, "cboSearch_GotFocus1", search, EventArgs.Empty)
        Run(t, "cboSearch_SelectedIndexChanged1", search, EventArgs.Empty)
        Press(t, "cmdUpdate")
        Find(Of TextBox)(t, "txtDays").Text = "24"
        Press(t, "cmdSave")
        ' There is still only one row, so Update after the search saved over the record found
        ' instead of adding a new one.
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblEmployeeAttendance")))
        Assert.Equal("24", Scalar("Select Days from tblEmployeeAttendance where EmployeeName='SUNITA DEVI'"))
        m.Close()
    End Sub

    <Fact>
    Public Sub FeeNoticeListsWhatEachStudentOwesUpToTheMonth()
        Dim m = OpenSchoolMenu()
        FeeSetUp(m)
        Menu(m, "mnuAdmission")
        Dim adm = Admit(Child(Of frmAdmissionMaster)(m), "ASHA KUMARI", "RAM PRASAD", "1")
        Menu(m, "mnuFeeNotice")
        Dim n = Child(Of frmFeeNotice)(m)
        ' The notice runs up to Jun, so the months owed are Apr to Jun.
        Find(Of ComboBox)(n, "cboMonth").Text = "Jun"
        Press(n, "cmdPrint")
        Dim row = getSQLResultReports("Select T6,C1,T8,T9 from tblReports where T1='" & adm & "'", False).Rows(0)
        ' T6 holds the month span, C1 and T8 the 1500 of tuition, and T9 0.00; a fine head needs
        ' LateFineRs, which this test leaves unset.
        Assert.Equal("Apr - Jun", row(0).ToString)
        Assert.Equal(1500, CDbl(row(1)))
        Assert.Equal("1500.00", row(2).ToString)
        Assert.Equal("0.00", row(3).ToString)
        ' The report window may open as an MDI child or as a separate form, so both lists are
        ' joined and the last one taken.
        Assert.IsType(Of CryFeeNotice001)(m.MdiChildren.OfType(Of frmReport)().Concat(Application.OpenForms.OfType(Of frmReport)()).Last().CRV1.ReportSource)
        m.Close()
    End Sub

    ''' <summary>The Admission template of Import from Excel, filled in under its own headers, imports each field where it belongs.</summary>
    <Fact>
    Public Sub AdmissionTemplateFilledInIsImported()
        Dim m = OpenSchoolMenu()
        Menu(m, "mnuImportFromExcel")
        Dim x = Child(Of frmImportFromExcel)(m)
        Directory.CreateDirectory(Path.Combine(AppPath, "Export"))
        Try
            ' The download writes the template to ExcelFileName; only the step that opens it may
            ' fail, so that exception is caught.
            Press(x, "cmdDownloadExcel")
        Catch ex As ComponentModel.Win32Exception
            ' Process.Start finds no program for .xlsx files on this machine; the file is written.
        End Try
        Dim student As New Dictionary(Of String, String) From {{"AdmNo", "25"}, {"Name", "ASHA KUMARI"}, {"Father", "RAM PRASAD"}, {"Class", "I"}, {"Section1", "B"}, {"RollNo", "7"}, {"Area", "PATNA"}}
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xl.Workbooks.Open(ExcelFileName)
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = wb.Worksheets("Sheet1")
        ' Values go in by header name across the first 50 columns, so the test does not depend on
        ' where each column sits.
        For c = 1 To 50
            Dim header = CStr(ws.Cells(1, c).Value)
            If header IsNot Nothing AndAlso student.ContainsKey(header) Then ws.Cells(2, c).Value = student(header)
        Next
        wb.Save() : wb.Close() : xl.Quit()
        SetValue(x, "strDestination", ExcelFileName)
        Find(Of TextBox)(x, "txtExcelSheetName").Text = "Sheet1"
        ' getXlFile is called directly, the same way as in the marks import, with the path set in
        ' strDestination.
        Run(x, "getXlFile")
        Dim row = getSQLResult("Select Name,Father,Class,Section1,RollNo,Area from tblAdmission where AdmNo='A0000025'", False).Rows(0)
        ' AdmNo 25 becomes A0000025; Name and Father are changed to title case while Area stays in
        ' capitals, and Section B and RollNo 7 are kept as given.
        Assert.Equal("Asha Kumari|Ram Prasad|I|B|7|PATNA", String.Join("|", row.ItemArray))
        m.Close()
    End Sub

    ''' <summary>New and old admissions number their receipts apart: a service charge keyed on one receipt stays off the other type's receipt of the same number.</summary>
    <Fact>
    Public Sub ServiceChargeIsKeptOnTheReceiptOfItsOwnAdmissionType()
        Dim m = OpenSchoolMenu()
        getSQLResult("Insert into tblFeeCollection(EntryNo,AdmNo,Name,Class1,AdmissionStatus,ServiceCharge) values('E0000001','A0000001','ASHA KUMARI','I','New Admission','0')", False)
        getSQLResult("Insert into tblFeeCollection(EntryNo,AdmNo,Name,Class1,AdmissionStatus,ServiceCharge) values('E0000001','A0000002','VIJAY KUMAR','I','Old Admission','0')", False)
        Menu(m, "mnuFeeCollection")
        Dim f = Child(Of frmFeeCollection)(m)
        Press(f, "cmdGrid")
        Dim grid = Find(Of DataGrid)(f, "gridView")
        Dim rows = CType(grid.DataSource, DataTable).Rows
        grid.CurrentRowIndex = Enumerable.Range(0, rows.Count).First(Function(r) rows(r)("Name").ToString = "ASHA KUMARI")
        Run(f, "gridView_Click", grid, EventArgs.Empty)
        Find(Of TextBox)(f, "txtServiceCharge").Text = "25"
        ' Enter on the service charge saves it to the receipt that the grid click loaded.
        Enter(f, "txtServiceCharge_KeyDown", "txtServiceCharge")
        ' Only the New Admission receipt gets 25; the Old Admission receipt with the same EntryNo
        ' keeps 0.
        Assert.Equal(25, CDbl(Scalar("Select ServiceCharge from tblFeeCollection where AdmissionStatus='New Admission'")))
        Assert.Equal(0, CDbl(Scalar("Select ServiceCharge from tblFeeCollection where AdmissionStatus='Old Admission'")))
        m.Close()
    End Sub

    ''' <summary>A free candidate at the fee counter: Photo with no photo stored shows none, and the first receipt carries no service charge, not even one kept on the student's fee status.</summary>
    <Fact>
    Public Sub FreeCandidateFirstReceiptHasNoServiceChargeAndPhotoWithoutOneShowsNone()
        Dim m = OpenSchoolMenu()
        Menu(m, "mnuAdmission")
        Dim a = Child(Of frmAdmissionMaster)(m)
        Press(a, "cmdNew")
        Find(Of TextBox)(a, "txtName").Text = "ASHA KUMARI"
        Find(Of ComboBox)(a, "cboClass").Text = "I"
        Find(Of ComboBox)(a, "cboSection").Text = "A"
        ' The student is saved as a Free Candidate, with no father or roll number.
        Find(Of ComboBox)(a, "cboStatus").Text = "Free Candidate"
        Press(a, "cmdSave")
        Dim adm = Find(Of TextBox)(a, "txtAdmNo").Text
        ' Service charge 25 is put on the student's fee status, so the check below shows it does
        ' not reach the first receipt.
        getSQLResult("Update tblFeeStatus set ServiceCharge='25' where AdmNo=?", False, adm)
        Menu(m, "mnuFeeCollection")
        Dim f = Child(Of frmFeeCollection)(m)
        Press(f, "cmdNew")
        Find(Of TextBox)(f, "txtSl1").Text = "1"
        Find(Of TextBox)(f, "txtAdmNo").Text = adm
        Enter(f, "txtAdmNo_KeyDown", "txtAdmNo")
        ' Enter on the admission number shows the Free Candidate message.
        Assert.Contains("This is Free Candidate.", Seen)
        Press(f, "cmdPhoto")
        ' This student has no stored photo, so after Photo the picture box stays hidden.
        Assert.False(Find(Of PictureBox)(f, "PictureBox11").Visible)
        Find(Of ComboBox)(f, "cboPrev").Text = "No"
        Press(f, "cmdSave")
        Assert.Equal(0, CDbl(Scalar("Select ServiceCharge from tblFeeCollection where AdmNo='" & adm & "'")))
        m.Close()
    End Sub

    ''' <summary>Import from Excel: a sheet with a bad admission number shows the error and not "Success!"; the sheet put right imports with "Success!".</summary>
    <Fact>
    Public Sub AdmissionImportWithABadRowIsNotReportedAsSuccess()
        Dim m = OpenSchoolMenu()
        Menu(m, "mnuImportFromExcel")
        Dim x = Child(Of frmImportFromExcel)(m)
        Directory.CreateDirectory(Path.Combine(AppPath, "Export"))
        Try
            Press(x, "cmdDownloadExcel")
        Catch ex As ComponentModel.Win32Exception
            ' Process.Start finds no program for .xlsx files on this machine; the file is written.
        End Try
        ' The file is chosen in the Open dialog, in the Export folder, as the user types its name there.
        Dim dialog = CType(x.GetType().GetProperty("OpenFileDialog1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(x), OpenFileDialog)
        ' The Open dialog is pointed at the folder of the template, and the timer below types in
        ' only the file name.
        Dim file = ExcelFileName.Replace("\", "/")
        dialog.InitialDirectory = Path.GetDirectoryName(file)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Each tick looks for a modal window titled Open, puts the file
                               ' name into its combo box, and presses Open.
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(w) w.Modal AndAlso w.Text = "Open")
                               If d Is Nothing Then Return
                               d.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text <> "Excel Office").Text = Path.GetFileName(file)
                               d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                           End Sub
        t.Start()
        For Each admNo In {"B12", "26"}
            Dim xl As New Microsoft.Office.Interop.Excel.Application
            Dim wb = xl.Workbooks.Open(ExcelFileName)
            Dim ws As Microsoft.Office.Interop.Excel.Worksheet = wb.Worksheets("Sheet1")
            ' Column 5 holds the admission number and column 8 the name; row 2 is always 25, and
            ' row 3 takes B12 on the first pass and 26 on the second.
            ws.Cells(2, 5).Value = "25" : ws.Cells(2, 8).Value = "ASHA KUMARI"
            ws.Cells(3, 5).Value = admNo : ws.Cells(3, 8).Value = "VIJAY KUMAR"
            wb.Save() : wb.Close() : xl.Quit()
            ' Seen is cleared so that each pass checks only the messages from its own import.
            Seen.Clear()
            Press(x, "cmdImport")
            If admNo = "B12" Then
                ' B12 cannot be converted to Integer; that error is shown and Success! is not.
                Assert.Contains("Conversion from string ""B12"" to type 'Integer' is not valid.", Seen)
                Assert.DoesNotContain("Success!", Seen)
            Else
                ' With 26 in place of B12, Success! is the only message.
                Assert.Equal({"Success!"}, Seen)
            End If
        Next
        t.Stop()
        ' Two admissions at the end, one row each for numbers 25 and 26.
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblAdmission")))
        m.Close()
    End Sub
End Class
