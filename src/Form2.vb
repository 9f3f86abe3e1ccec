Imports System
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' Form2 is a utility window with several jobs: it runs free-typed SQL, shows query results in a
''' grid, and exports them to an .xlsx file. It also loads admission rows from an Excel workbook.
''' Its private routines copy one table at a time, row by row, through the getSQLResult helpers. The
''' form fields below are scratch space that those routines overwrite on each row.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Holds the workbook path picked in ImportExcel. getXlFile reads it, so ImportExcel must run
    ''' first. An empty value makes getXlFile show its warning instead of opening Excel.
    ''' </summary>
    Dim strDestination As String
    ''' <summary>
    ''' Holds the Excel processes that already existed before getXlFile started its own Excel
    ''' instance. KillExcelProcess ends only processes whose Id is not in this list. While the array
    ''' is still the initial empty one, FindIndex returns -1 for every process, so every running
    ''' Excel process would be ended.
    ''' </summary>
    Dim existingExcel As Process() = {}
    ''' <summary>
    ''' These six fields and Branch/BranchCode below are shared by most table-copy routines, which
    ''' assign them per row before building the insert. A routine that does not assign one of them
    ''' sends whatever value the last assignment left. For example, tblCall never sets
    ''' ValradorIdDelete, UserNameDelete, Branch or BranchCode.
    ''' </summary>
    Dim ValradorIdNew As String
    Dim UserNameNew As String
    Dim ValradorIdUpdate As String
    Dim UserNameUpdate As String
    Dim ValradorIdDelete As String
    Dim UserNameDelete As String
    ''' <summary>
    ''' Set per row by some copy routines and read by every insert that names a Branch or BranchCode
    ''' column. tblOrder declares locals with the same names, which hide these fields inside that
    ''' routine.
    ''' </summary>
    Dim Branch As String
    Dim BranchCode As String
    ''' <summary>
    ''' Starts each session with an empty status label and the cursor in the query box, ready for
    ''' typing SQL.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles Me.Load

        lblMsg.Text = ""
        txtQuery.Focus()
    End Sub

    ''' <summary>
    ''' Sends the query box text as one SQL statement through getSQLResultWithSQL. An empty box does
    ''' nothing.
    ''' </summary>
    Private Sub cmdUpdate_Click(sender As Object, e As EventArgs) Handles cmdUpdate.Click
        If txtQuery.Text <> "" Then
            Try
                ' The success text appears only when the helper returns an object. A Nothing
                ' result leaves the label as it was, with no error shown.
                If getSQLResultWithSQL(txtQuery.Text, False) IsNot Nothing Then lblMsg.Text = "Update  Successfully."

            Catch ex As Exception
                ' Any exception from the helper is shown in a message box, and the label keeps its
                ' earlier text.
                MsgBox(ex.Message)
            Finally
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Wired to cmdUpdate's GotFocus despite the method name. It wipes the previous status so that
    ''' a message never survives into the next run.
    ''' </summary>
    Private Sub cmdSubmit_GotFocus(sender As Object, e As EventArgs) Handles cmdUpdate.GotFocus
        lblMsg.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the status when the user returns to edit the query, so an old success message is not
    ''' mistaken for the result of the new text.
    ''' </summary>
    Private Sub txtQuery_GotFocus(sender As Object, e As EventArgs) Handles txtQuery.GotFocus
        lblMsg.Text = ""
    End Sub

    ''' <summary>
    ''' Enter only moves focus to the update button; it does not run the query. That focus change
    ''' also clears the label through the GotFocus handler. A second Enter or a click then runs the
    ''' statement.
    ''' </summary>
    Private Sub txtQuery_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuery.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdUpdate.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes the form, asking first only when the shared ExitAlert setting is the text "True". Any
    ''' other value, including an empty one, closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            ' MsgExitWindow shows the prompt and leaves the choice in the shared Answer variable,
            ' which is tested on the next line. A reply other than Yes keeps the form open.
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Clears only the query text. The grid keeps showing the last result until a new query fills
    ''' it.
    ''' </summary>
    Private Sub cmdClear_Click(sender As Object, e As EventArgs) Handles cmdClear.Click
        txtQuery.Text = ""
        txtQuery.Focus()

    End Sub

    ''' <summary>
    ''' With an empty query box the grid is left untouched.
    ''' </summary>
    Private Sub cmdGridView_Click(sender As Object, e As EventArgs) Handles cmdGridView.Click
        If txtQuery.Text <> "" Then

            fillgrid()
        End If
    End Sub
    ''' <summary>
    ''' Runs the query box text, binds the resulting table to the grid, applies column widths, and
    ''' locks the grid against edits. Any failure in these steps is shown in a message box, and the
    ''' grid stays as it was before the call.
    ''' </summary>
    Private Sub fillgrid()
        Try

            Dim Colw() As Integer

            ' The table goes into mytable1 rather than a local, so the object bound to the grid is
            ' the same one passed to SetGridColWidth below.
            mytable1 = getSQLResultWithSQL(txtQuery.Text, False)

            gridView.DataSource = mytable1
            ' Twenty rows of ten entries give 200 widths, every one of them 100.
            Colw = {100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100,
                    100, 100, 100, 100, 100, 100, 100, 100, 100, 100}
            ' Receives the bound table, the grid, the 200-entry width list and the tag "Ralridex".
            SetGridColWidth(mytable1, gridView, Colw, "Ralridex")
            ' Read-only keeps users from editing cells in the result grid. Changes to data go
            ' through the query box and cmdUpdate instead.
            gridView.ReadOnly = True
            gridView.Visible = True
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the query box result to a new workbook under AppPath\Export and then opens it. The
    ''' query runs through its own SqlDataAdapter on conSoftSQL, not through the getSQLResult
    ''' helpers.
    ''' </summary>
    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        ' The stamp names the file, so hyphens stand in for colons, which Windows file names
        ' cannot contain. "hh" is the 12-hour clock, so 2:05:09 PM becomes "02-05-09".
        Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
        Dim tblExcel As DataTable
        tblExcel = New DataTable
        Dim cmd As SqlDataAdapter
        Try
            ' Opens the shared connection only when it is closed, so an already open connection is
            ' reused.
            If conSoftSQL.State = ConnectionState.Closed Then
                conSoftSQL.Open()

            End If
            ' The whole query box text is the select command. Every column and row it returns goes
            ' into tblExcel.
            cmd = New SqlDataAdapter(txtQuery.Text, conSoftSQL)
            cmd.Fill(tblExcel)
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Exit Sub still passes through Finally, so the connection is closed even when the
            ' query fails. No file is written in that case.
            Exit Sub
        Finally
            ' Closes conSoftSQL on every path, including when it was already open before this
            ' click.
            conSoftSQL.Close()
        End Try
        ' The file name is built after a successful fill. It is assigned to ExcelFileName before
        ' the export call, which receives only the table.
        ExcelFileName = AppPath + "\Export\Excel data on " + Var1 + ".xlsx"

        ExportToExcelNew(tblExcel)
        MsgBox("Export successfully.")
        ' Asks the system to open the new file with the program registered for .xlsx, after the
        ' user has dismissed the success box.
        Process.Start(ExcelFileName)

    End Sub
 

    ''' <summary>
    ''' The label reads "Conneced." whenever StartingConnectionSQL returns without throwing. The
    ''' connection state itself is not checked here.
    ''' </summary>
    Private Sub cmdConnect_Click(sender As Object, e As EventArgs) Handles cmdConnect.Click
        StartingConnectionSQL()
        lblMsg.Text = "Conneced."
    End Sub
    ''' <summary>
    ''' Lets the user pick a workbook, resets the ListView, and then imports the sheet named Sheet1
    ''' through getXlFile. Both path boxes are cleared first, so a cancelled dialog leaves no stale
    ''' path behind.
    ''' </summary>
    Private Sub ImportExcel()
        txtExcelPath.Text = ""
        txtExcelSheetName.Text = ""

        With OpenFileDialog1
            .Filter = "Excel Office|*.xls;*.xlsx"

            ' FileName is cleared before the dialog opens so that Cancel leaves it empty. The
            ' ShowDialog result itself is never read, so this empty name is the only cancel
            ' signal.
            .FileName = ""

            .ShowDialog()
            ' The path is stored both in strDestination, which getXlFile reads, and in the text
            ' box, which the empty check below reads.
            strDestination = .FileName
            txtExcelPath.Text = .FileName

        End With

        ' Switches the ListView to a detail grid and removes all of its columns and items.
        ' getXlFile does not fill the list.
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Clear()
            .Items.Clear()
        End With
        ' An empty path means the dialog was cancelled, so nothing is imported.
        If txtExcelPath.Text = "" Then
        Else

            ' The sheet name is fixed to Sheet1. getXlFile requires a non-empty sheet name and
            ' looks the sheet up by this exact text.
            txtExcelSheetName.Text = "Sheet1"
            getXlFile()
        End If
    End Sub
    ''' <summary>
    ''' Reads the admission sheet through Excel automation and writes each data row into
    ''' tblAdmission, then into tblFeeStatus when the AdmNo has no fee row yet. Excel is quit and
    ''' its process is ended on success. On failure only the process is ended, and any rows inserted
    ''' before the error stay in the database.
    ''' </summary>
    Private Sub getXlFile()

        Try
            Dim str(100) As String
            ' Both the workbook path and the sheet name must be non-empty. Otherwise only a
            ' warning is shown and Excel is never started.
            If strDestination <> "" And txtExcelSheetName.Text <> "" Then


                ' The snapshot must be taken before the new Application is created.
                ' KillExcelProcess then ends only the instance started here and spares Excel
                ' windows the user already had open.
                existingExcel = Process.GetProcessesByName("EXCEL")
                Dim appExcel As New Microsoft.Office.Interop.Excel.Application
                Dim wbExcel As Microsoft.Office.Interop.Excel.Workbook = appExcel.Workbooks.Open(strDestination)
                ' Looking the sheet up by name throws when no sheet has that name. The Catch below
                ' then ends the Excel process and shows the error.
                Dim wsExcel As Microsoft.Office.Interop.Excel.Worksheet = wbExcel.Worksheets(txtExcelSheetName.Text) 'Sheet1 Name
                ' Cells on this range are addressed relative to its top-left cell. If the sheet's
                ' used area does not start at A1, every column number below shifts with it.
                Dim rngTemp As Microsoft.Office.Interop.Excel.Range = wsExcel.UsedRange
                If rngTemp.Columns.Count > 0 Then
                    If rngTemp.Rows.Count > 0 Then
                        ' The column and row counts are stored in the shared i and j. The loop
                        ' uses the row count directly.
                        i = rngTemp.Columns.Count
                        j = rngTemp.Rows.Count
                        ' Starts at row 2, so row 1 of the used range is treated as a header and
                        ' never imported.
                        For rowNum As Integer = 2 To rngTemp.Rows.Count

                            ' Locals declared inside a VB loop keep their value from one pass to
                            ' the next unless they are reassigned. Fields that are defaulted or
                            ' fixed below therefore carry forward between rows.
                            Dim AdmNo, Dated, Name, Father, Mother, Dob, Sex, Class1, Section1, RollNo, Address1, Address2, MobileNo, Category, Religion, Caste, FOccupation, MOccupation, AadhaarNo, BPLNo, BSAdmissionNo, PreviousSchool, SecurityMoney, Rebate, RebateHostel, RebateTransport, TransportFacility, Area, HostelFacility, Status As String
                            ' .text is the cell's displayed text, so dates and numbers arrive
                            ' formatted as the sheet shows them. Columns 6 and 12 are skipped.
                            AdmNo = UCase(rngTemp.Cells(rowNum, 5).text)
                            Dated = UCase(rngTemp.Cells(rowNum, 7).text)
                            Name = rngTemp.Cells(rowNum, 8).text
                            Father = rngTemp.Cells(rowNum, 9).text
                            Mother = rngTemp.Cells(rowNum, 10).text
                            Dob = rngTemp.Cells(rowNum, 11).text
                            Sex = rngTemp.Cells(rowNum, 13).text
                            Class1 = UCase(rngTemp.Cells(rowNum, 14).text)
                            Section1 = UCase(rngTemp.Cells(rowNum, 15).text)
                            RollNo = rngTemp.Cells(rowNum, 16).text
                            Address1 = rngTemp.Cells(rowNum, 17).text
                            Address2 = rngTemp.Cells(rowNum, 18).text
                            MobileNo = rngTemp.Cells(rowNum, 19).text
                            Category = rngTemp.Cells(rowNum, 20).text
                            Religion = rngTemp.Cells(rowNum, 21).text
                            Caste = rngTemp.Cells(rowNum, 22).text
                            FOccupation = rngTemp.Cells(rowNum, 23).text
                            MOccupation = rngTemp.Cells(rowNum, 24).text
                            AadhaarNo = rngTemp.Cells(rowNum, 25).text
                            BPLNo = rngTemp.Cells(rowNum, 26).text
                            BSAdmissionNo = rngTemp.Cells(rowNum, 27).text
                            PreviousSchool = rngTemp.Cells(rowNum, 28).text
                            SecurityMoney = rngTemp.Cells(rowNum, 29).text
                            Rebate = rngTemp.Cells(rowNum, 30).text
                            TransportFacility = rngTemp.Cells(rowNum, 31).text
                            Area = rngTemp.Cells(rowNum, 32).text

                            'Get NewCode from Old Code
                            Var1 = Mid(AdmNo, 1, 1)
                            ' A value such as "123" becomes "A0000123". A value that starts with A
                            ' is kept as is, and an empty value stays empty. A value like "X12"
                            ' makes CInt throw, which ends the whole import at that row.
                            If Var1 <> "A" And Var1 <> "" Then
                                AdmNo = "A" & Format(CInt(AdmNo), "0000000")
                            End If
                            ' A blank admission date becomes today's date as two-digit day,
                            ' abbreviated month and two-digit year.
                            If Dated = "" Then Dated = Format(Today, "dd-MMM-yy")
                            ' Names are converted to proper case, so "NORTH WING" becomes "North
                            ' Wing".
                            Name = StrConv(Name, VbStrConv.ProperCase)
                            Father = StrConv(Father, VbStrConv.ProperCase)
                            Mother = StrConv(Mother, VbStrConv.ProperCase)

                            ' A blank birth date also becomes today's date. That value is written
                            ' later by the DOB update, not by the insert.
                            If Dob = "" Then Dob = Format(Today, "dd-MMM-yy")


                            ' Blank cells are given fixed defaults: section A, roll number 0, sex
                            ' MALE and category GEN.
                            If Section1 = "" Then Section1 = "A"
                            If RollNo = "" Then RollNo = "0"
                            If Sex = "" Then Sex = "MALE"

                            If Category = "" Then Category = "GEN"

                            ' The amounts read from columns 29 and 30 are replaced here. Every
                            ' imported row gets 0.00 for security money and for all three rebates.
                            SecurityMoney = "0.00"
                            Rebate = "0.00"
                            RebateHostel = "0.00"
                            RebateTransport = "0.00"
                            If TransportFacility = "" Then TransportFacility = "No"
                            ' HostelFacility and Status never come from the sheet. They start as
                            ' Nothing, which VB's = treats as equal to "", so they become "No" and
                            ' "Continue" on the first row and keep those values afterwards.
                            If HostelFacility = "" Then HostelFacility = "No"
                            If Status = "" Then Status = "Continue"

                            ' Each text value passes through SqlText, which doubles single quotes
                            ' so the value stays inside its literal. AdmNo2 is always empty and
                            ' Age is always '0'. UserId and UserName record who ran the import.
                            strQuery = "Insert into tblAdmission(UIdNew,UNameNew,AdmNo,AdmNo2,Dated,Name,Father,Mother,Age,Sex,Class,Section1,RollNo,Address1,Address2,MobileNo,Category,Religion,Caste,FOccupation,MOccupation,AadhaarNo,BPLNo,BSAdmissionNo,PreviousSchool,SecurityMoney,Rebate,RebateHostel,RebateTransport,TransportFacility,Area,HostelFacility,Status) " & _
                                "values( '" & SqlText(UserId) & "','" & SqlText(UserName) & "','" & SqlText(AdmNo) & "','','" & SqlText(Dated) & "','" & SqlText(Name) & "','" & SqlText(Father) & "','" & SqlText(Mother) & "','0','" & SqlText(Sex) & "','" & SqlText(Class1) & "','" & SqlText(Section1) & "','" & SqlText(RollNo) & "','" & SqlText(Address1) & "','" & SqlText(Address2) & "','" & SqlText(MobileNo) & "','" & SqlText(Category) & "','" & SqlText(Religion) & "','" & SqlText(Caste) & "','" & SqlText(FOccupation) & "','" & SqlText(MOccupation) & "','" & SqlText(AadhaarNo) & "','" & SqlText(BPLNo) & "','" & SqlText(BSAdmissionNo) & "','" & SqlText(PreviousSchool) & "','" & SqlText(SecurityMoney) & "','" & SqlText(Rebate) & "','" & SqlText(RebateHostel) & "','" & SqlText(RebateTransport) & "','" & SqlText(TransportFacility) & "','" & SqlText(Area) & "','" & SqlText(HostelFacility) & "','" & SqlText(Status) & "')"
                            getSQLResult(strQuery, False)

                            ' DOB is set by a separate update keyed on AdmNo. Every tblAdmission
                            ' row with the same AdmNo, including rows from earlier imports,
                            ' receives this birth date.
                            getSQLResult("Update tblAdmission set DOB='" & SqlText(Dob) & "' where AdmNo='" & SqlText(AdmNo) & "' ", False)

                            ' A fee-status row is added only when none exists for the AdmNo. A
                            ' number repeated in the sheet therefore gets one fee row but several
                            ' admission rows.
                            If isidexist("select count(AdmNo) from tblFeeStatus where  AdmNo = '" & SqlText(AdmNo) & "' ") = False Then


                                strQuery = "Insert into tblFeeStatus(AdmNo,Name,Class,Section1,RollNo,Status) " & _
                                    "values('" & SqlText(AdmNo) & "','" & SqlText(Name) & "','" & SqlText(Class1) & "','" & SqlText(Section1) & "','" & SqlText(RollNo) & "','" & SqlText(Status) & "')"
                                getSQLResult(strQuery, False)

                            End If

                        Next
                        ' Closing the workbook and quitting Excel release Excel's side.
                        ' KillExcelProcess then ends the process in case it lingers after Quit.
                        wbExcel.Close()
                        appExcel.Quit()

                        KillExcelProcess()
                        MsgBox("Success!")
                    End If 'If rngTemp.Rows.Count > 0 Then
                End If 'If rngTemp.Columns.Count > 0 Then
            Else
                ' Reached only when the path or the sheet name is empty.
                MessageBox.Show("Pls. input correct attributes", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            ' Any failure, including a bad sheet name or a non-numeric admission number, ends the
            ' new Excel process. The error text is taken from Err, which VB fills from the caught
            ' exception.
            KillExcelProcess()
            MsgBox(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' Turns Nothing into an empty string and doubles every single quote, so "it's" becomes
    ''' "it''s". The value can then sit inside a quoted SQL literal.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(If(value, ""), "'", "''")
    End Function

    ''' <summary>
    ''' Ends every Excel process that was not in the existingExcel snapshot. The Try surrounds the
    ''' whole loop, so the first failure to end a process stops the remaining kills, and the error
    ''' is discarded.
    ''' </summary>
    Private Sub KillExcelProcess()
        Try
            Dim MyProcessArray() As Process
            MyProcessArray = Process.GetProcessesByName("EXCEL")
            Dim CurrentProcess As Process
            For Each CurrentProcess In MyProcessArray
                ' FindIndex returns -1 when no process in the snapshot has the same Id. Only those
                ' processes are ended.
                If Array.FindIndex(existingExcel, Function(x) x.Id = CurrentProcess.Id) < 0 Then CurrentProcess.Kill()

            Next CurrentProcess
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The label is cleared and then set to a fixed message. The click does nothing else.
    ''' </summary>
    Private Sub cmdDataTransfer_Click(sender As Object, e As EventArgs) Handles cmdDataTransfer.Click
        lblMsg.Text = ""
        lblMsg.Text = "Transferred."
    End Sub
    ''' <summary>
    ''' Copies tblPromotionEmailId row by row. Rows are read with getSQLResultStart in SL order, and
    ''' each one is written as a new insert through getSQLResultWithSQL. This read-then-insert loop
    ''' is the pattern shared by the table routines below.
    ''' </summary>
    Private Sub tblPromotionEmailId()

        Try


            ' The whole table is loaded into the shared mytable, and the loop counter is the
            ' shared i, so any other code that uses them sees these values afterwards.
            mytable = getSQLResultStart("Select * from tblPromotionEmailId order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim StateName, CityName, EmailId, Category, Send, Source As String

                ' Columns are taken by position, so the source table's column order must match
                ' these indexes. A NULL cell becomes "" through ToString. Position 0 and position
                ' 6 are not copied.
                StateName = mytable.Rows(i).Item(1).ToString
                CityName = mytable.Rows(i).Item(2).ToString
                EmailId = mytable.Rows(i).Item(3).ToString
                Category = mytable.Rows(i).Item(4).ToString
                Send = mytable.Rows(i).Item(5).ToString
                Source = mytable.Rows(i).Item(7).ToString

                ' The first value comes from the shared Groupp, not from the row being copied.
                strQuery = "Insert into tblPromotionEmailId (Category,City,State,EmailId,Send,Source) " & _
                    "values('" & Groupp + "','" & StateName + "','" & CityName + "','" & EmailId + "','" & Category + "','" & Send + "','" & Source + "')"
                getSQLResultWithSQL(strQuery, False)


            Next

        Catch ex As Exception
            ' An error at any row ends the loop there. Rows already inserted stay, and the message
            ' shows Err's description.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Copies tblJobApplication row by row in SL order. Positions 1 to 43 map one to one onto the
    ''' insert columns, and position 0 is not copied.
    ''' </summary>
    Private Sub tblJobApplication()

        Try


            mytable = getSQLResultStart("Select * from tblJobApplication order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim Dated, Post, Name, Father, Mother, Gender, DOB, Marital, Address, City, PinCode, State, MobileNo1, MobileNo2, WhatsApp, EmailId, SpeakLanguage As String
                Dim EducationalQ, ComputerSkill, FamilyBackground, Laptop, Bike, DrivingLicence, SmartPhone, State1, Location1, State2, Location2, State3, Location3, Strength, Experience, Interested, Salary, Target, Interview, Plan1, Joining, Status, CurrentWorking, Company, Remarks, R As String
                ' CDate parses the stored date with the current culture before reformatting it. An
                ' empty or unparseable value throws and stops the copy at this row.
                Dated = Format(CDate(mytable.Rows(i).Item(1).ToString), "dd-MMM-yy")
                Post = mytable.Rows(i).Item(2).ToString
                Name = mytable.Rows(i).Item(3).ToString
                Father = mytable.Rows(i).Item(4).ToString
                Mother = mytable.Rows(i).Item(5).ToString
                Gender = mytable.Rows(i).Item(6).ToString
                ' DOB is copied as its raw text, without the date parsing applied to Dated.
                DOB = mytable.Rows(i).Item(7).ToString
                Marital = mytable.Rows(i).Item(8).ToString
                Address = mytable.Rows(i).Item(9).ToString
                City = mytable.Rows(i).Item(10).ToString
                PinCode = mytable.Rows(i).Item(11).ToString
                State = mytable.Rows(i).Item(12).ToString
                MobileNo1 = mytable.Rows(i).Item(13).ToString
                MobileNo2 = mytable.Rows(i).Item(14).ToString
                WhatsApp = mytable.Rows(i).Item(15).ToString
                EmailId = mytable.Rows(i).Item(16).ToString
                SpeakLanguage = mytable.Rows(i).Item(17).ToString
                EducationalQ = mytable.Rows(i).Item(18).ToString
                ComputerSkill = mytable.Rows(i).Item(19).ToString
                FamilyBackground = mytable.Rows(i).Item(20).ToString
                Laptop = mytable.Rows(i).Item(21).ToString
                Bike = mytable.Rows(i).Item(22).ToString
                DrivingLicence = mytable.Rows(i).Item(23).ToString
                SmartPhone = mytable.Rows(i).Item(24).ToString
                State1 = mytable.Rows(i).Item(25).ToString
                Location1 = mytable.Rows(i).Item(26).ToString
                State2 = mytable.Rows(i).Item(27).ToString
                Location2 = mytable.Rows(i).Item(28).ToString
                State3 = mytable.Rows(i).Item(29).ToString
                Location3 = mytable.Rows(i).Item(30).ToString
                Strength = mytable.Rows(i).Item(31).ToString
                Experience = mytable.Rows(i).Item(32).ToString
                Interested = mytable.Rows(i).Item(33).ToString
                Salary = mytable.Rows(i).Item(34).ToString
                Target = mytable.Rows(i).Item(35).ToString
                Interview = mytable.Rows(i).Item(36).ToString
                Plan1 = mytable.Rows(i).Item(37).ToString
                Joining = mytable.Rows(i).Item(38).ToString
                Status = mytable.Rows(i).Item(39).ToString
                CurrentWorking = mytable.Rows(i).Item(40).ToString
                Company = mytable.Rows(i).Item(41).ToString
                Remarks = mytable.Rows(i).Item(42).ToString
                R = mytable.Rows(i).Item(43).ToString
                ' Several target columns have different names from the locals: WhatsApp goes to
                ' WhatsAppNo, Laptop, Bike, DrivingLicence and SmartPhone go to the HaveYou
                ' columns, and Interested goes to InterestedFor.
                strQuery = "Insert into tblJobApplication (Dated,Post,Name,father,Mother,Gender,DOB,Marital,Address,City,PinCode,State,MobileNo1,MobileNo2,WhatsAppNo,EmailId,SpeakLanguage,EducationalQ,ComputerSkill,FamilyBackground,HaveYouLaptop,HaveYouBike,HaveYouDrivingLicence,HaveYouSmartPhone,State1,Location1,State2,Location2,State3,Location3,Strength,Experience,InterestedFor,Salary,Target,Interview,Plan1,Joining,Status,CurrentWorking,Company,Remarks,R) " & _
                  "values('" & Dated & "','" & Post & "','" & Name & "','" & Father & "','" & Mother & "','" & Gender & "','" & DOB & "','" & Marital & "','" & Address & "','" & City & "','" & PinCode & "','" & State & "','" & MobileNo1 & "','" & MobileNo2 & "','" & WhatsApp & "','" & EmailId & "','" & SpeakLanguage & "','" & EducationalQ & "','" & ComputerSkill & "','" & FamilyBackground & "','" & Laptop & "','" & Bike & "','" & DrivingLicence & "','" & SmartPhone & "','" & State1 & "','" & Location1 & "','" & State2 & "','" & Location2 & "','" & State3 & "','" & Location3 & "','" & Strength & "','" & Experience & "','" & Interested & "','" & Salary & "','" & Target & "','" & Interview & "','" & Plan1 & "','" & Joining & "','" & Status & "','" & CurrentWorking & "','" & Company & "','" & Remarks & "','" & R & "')"
                getSQLResultWithSQL(strQuery, False)


            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same shape as tblPromotionEmailId, with a mobile number in position 3. The shared Groupp
    ''' again supplies the first value.
    ''' </summary>
    Private Sub tblPromotionMobileNo()

        Try


            mytable = getSQLResultStart("Select * from tblPromotionMobileNo order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim StateName, CityName, MobileNo, Category, Send, Source As String

                StateName = mytable.Rows(i).Item(1).ToString
                CityName = mytable.Rows(i).Item(2).ToString
                MobileNo = mytable.Rows(i).Item(3).ToString
                Category = mytable.Rows(i).Item(4).ToString
                Send = mytable.Rows(i).Item(5).ToString
                Source = mytable.Rows(i).Item(7).ToString

                strQuery = "Insert into tblPromotionMobileNo (Category,City,State,MobileNo,Send,Source) " & _
                    "values('" & Groupp + "','" & StateName + "','" & CityName + "','" & MobileNo + "','" & Category + "','" & Send + "','" & Source + "')"
                getSQLResultWithSQL(strQuery, False)


            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same shape as tblPromotionEmailId, with a WhatsApp number in position 3. The shared Groupp
    ''' again supplies the first value.
    ''' </summary>
    Private Sub tblPromotionWhatsAppNo()

        Try


            mytable = getSQLResultStart("Select * from tblPromotionWhatsAppNo order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim StateName, CityName, WhatsAppNo, Category, Send, Source As String

                StateName = mytable.Rows(i).Item(1).ToString
                CityName = mytable.Rows(i).Item(2).ToString
                WhatsAppNo = mytable.Rows(i).Item(3).ToString
                Category = mytable.Rows(i).Item(4).ToString
                Send = mytable.Rows(i).Item(5).ToString
                Source = mytable.Rows(i).Item(7).ToString

                strQuery = "Insert into tblPromotionWhatsAppNo (Category,City,State,WhatsAppNo,Send,Source) " & _
                    "values('" & Groupp + "','" & StateName + "','" & CityName + "','" & WhatsAppNo + "','" & Category + "','" & Send + "','" & Source + "')"
                getSQLResultWithSQL(strQuery, False)


            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblTemplet in SL order. Positions 1 to 7 are copied and position 0 is not.
    ''' </summary>
    Private Sub tblTemplet()

        Try


            mytable = getSQLResultStart("Select * from tblTemplet order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                ' This Groupp is a local that hides the shared Groupp read by the promotion
                ' routines. Here the group comes from the row itself.
                Dim Category, Templet, Heading, Subject, Body, Status, Groupp As String

                Groupp = mytable.Rows(i).Item(1).ToString
                Category = mytable.Rows(i).Item(2).ToString
                Templet = mytable.Rows(i).Item(3).ToString
                Heading = mytable.Rows(i).Item(4).ToString
                Subject = mytable.Rows(i).Item(5).ToString
                Body = mytable.Rows(i).Item(6).ToString
                Status = mytable.Rows(i).Item(7).ToString

                strQuery = "Insert into tblTemplet (Groupp,Category,Templet,Heading,Subject,Body,Status) " & _
                    "values('" & Groupp + "','" & Category + "','" & Templet + "','" & Heading + "','" & Subject + "','" & Body + "','" & Status + "')"
                getSQLResultWithSQL(strQuery, False)


            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblUserLog in Id order. Position 0 is not copied, so the target assigns or omits its
    ''' own key.
    ''' </summary>
    Private Sub tblUserLog()

        Try


            mytable = getSQLResultStart("Select * from tblUserLog order by Id", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim ValradorId, UserName, Dated, Time1, Location, IP As String

                ValradorId = mytable.Rows(i).Item(1).ToString
                UserName = mytable.Rows(i).Item(2).ToString
                ' Only the date is parsed and reformatted. Time1 is copied as plain text.
                Dated = Format(CDate(mytable.Rows(i).Item(3).ToString), "dd-MMM-yy")
                Time1 = mytable.Rows(i).Item(4).ToString
                Location = mytable.Rows(i).Item(5).ToString
                IP = mytable.Rows(i).Item(6).ToString


                strQuery = "Insert into tblUserLog (ValradorId, UserName, Dated, Time1, Location, IP) " & _
                    "values('" & ValradorId + "','" & UserName + "','" & Dated + "','" & Time1 + "','" & Location + "','" & IP + "')"
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblTesting in Id order, taking positions 1 to 4 as plain text.
    ''' </summary>
    Private Sub tblTesting()

        Try


            mytable = getSQLResultStart("Select * from tblTesting order by Id", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim T1, T2, SerialNo, Registered As String

                T1 = mytable.Rows(i).Item(1).ToString
                T2 = mytable.Rows(i).Item(2).ToString
                SerialNo = mytable.Rows(i).Item(3).ToString
                Registered = mytable.Rows(i).Item(4).ToString


                strQuery = "Insert into tblTesting (T1,T2,SerialNo,Registered) " & _
                    "values('" & T1 + "','" & T2 + "','" & SerialNo + "','" & Registered + "')"
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblValradorId in Id order. The ID column of each insert is given a running number
    ''' kept in the shared Var1, not the source row's Id.
    ''' </summary>
    Private Sub tblValradorId()

        Try


            mytable = getSQLResultStart("Select * from tblValradorId order by Id", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim Dated, UserName, MobileNo, EmailId, ValradorId, Pin, Category, Post, Status As String


                ' Positions 0 to 5 fill the shared audit fields, and position 6 is not read. The
                ' locals pick up again at position 7.
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString

                Dated = Format(CDate(mytable.Rows(i).Item(7).ToString), "dd-MMM-yy")
                UserName = mytable.Rows(i).Item(8).ToString
                MobileNo = mytable.Rows(i).Item(9).ToString
                EmailId = mytable.Rows(i).Item(10).ToString
                ValradorId = mytable.Rows(i).Item(11).ToString
                Pin = mytable.Rows(i).Item(12).ToString
                Category = mytable.Rows(i).Item(13).ToString
                Post = mytable.Rows(i).Item(14).ToString
                Status = mytable.Rows(i).Item(15).ToString
                ' Val reads the leading number of whatever Var1 last held and adds one. If Var1
                ' still holds "A" from getXlFile, Val gives 0 and the IDs run 1, 2, 3. If it holds
                ' "7", they continue from 8.
                Var1 = Val(Var1) + 1
                strQuery = "Insert into tblValradorId (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Dated, UserName, MobileNo, EmailId, ValradorId, Pin, Category, Post, Status,ID) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Dated + "','" & UserName + "','" & MobileNo + "','" & EmailId + "','" & ValradorId + "','" & Pin + "','" & Category + "','" & Post + "','" & Status + "','" & Var1 + "')"
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblRenewal in SL order. Positions 0 to 7 fill the shared audit and branch fields,
    ''' position 8 is skipped, and three date columns are reformatted.
    ''' </summary>
    Private Sub tblRenewal()

        Try


            mytable = getSQLResultStart("Select * from tblRenewal order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim Dated, AccountNo, Organization, PaymentDetails, CurrentValidity, Amount, Validity As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                Branch = mytable.Rows(i).Item(6).ToString
                BranchCode = mytable.Rows(i).Item(7).ToString
                Dated = Format(CDate(mytable.Rows(i).Item(9).ToString), "dd-MMM-yy")
                AccountNo = mytable.Rows(i).Item(10).ToString
                Organization = mytable.Rows(i).Item(11).ToString
                ' Val keeps only the leading number, and the result is stored back as text.
                ' "12.50" becomes "12.5", "1,500" becomes "1", and a blank becomes "0".
                Amount = Val(mytable.Rows(i).Item(12).ToString)
                PaymentDetails = mytable.Rows(i).Item(13).ToString
                ' Both validity dates go through CDate. An empty value in either column stops the
                ' copy at this row.
                CurrentValidity = Format(CDate(mytable.Rows(i).Item(14).ToString), "dd-MMM-yy")
                Validity = Format(CDate(mytable.Rows(i).Item(15).ToString), "dd-MMM-yy")

                strQuery = "Insert into tblRenewal (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode, Dated,AccountNo,Organization,Amount,PaymentDetails,CurrentValidity,Validity) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + " ','" & Dated + "','" & AccountNo + "','" & Organization + "','" & Amount + "','" & PaymentDetails + "','" & CurrentValidity + "','" & Validity + "')"
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblScotting in Id order. Positions 0 to 37 map onto the insert columns in order, with
    ''' three dates parsed and reformatted.
    ''' </summary>
    Private Sub tblScotting()

        Try


            mytable = getSQLResultStart("Select * from tblScotting order by Id", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim Id, Dated, Company, Possibilities, Source, Services, Organization, NatureOfBusiness, Name, MobileNo, WhatsAppNo, Email As String
                Dim Address, City, LandMark, UsingSoftware, Software, Requirement, FutureScope, Demo, Conversation, Remarks, NeedFollowUp As String
                Dim NextDate, RefId, RefBy, Status, NoofFollowUp, CallDate, LandLineNo As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                ' Branch comes from position 7 and BranchCode from position 6, the reverse of
                ' tblRenewal and tblProductMaster.
                Branch = mytable.Rows(i).Item(7).ToString
                BranchCode = mytable.Rows(i).Item(6).ToString
                Id = mytable.Rows(i).Item(8).ToString
                Dated = Format(CDate(mytable.Rows(i).Item(9).ToString), "dd-MMM-yy")
                Company = mytable.Rows(i).Item(10).ToString
                Possibilities = mytable.Rows(i).Item(11).ToString
                Source = mytable.Rows(i).Item(12).ToString
                Services = mytable.Rows(i).Item(13).ToString
                Organization = mytable.Rows(i).Item(14).ToString
                NatureOfBusiness = mytable.Rows(i).Item(15).ToString
                Name = mytable.Rows(i).Item(16).ToString
                MobileNo = mytable.Rows(i).Item(17).ToString
                WhatsAppNo = mytable.Rows(i).Item(18).ToString
                Email = mytable.Rows(i).Item(19).ToString
                Address = mytable.Rows(i).Item(20).ToString
                City = mytable.Rows(i).Item(21).ToString
                LandMark = mytable.Rows(i).Item(22).ToString
                UsingSoftware = mytable.Rows(i).Item(23).ToString
                Software = mytable.Rows(i).Item(24).ToString
                Requirement = mytable.Rows(i).Item(25).ToString
                FutureScope = mytable.Rows(i).Item(26).ToString
                Demo = mytable.Rows(i).Item(27).ToString
                Conversation = mytable.Rows(i).Item(28).ToString
                Remarks = mytable.Rows(i).Item(29).ToString
                NeedFollowUp = mytable.Rows(i).Item(30).ToString
                ' NextDate and CallDate are parsed as well as Dated. A lead without a follow-up or
                ' call date therefore stops the copy at that row.
                NextDate = Format(CDate(mytable.Rows(i).Item(31).ToString), "dd-MMM-yy")
                RefId = mytable.Rows(i).Item(32).ToString
                RefBy = mytable.Rows(i).Item(33).ToString
                Status = mytable.Rows(i).Item(34).ToString
                NoofFollowUp = mytable.Rows(i).Item(35).ToString
                CallDate = Format(CDate(mytable.Rows(i).Item(36).ToString), "dd-MMM-yy")
                LandLineNo = mytable.Rows(i).Item(37).ToString


                strQuery = "Insert into tblScotting (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode, Id, Dated, Company, Possibilities, Source, Services, Organization, NatureOfBusiness, Name, MobileNo, WhatsAppNo, Email, Address, City, LandMark, UsingSoftware, Software, Requirement, FutureScope, Demo, Conversation, Remarks, NeedFollowUp, NextDate, RefId, RefBy, Status, NoofFollowUp, CallDate, LandLineNo) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + " ','" & Id + "','" & Dated + "','" & Company + "','" & Possibilities + "','" & Source + "','" & Services + "','" & Organization + "','" & NatureOfBusiness + "','" & Name + "','" & MobileNo + "','" & WhatsAppNo + "','" & Email + "','" & Address + "','" & City + "','" & LandMark + "','" & UsingSoftware + "','" & Software + "','" & Requirement + "','" & FutureScope + "','" & Demo + "','" & Conversation + "','" & Remarks + "','" & NeedFollowUp + "','" & NextDate + "','" & RefId + "','" & RefBy + "','" & Status + "','" & NoofFollowUp + "','" & CallDate + "','" & LandLineNo + "')"
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblRegistration in Id order. It uses none of the shared audit fields; positions 1 to
    ''' 25 go straight to the insert columns.
    ''' </summary>
    Private Sub tblRegistration()

        Try


            mytable = getSQLResultStart("Select * from tblRegistration order by Id", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim DealerCode, Product, CustomerId, AccountNo, RNo, ADate, VDate, SerialKey, FirmName, FProprietor, FAddress1, FAddress2 As String
                Dim FCity, FMobileNo1, FMobileNo2, FEmailId, FNature, FYear1, FYear2, MB, HDD, CPU, FNL, FCL, NoofCompany As String
                DealerCode = mytable.Rows(i).Item(1).ToString
                Product = mytable.Rows(i).Item(2).ToString
                CustomerId = mytable.Rows(i).Item(3).ToString
                AccountNo = mytable.Rows(i).Item(4).ToString
                RNo = mytable.Rows(i).Item(5).ToString
                ' Both registration dates must parse with CDate, or the copy stops here.
                ADate = Format(CDate(mytable.Rows(i).Item(6).ToString), "dd-MMM-yy")
                VDate = Format(CDate(mytable.Rows(i).Item(7).ToString), "dd-MMM-yy")
                SerialKey = mytable.Rows(i).Item(8).ToString
                FirmName = mytable.Rows(i).Item(9).ToString
                FProprietor = mytable.Rows(i).Item(10).ToString
                FAddress1 = mytable.Rows(i).Item(11).ToString
                FAddress2 = mytable.Rows(i).Item(12).ToString
                FCity = mytable.Rows(i).Item(13).ToString
                FMobileNo1 = mytable.Rows(i).Item(14).ToString
                FMobileNo2 = mytable.Rows(i).Item(15).ToString
                FEmailId = mytable.Rows(i).Item(16).ToString
                FNature = mytable.Rows(i).Item(17).ToString
                FYear1 = mytable.Rows(i).Item(18).ToString
                FYear2 = mytable.Rows(i).Item(19).ToString
                MB = mytable.Rows(i).Item(20).ToString
                HDD = mytable.Rows(i).Item(21).ToString
                CPU = mytable.Rows(i).Item(22).ToString
                FNL = mytable.Rows(i).Item(23).ToString
                FCL = mytable.Rows(i).Item(24).ToString
                NoofCompany = mytable.Rows(i).Item(25).ToString

                strQuery = "Insert into tblRegistration (DealerCode,Product,CustomerId,AccountNo,RNo,ADate,VDate,SerialKey,FirmName,FProprietor,FAddress1,FAddress2,FCity,FMobileNo1,FMobileNo2,FEmailId,FNature,FYear1,FYear2,MB,HDD,CPU,FNL,FCL,NoofCompany) " & _
                    "values('" & DealerCode + "','" & Product + "','" & CustomerId + "','" & AccountNo + "','" & RNo + "','" & ADate + "','" & VDate + "','" & SerialKey + "','" & FirmName + "','" & FProprietor + "','" & FAddress1 + "','" & FAddress2 + "','" & FCity + "','" & FMobileNo1 + "','" & FMobileNo2 + "','" & FEmailId + "','" & FNature + "','" & FYear1 + "','" & FYear2 + "','" & MB + "','" & HDD + "','" & CPU + "','" & FNL + "','" & FCL + "','" & NoofCompany + "')"
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Copies tblProductMaster in Id order. Positions 0 to 18 are read in sequence, and Version
    ''' comes from position 21.
    ''' </summary>
    Private Sub tblProductMaster()

        Try


            mytable = getSQLResultStart("Select * from tblProductMaster order by Id", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim Id, Name, GST, MRP, APPrice, CPPrice, APRenewal, CPRenewal, ServiceType, Version, OpeningDate, Status As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                Branch = mytable.Rows(i).Item(6).ToString
                BranchCode = mytable.Rows(i).Item(7).ToString
                Id = mytable.Rows(i).Item(8).ToString
                Name = mytable.Rows(i).Item(9).ToString
                GST = mytable.Rows(i).Item(10).ToString
                MRP = mytable.Rows(i).Item(11).ToString
                APPrice = mytable.Rows(i).Item(12).ToString
                CPPrice = mytable.Rows(i).Item(13).ToString
                APRenewal = mytable.Rows(i).Item(14).ToString
                CPRenewal = mytable.Rows(i).Item(15).ToString
                ServiceType = mytable.Rows(i).Item(16).ToString
                Status = mytable.Rows(i).Item(17).ToString
                ' OpeningDate is read from position 18 and must parse with CDate.
                OpeningDate = Format(CDate(mytable.Rows(i).Item(18).ToString), "dd-MMM-yy")
                Version = mytable.Rows(i).Item(21).ToString
                strQuery = "Insert into tblProductMaster (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode, Id, Name, GST, MRP, APPrice, CPPrice, APRenewal, CPRenewal, ServiceType,Status,OpeningDate,Version) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + " ','" & Id + "','" & Name + "','" & GST + "','" & MRP + "','" & APPrice + "','" & CPPrice + "','" & APRenewal + "','" & CPRenewal + "','" & ServiceType + "','" & Status + "','" & OpeningDate + "','" & Version + "')"
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblPartner in SL order. Position 6 fills BranchCode, positions 7 and 8 are skipped,
    ''' and the partner data starts at position 8 with PartnerCode.
    ''' </summary>
    Private Sub tblPartner()

        Try


            mytable = getSQLResultStart("Select * from tblPartner order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim PartnerCode, Category, ValradorId, Dated, Name, TradeName, Address, City, Pincode, District, State, MobileNo1, MobileNo2, WhatsAppNo, EmailId, Website, GSTNo, AadhaarNo, PANNo, BankName, BankBranch, AccountNo, IFSCode, RefId, RefBy, RefMobileNo, Remarks, FileURL, Status As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                ' Branch is not assigned in this routine, so the insert uses whatever the shared
                ' Branch field last held.
                BranchCode = mytable.Rows(i).Item(6).ToString
                PartnerCode = mytable.Rows(i).Item(8).ToString
                Category = mytable.Rows(i).Item(9).ToString
                ValradorId = mytable.Rows(i).Item(10).ToString
                Dated = Format(CDate(mytable.Rows(i).Item(11).ToString), "dd-MMM-yy")
                Name = mytable.Rows(i).Item(12).ToString
                TradeName = mytable.Rows(i).Item(13).ToString
                Address = mytable.Rows(i).Item(14).ToString
                City = mytable.Rows(i).Item(15).ToString
                Pincode = mytable.Rows(i).Item(16).ToString
                District = mytable.Rows(i).Item(17).ToString
                State = mytable.Rows(i).Item(18).ToString
                MobileNo1 = mytable.Rows(i).Item(19).ToString
                MobileNo2 = mytable.Rows(i).Item(20).ToString
                WhatsAppNo = mytable.Rows(i).Item(21).ToString
                EmailId = mytable.Rows(i).Item(22).ToString
                Website = mytable.Rows(i).Item(23).ToString
                GSTNo = mytable.Rows(i).Item(24).ToString
                AadhaarNo = mytable.Rows(i).Item(25).ToString
                PANNo = mytable.Rows(i).Item(26).ToString
                BankName = mytable.Rows(i).Item(27).ToString
                BankBranch = mytable.Rows(i).Item(28).ToString
                AccountNo = mytable.Rows(i).Item(29).ToString
                IFSCode = mytable.Rows(i).Item(30).ToString
                RefId = mytable.Rows(i).Item(31).ToString
                RefBy = mytable.Rows(i).Item(32).ToString
                RefMobileNo = mytable.Rows(i).Item(33).ToString
                Remarks = mytable.Rows(i).Item(34).ToString
                FileURL = mytable.Rows(i).Item(35).ToString
                Status = mytable.Rows(i).Item(36).ToString

                strQuery = "Insert into tblPartner (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode, PartnerCode,Category,ValradorId,Dated,Name,TradeName,Address,City,Pincode,District,State,MobileNo1,MobileNo2,WhatsAppNo,EmailId,Website,GSTNo,AadhaarNo,PANNo,BankName,BankBranch,AccountNo,IFSCode,RefId,RefBy,RefMobileNo,Remarks,FileURL,Status) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + " ','" & PartnerCode + "','" & Category + "','" & ValradorId + "','" & Dated + "','" & Name + "','" & TradeName + "','" & Address + "','" & City + "','" & Pincode + "','" & District + "','" & State + "','" & MobileNo1 + "','" & MobileNo2 + "','" & WhatsAppNo + "','" & EmailId + "','" & Website + "','" & GSTNo + "','" & AadhaarNo + "','" & PANNo + "','" & BankName + "','" & BankBranch + "','" & AccountNo + "','" & IFSCode + "','" & RefId + "','" & RefBy + "','" & RefMobileNo + "','" & Remarks + "','" & FileURL + "','" & Status + "')"
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Reads tblOrder in Id order, with the first eight positions going into locals.
    ''' </summary>
    Private Sub tblOrder()

        Try


            mytable = getSQLResultStart("Select * from tblOrder order by Id", False)
            For i = 0 To mytable.Rows.Count - 1
                ' Branch and BranchCode are locals here. They hide the shared fields, so reading
                ' an order row leaves those fields unchanged.
                Dim Customer, CustomerId, Branch, BranchCode, Dated, [Type], Remarks, Empolyee As String

                Customer = mytable.Rows(i).Item(0).ToString
                CustomerId = mytable.Rows(i).Item(1).ToString
                Dated = mytable.Rows(i).Item(2).ToString
                Branch = mytable.Rows(i).Item(3).ToString
                BranchCode = mytable.Rows(i).Item(4).ToString
                [Type] = mytable.Rows(i).Item(5).ToString
                Remarks = mytable.Rows(i).Item(6).ToString
                Empolyee = mytable.Rows(i).Item(7).ToString


                strQuery = "Insert into tblOrder (Id & "
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub



    ''' <summary>
    ''' Copies tblLeads in SL order. Position 6 fills BranchCode, position 7 is skipped, and the
    ''' lead data starts at position 8.
    ''' </summary>
    Private Sub tblLeads()

        Try
            mytable = getSQLResultStart("Select * from tblLeads order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim PartnerCode, Id, Dated, Name, TradeName, Address, MobileNo1, MobileNo2, Requirements, FileURL, Status As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                ' Branch is not assigned here, so the insert carries the shared Branch left by an
                ' earlier routine.
                BranchCode = mytable.Rows(i).Item(6).ToString
                Id = mytable.Rows(i).Item(8).ToString
                PartnerCode = mytable.Rows(i).Item(9).ToString
                Dated = Format(CDate(mytable.Rows(i).Item(10).ToString), "dd-MMM-yy")
                Name = mytable.Rows(i).Item(11).ToString
                TradeName = mytable.Rows(i).Item(12).ToString
                Address = mytable.Rows(i).Item(13).ToString
                MobileNo1 = mytable.Rows(i).Item(14).ToString
                MobileNo2 = mytable.Rows(i).Item(15).ToString
                Requirements = mytable.Rows(i).Item(16).ToString
                FileURL = mytable.Rows(i).Item(17).ToString
                Status = mytable.Rows(i).Item(18).ToString

                strQuery = "Insert into tblLeads (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode, PartnerCode,ID, Dated, Name,TradeName,Address,MobileNo1,MobileNo2,Requirements,FileURL,Status) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + " ','" & Id + "','" & PartnerCode + "','" & Dated + "','" & Name + "','" & TradeName + "','" & Address + "','" & MobileNo1 + "','" & MobileNo2 + "','" & Requirements + "','" & FileURL + "','" & Status + " ')"
                getSQLResultWithSQL(strQuery, False)
            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Copies tblLead in Id order, with three dates parsed and reformatted. Like tblScotting, it
    ''' takes Branch from position 7 and BranchCode from position 6.
    ''' </summary>
    Private Sub tblLead()

        Try


            mytable = getSQLResultStart("Select * from tblLead order by Id", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim SL, ID, Dated, Source, Services, Name, Organization, Address, City, MobileNo, WhatsAppNo, EmailId, Details, NextDate, RefId, RefBy, Status, NoofFollowUp, CallDate As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                Branch = mytable.Rows(i).Item(7).ToString
                BranchCode = mytable.Rows(i).Item(6).ToString
                ' SL is read from position 8 but is not part of the insert. ID comes from position
                ' 9.
                SL = mytable.Rows(i).Item(8).ToString
                ID = mytable.Rows(i).Item(9).ToString
                Dated = Format(CDate(mytable.Rows(i).Item(10).ToString), "dd-MMM-yy")
                Source = mytable.Rows(i).Item(11).ToString
                Services = mytable.Rows(i).Item(12).ToString
                Name = mytable.Rows(i).Item(13).ToString
                Organization = mytable.Rows(i).Item(14).ToString
                Address = mytable.Rows(i).Item(15).ToString
                City = mytable.Rows(i).Item(16).ToString
                MobileNo = mytable.Rows(i).Item(17).ToString
                WhatsAppNo = mytable.Rows(i).Item(18).ToString
                EmailId = mytable.Rows(i).Item(19).ToString
                Details = mytable.Rows(i).Item(20).ToString
                NextDate = Format(CDate(mytable.Rows(i).Item(21).ToString), "dd-MMM-yy")
                RefId = mytable.Rows(i).Item(22).ToString
                RefBy = mytable.Rows(i).Item(23).ToString
                Status = mytable.Rows(i).Item(24).ToString
                NoofFollowUp = mytable.Rows(i).Item(25).ToString
                CallDate = Format(CDate(mytable.Rows(i).Item(26).ToString), "dd-MMM-yy")
                strQuery = "Insert into tblLead (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode, ID, Dated, Source, Services, Name, Organization, Address, City, MobileNo, WhatsAppNo, EmailId, Details, NextDate, RefId, RefBy, Status, NoofFollowUp, CallDate) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + " ','" & ID + "','" & Dated + "','" & Source + "','" & Services + "','" & Name + "','" & Organization + "','" & Address + "','" & City + "','" & MobileNo + "','" & WhatsAppNo + "','" & EmailId + "','" & Details + "','" & NextDate + "','" & RefId + "','" & RefBy + "','" & Status + "','" & NoofFollowUp + "','" & CallDate + " ')"
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblWorkPlan in Id order. Positions 0 to 11 map in order onto the insert columns.
    ''' </summary>
    Private Sub tblWorkPlan()

        Try


            mytable = getSQLResultStart("Select * from tblWorkPlan order by Id", False)
            For i = 0 To mytable.Rows.Count - 1
                ' This local UserName hides the shared UserName that getXlFile writes into
                ' tblAdmission, so this copy never changes that value.
                Dim UserName As String
                Dim ID, Dated, Plan1, Status, Point As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                UserName = mytable.Rows(i).Item(6).ToString
                ID = mytable.Rows(i).Item(7).ToString
                Dated = Format(CDate(mytable.Rows(i).Item(8).ToString), "dd-MMM-yy")
                Plan1 = mytable.Rows(i).Item(9).ToString
                Status = mytable.Rows(i).Item(10).ToString
                Point = mytable.Rows(i).Item(11).ToString
                strQuery = "Insert into tblWorkPlan (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete,UserName, ID, Dated, Plan1, Status, Point) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & UserName + "','" & ID + "','" & Dated + "','" & Plan1 + "','" & Status + "','" & Point + " ')"
                getSQLResultWithSQL(strQuery, False)

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblLandlineNo in SL order. Positions 0 to 7 fill the shared audit and branch fields,
    ''' and position 8 is skipped.
    ''' </summary>
    Private Sub tblLandlineNo()

        Try


            mytable = getSQLResultStart("Select * from tblLandlineNo order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim ID, LandlineNo, Post, Category, Status As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                Branch = mytable.Rows(i).Item(6).ToString
                BranchCode = mytable.Rows(i).Item(7).ToString
                ' The record data starts at position 9. tblMobileNo, tblWhatsAppNo and tblEmailId
                ' use the same layout with a different contact column in position 10.
                ID = mytable.Rows(i).Item(9).ToString
                LandlineNo = mytable.Rows(i).Item(10).ToString
                Name = mytable.Rows(i).Item(11).ToString
                Post = mytable.Rows(i).Item(12).ToString
                Category = mytable.Rows(i).Item(13).ToString
                Status = mytable.Rows(i).Item(14).ToString
                strQuery = "Insert into tblLandlineNo (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode,ID, LandlineNo, Name, Post,Status,Category) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + "','" & ID + "','" & LandlineNo + "','" & Name + "','" & Post + "','" & Category + "','" & Status + "')"
                getSQLResultWithSQL(strQuery, False)
            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as tblLandlineNo, with a mobile number in position 10.
    ''' </summary>
    Private Sub tblMobileNo()

        Try


            mytable = getSQLResultStart("Select * from tblMobileNo order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim ID, MobileNo, Post, Category, Status As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                Branch = mytable.Rows(i).Item(6).ToString
                BranchCode = mytable.Rows(i).Item(7).ToString
                ID = mytable.Rows(i).Item(9).ToString
                MobileNo = mytable.Rows(i).Item(10).ToString
                Name = mytable.Rows(i).Item(11).ToString
                Post = mytable.Rows(i).Item(12).ToString
                Category = mytable.Rows(i).Item(13).ToString
                Status = mytable.Rows(i).Item(14).ToString
                strQuery = "Insert into tblMobileNo (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode,ID, MobileNo, Name, Post,Status,Category) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + "','" & ID + "','" & MobileNo + "','" & Name + "','" & Post + "','" & Category + "','" & Status + "')"
                getSQLResultWithSQL(strQuery, False)
            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as tblLandlineNo, with a WhatsApp number in position 10.
    ''' </summary>
    Private Sub tblWhatsAppNo()

        Try


            mytable = getSQLResultStart("Select * from tblWhatsAppNo order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim ID, WhatsAppNo, Post, Category, Status As String

                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                Branch = mytable.Rows(i).Item(6).ToString
                BranchCode = mytable.Rows(i).Item(7).ToString
                ID = mytable.Rows(i).Item(9).ToString
                WhatsAppNo = mytable.Rows(i).Item(10).ToString
                Name = mytable.Rows(i).Item(11).ToString
                Post = mytable.Rows(i).Item(12).ToString
                Category = mytable.Rows(i).Item(13).ToString
                Status = mytable.Rows(i).Item(14).ToString
                strQuery = "Insert into tblWhatsAppNo (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode,ID, WhatsAppNo, Name, Post,Status,Category) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + "','" & ID + "','" & WhatsAppNo + "','" & Name + "','" & Post + "','" & Category + "','" & Status + "')"
                getSQLResultWithSQL(strQuery, False)
            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as tblLandlineNo, with an e-mail address in position 10.
    ''' </summary>
    Private Sub tblEmailId()

        Try


            mytable = getSQLResultStart("Select * from tblEmailId order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim ID, EmailId, Post, Category, Status As String

                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                Branch = mytable.Rows(i).Item(6).ToString
                BranchCode = mytable.Rows(i).Item(7).ToString
                ID = mytable.Rows(i).Item(9).ToString
                EmailId = mytable.Rows(i).Item(10).ToString
                Name = mytable.Rows(i).Item(11).ToString
                Post = mytable.Rows(i).Item(12).ToString
                Category = mytable.Rows(i).Item(13).ToString
                Status = mytable.Rows(i).Item(14).ToString
                strQuery = "Insert into tblEmailId (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode,ID, EmailId, Name, Post,Status,Category) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + "','" & ID + "','" & EmailId + "','" & Name + "','" & Post + "','" & Category + "','" & Status + "')"
                getSQLResultWithSQL(strQuery, False)
            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblCustomerId in Id order. Positions 0 to 7 fill the shared fields, followed by Id, a
    ''' parsed date, Name and Organization.
    ''' </summary>
    Private Sub tblCustomerId()

        Try


            mytable = getSQLResultStart("Select * from tblCustomerId order by Id", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim Id, Dated, Organization As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                Branch = mytable.Rows(i).Item(6).ToString
                BranchCode = mytable.Rows(i).Item(7).ToString
                Id = mytable.Rows(i).Item(8).ToString
                Dated = Format(CDate(mytable.Rows(i).Item(9).ToString), "dd-MMM-yy")
                Name = mytable.Rows(i).Item(10).ToString
                Organization = mytable.Rows(i).Item(11).ToString

                strQuery = "Insert into tblCustomerId (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode,ID, Dated, Name, Organization) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + "','" & Id + "','" & Dated + " ','" & Name + "','" & Organization + " ')"
                getSQLResultWithSQL(strQuery, False)
            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblCashBook in SL order. Position 6 fills BranchCode and position 7 is skipped.
    ''' Branch is not part of this insert.
    ''' </summary>
    Private Sub tblCashBook()

        Try


            mytable = getSQLResultStart("Select * from tblCashBook order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                ' Groupp is a local here, so the shared Groupp used by the promotion routines
                ' keeps its value.
                Dim Id, Dated, Groupp, AccountNo, AccountName, PaymentAgainst, Mode, BankName, ChqNo, ChqDate, BankCharges, ChqReturn As String
                Dim Debit, Credit, Disc, Balance, AdjustInAccountNo, AdjustInBank, Remarks, Remarks2 As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                BranchCode = mytable.Rows(i).Item(6).ToString
                Id = mytable.Rows(i).Item(8).ToString
                Dated = Format(CDate(mytable.Rows(i).Item(9).ToString), "dd-MMM-yy")
                Groupp = mytable.Rows(i).Item(10).ToString
                AccountNo = mytable.Rows(i).Item(11).ToString
                AccountName = mytable.Rows(i).Item(12).ToString
                PaymentAgainst = mytable.Rows(i).Item(13).ToString
                Mode = mytable.Rows(i).Item(14).ToString
                BankName = mytable.Rows(i).Item(15).ToString
                ChqNo = mytable.Rows(i).Item(16).ToString
                ' ChqDate is copied as raw text, while Dated is parsed and reformatted.
                ChqDate = mytable.Rows(i).Item(17).ToString
                ' BankCharges and Disc go through Val, so a blank becomes "0" and "25.50" becomes
                ' "25.5". Debit, Credit and Balance are copied unchanged.
                BankCharges = Val(mytable.Rows(i).Item(18).ToString)
                ChqReturn = mytable.Rows(i).Item(19).ToString
                Debit = mytable.Rows(i).Item(20).ToString
                Credit = mytable.Rows(i).Item(21).ToString
                Disc = Val(mytable.Rows(i).Item(22).ToString)
                Balance = mytable.Rows(i).Item(23).ToString
                AdjustInAccountNo = mytable.Rows(i).Item(24).ToString
                AdjustInBank = mytable.Rows(i).Item(25).ToString
                Remarks = mytable.Rows(i).Item(26).ToString
                Remarks2 = mytable.Rows(i).Item(27).ToString

                strQuery = "Insert into tblCashBook (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, BranchCode,ID, Dated, Groupp, AccountNo, AccountName, PaymentAgainst, Mode, BankName, ChqNo, ChqDate, BankCharges, ChqReturn, Debit, Credit, Disc, Balance, AdjustInAccountNo, AdjustInBank, Remarks, Remarks2) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & BranchCode + "','" & Id + "','" & Dated + " ','" & Groupp + "','" & AccountNo + " ','" & AccountName + "','" & PaymentAgainst + "','" & Mode + "','" & BankName + "','" & ChqNo + "','" & ChqDate + "','" & BankCharges + "','" & ChqReturn + "','" & Debit + "','" & Credit + "','" & Disc + "','" & Balance + "','" & AdjustInAccountNo + "','" & AdjustInBank + "','" & Remarks + "','" & Remarks2 + "')"
                getSQLResultWithSQL(strQuery, False)
            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblCall in SL order. Time1 goes in as text, and Call1 supplies the Call column.
    ''' </summary>
    Private Sub tblCall()

        Try


            mytable = getSQLResultStart("Select * from tblCall order by SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim ID, Dated, Time1, Call1, Category, RefId, Organization, MobileNo, Name, Conversation, NextDate, Status As String
                ' Only positions 0 to 3 are read into shared fields. ValradorIdDelete,
                ' UserNameDelete, Branch and BranchCode keep their last values for the insert.
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString

                ID = mytable.Rows(i).Item(5).ToString
                Dated = Format(CDate(mytable.Rows(i).Item(6).ToString), "dd-MMM-yy")
                Time1 = mytable.Rows(i).Item(7).ToString
                Call1 = mytable.Rows(i).Item(8).ToString
                Category = mytable.Rows(i).Item(9).ToString
                RefId = mytable.Rows(i).Item(10).ToString
                Organization = mytable.Rows(i).Item(11).ToString
                MobileNo = mytable.Rows(i).Item(12).ToString
                Name = mytable.Rows(i).Item(13).ToString
                Conversation = mytable.Rows(i).Item(14).ToString
                NextDate = Format(CDate(mytable.Rows(i).Item(15).ToString), "dd-MMM-yy")
                Status = mytable.Rows(i).Item(16).ToString
                strQuery = "Insert into tblCall (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode,ID, Dated, Time1, Call, Category, RefId, Organization, MobileNo, Name, Conversation, NextDate, Status) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + "','" & ID + "', '" & Dated + "','" & Time1 + "','" & Call1 + "', '" & Category + "','" & RefId + "', '" & Organization + "', '" & MobileNo + "', '" & Name + "', '" & Conversation + "', '" & NextDate + "','" & Status + "')"
                getSQLResultWithSQL(strQuery, False)
            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies tblAccountOpening with no ordering, so rows arrive in whatever order the server
    ''' returns them.
    ''' </summary>
    Private Sub AccountOpening()
        Try
            mytable = getSQLResultStart("Select * from tblAccountOpening", False)
            For i = 0 To mytable.Rows.Count - 1
                Dim Code, Name, AccountNo, Dated, Organization, Address, City, ProductId, ProductName, ServiceType, RenewalCharge, EndValidity, Description, CPCode, CPName, Status As String
                ValradorIdNew = mytable.Rows(i).Item(0).ToString
                UserNameNew = mytable.Rows(i).Item(1).ToString
                ValradorIdUpdate = mytable.Rows(i).Item(2).ToString
                UserNameUpdate = mytable.Rows(i).Item(3).ToString
                ValradorIdDelete = mytable.Rows(i).Item(4).ToString
                UserNameDelete = mytable.Rows(i).Item(5).ToString
                Branch = mytable.Rows(i).Item(6).ToString
                BranchCode = mytable.Rows(i).Item(7).ToString
                Code = mytable.Rows(i).Item(8).ToString
                Name = mytable.Rows(i).Item(9).ToString
                AccountNo = mytable.Rows(i).Item(10).ToString
                Dated = Format(CDate(mytable.Rows(i).Item(11).ToString), "dd-MMM-yy")
                Organization = mytable.Rows(i).Item(12).ToString
                Address = mytable.Rows(i).Item(13).ToString
                City = mytable.Rows(i).Item(14).ToString
                ProductId = mytable.Rows(i).Item(15).ToString
                ProductName = mytable.Rows(i).Item(16).ToString
                ServiceType = mytable.Rows(i).Item(17).ToString
                RenewalCharge = mytable.Rows(i).Item(18).ToString
                EndValidity = Format(CDate(mytable.Rows(i).Item(19).ToString), "dd-MMM-yy")
                Description = mytable.Rows(i).Item(20).ToString
                CPCode = mytable.Rows(i).Item(21).ToString
                CPName = mytable.Rows(i).Item(22).ToString
                Status = mytable.Rows(i).Item(23).ToString
                ' Several locals feed differently named columns: Code goes to CustomerId, Name to
                ' CustomerName, EndValidity to Validity and CPCode to CPID.
                strQuery = "Insert into tblAccountOpening (ValradorIdNew, UserNameNew, ValradorIdUpdate, UserNameUpdate, ValradorIdDelete, UserNameDelete, Branch, BranchCode,CustomerId, CustomerName, AccountNo,Dated, Organization, Address, City, ProductId, ProductName, ServiceType, RenewalCharge, Validity, Description, CPID, CPName, Status) " & _
                    "values('" & ValradorIdNew + "', '" + UserNameNew + " ','" & ValradorIdUpdate + "','" & UserNameUpdate + "','" & ValradorIdDelete + "','" & UserNameDelete + "','" & Branch + "','" & BranchCode + "','" & Code + "','" & Name + "','" & AccountNo + "','" & Dated + "','" & Organization + "','" & Address + "','" & City + "','" & ProductId + "','" & ProductName + "','" & ServiceType + "','" & RenewalCharge + "','" & EndValidity + "','" & Description + "','" & CPCode + "','" & CPName + "','" & Status + "')"
                getSQLResultWithSQL(strQuery, False)
            Next


        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Copies tblGroupMaster with no ordering and no Try block. Any error here reaches the caller
    ''' instead of a message box.
    ''' </summary>
    Private Sub GroupMaster()
        mytable = getSQLResultStart("Select * from tblGroupMaster", False)
        For i = 0 To mytable.Rows.Count - 1
            Dim CDr, CCr, ODr, OCr, Groupp, Name, Status, SL As String

            SL = mytable.Rows(i).Item(0).ToString
            Name = mytable.Rows(i).Item(1).ToString
            Groupp = mytable.Rows(i).Item(2).ToString
            Status = mytable.Rows(i).Item(3).ToString
            CDr = mytable.Rows(i).Item(4).ToString
            CCr = mytable.Rows(i).Item(5).ToString
            ODr = mytable.Rows(i).Item(6).ToString
            OCr = mytable.Rows(i).Item(7).ToString
            ' Blank balance columns become "0", so the four debit and credit values are never
            ' empty in the insert.
            If CDr = "" Then CDr = "0"
            If CCr = "" Then CCr = "0"
            If ODr = "" Then ODr = "0"
            If OCr = "" Then OCr = "0"
            ' SL is written without quotes, so it goes in as a bare literal while every other
            ' value is quoted text.
            strQuery = "Insert into tblGroupMaster (SL,Name,Groupp,Status,CDr,CCr,ODr,OCr) " & _
                "values(" & SL + ",'" & Name + "','" & Groupp + "','" & Status + "','" & CDr + "','" & CCr + "','" & ODr + "','" & OCr + "')"
            getSQLResultWithSQL(strQuery, False)


        Next
    End Sub

End Class
