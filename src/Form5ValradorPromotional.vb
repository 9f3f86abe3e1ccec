' Runs ad hoc SQL against the promotional database, shows or exports the result, and loads contact
' rows from an Excel workbook into tblPromotional01. An import starts in a button handler, which
' opens a file dialog, stores the path in strDestination and sets the sheet to Sheet1. A reader
' then walks the used range through Excel automation, normalises phone numbers and issues at most
' one insert or update per row. The shared Var1 serves both as scratch text and as the new Id, so
' the order of steps in the readers matters. Excel processes that appear during an import are
' ended afterwards by comparing them against a snapshot taken before automation starts.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Public Class Form5ValradorPromotional
    ''' <summary>
    ''' Path picked in the file dialog; both import paths write it, and both readers check it is not
    ''' empty before opening the workbook.
    ''' </summary>
    Dim strDestination As String
    ''' <summary>
    ''' Snapshot of EXCEL processes taken just before automation starts; KillExcelProcess spares
    ''' every process listed in it.
    ''' </summary>
    Dim existingExcel As Process() = {}
    Dim ValradorIdNew As String
    Dim UserNameNew As String
    Dim ValradorIdUpdate As String
    Dim UserNameUpdate As String
    Dim ValradorIdDelete As String
    Dim UserNameDelete As String
    Dim Branch As String
    Dim BranchCode As String

    ''' <summary>
    ''' Clears the status label and puts the cursor in the query box so a statement can be typed at
    ''' once.
    ''' </summary>
    Private Sub Form5ValradorPromotional_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        txtQuery.Focus()
    End Sub

    ''' <summary>
    ''' Runs the query box text through getSQLResultWithSQLPromotional; the success text appears
    ''' only when that call returns an object, and any exception is shown in a message box instead.
    ''' An empty box does nothing.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If txtQuery.Text <> "" Then
            Try
                If getSQLResultWithSQLPromotional(txtQuery.Text, False) IsNot Nothing Then lblMsg.Text = "Update  Successfully."
            Catch ex As Exception
                MsgBox(ex.Message())
            Finally
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Bound to cmdUpdate; the previous status is cleared whenever focus reaches the Update button,
    ''' including when Enter is pressed in the query box.
    ''' </summary>
    Private Sub cmdSubmit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.GotFocus
        lblMsg.Text = ""
    End Sub

    Private Sub txtQuery_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuery.GotFocus
        lblMsg.Text = ""
    End Sub

    ''' <summary>
    ''' Enter only moves focus to Update, which clears the label through its GotFocus handler; the
    ''' statement runs only when the button is then activated.
    ''' </summary>
    Private Sub txtQuery_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuery.KeyDown
        If e.KeyCode = Keys.Enter Then cmdUpdate.Focus()
    End Sub

    ''' <summary>
    ''' When ExitAlert holds the text True, MsgExitWindow comes first and the form closes only if
    ''' Answer equals Yes; any other ExitAlert value closes the form at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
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

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txtQuery.Text = ""
        txtQuery.Focus()
    End Sub

    ''' <summary>
    ''' An empty query box is ignored, so fillgrid never runs an empty statement.
    ''' </summary>
    Private Sub cmdGridView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridView.Click
        If txtQuery.Text = "" Then
            Exit Sub
        End If
        fillgrid()
    End Sub

    ''' <summary>
    ''' Binds the query result to the grid through the shared mytable1, then sizes the columns with
    ''' SetGridColWidth and makes the grid read-only and visible. Any exception is reported in a
    ''' message box.
    ''' </summary>
    Private Sub fillgrid()
        Try

            mytable1 = getSQLResultWithSQLPromotional(txtQuery.Text, False)
            gridView.DataSource = mytable1
            ' Width list passed to SetGridColWidth together with the table and the grid; every
            ' entry is 100.
            Dim colWidth() As Integer = New Integer() {100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable1, gridView, colWidth, "Ralridex")
            gridView.ReadOnly = True
            gridView.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a fresh DataTable directly with a SqlDataAdapter rather than the shared helper, writes
    ''' it with ExportToExcelNew to a timestamped file, then opens that file with its associated
    ''' program.
    ''' </summary>
    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click

        Dim dt As DataTable
        Dim Sda As SqlDataAdapter

        ' Timestamp used in the file name; hyphens take the place of time separators because
        ' colons are not allowed in Windows file names.
        Var1 = Format(Now, "dd-MMM-yy hh-mm-ss")
        dt = New DataTable
        Try
            ' State 0 is ConnectionState.Closed, so the connection is opened only then; the
            ' Finally closes it on every path, including the early Exit Sub after an error.
            If conSoftSQLPromotional.State = 0 Then conSoftSQLPromotional.Open()
            Sda = New SqlDataAdapter(txtQuery.Text, conSoftSQLPromotional)
            Sda.Fill(dt)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        Finally
            conSoftSQLPromotional.Close()
        End Try

        ' ExcelFileName is set before ExportToExcelNew and reused by Process.Start below, so both
        ' refer to the same path under AppPath\Export.
        ExcelFileName = AppPath + "\Export\Excel data on " + Var1 + ".xlsx"

        ExportToExcelNew(dt)

        lblMsg.Text = "Export successfully."

        System.Diagnostics.Process.Start(ExcelFileName)

    End Sub

    ''' <summary>
    ''' The label reports a connection whenever StartingConnectionSQL returns without throwing.
    ''' </summary>
    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click
        StartingConnectionSQL()
        lblMsg.Text = "Conneced."

    End Sub

    ''' <summary>
    ''' Lets the user pick a workbook and hands it to getXlFile. The dialog result is not checked;
    ''' cancelling leaves FileName empty, which stops the import before any Excel work. This path
    ''' always reads Sheet1.
    ''' </summary>
    Private Sub ImportExcel()
        txtExcelPath.Text = ""
        txtExcelSheetName.Text = ""
        With OpenFileDialog1
            .Filter = "Excel Office|*.xls;*.xlsx"
            .FileName = ""
            .ShowDialog()
            strDestination = .FileName
            txtExcelPath.Text = .FileName
        End With

        ' ListView1 is reset to an empty detail view on every call, even when no file is chosen.
        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Clear()
            .Items.Clear()
        End With

        If txtExcelPath.Text = "" Then Exit Sub
        txtExcelSheetName.Text = "Sheet1"
        getXlFile()

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, for example it's
    ''' becomes it''s.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Reads the sheet from row 2 onward, treating row 1 as headers, and maps columns 1 to 22 to
    ''' fields in a fixed order. It normalises WhatsApp and the four phone numbers, then inserts a
    ''' row into tblPromotional01 unless Phone1 is already present. Excel is closed after the loop,
    ''' and the database connection is closed in Finally.
    ''' </summary>
    Private Sub getXlFile()

        Try
            Dim Email As String
            Dim EmailId As String
            Dim Address As String
            Dim Category As String
            Dim District As String
            Dim City As String
            Dim State As String
            Dim Pincode As String
            Dim Name As String
            Dim Organization As String
            Dim Latitude As String
            Dim Longitude As String
            Dim URL As String
            Dim Phone1 As String
            Dim Phone2 As String
            Dim Phone3 As String
            Dim Phone4 As String
            Dim Landline1 As String
            Dim Locality As String
            Dim Source As String
            Dim Website As String
            Dim WhatsApp As String
            Dim SubCategory As String

            Dim arrXL(100) As String

            If strDestination <> "" And txtExcelSheetName.Text <> "" Then


                ' Taken before ApplicationClass is created, so the instance started here is
                ' missing from the snapshot and KillExcelProcess will end it.
                existingExcel = Process.GetProcessesByName("EXCEL")
                Dim xlApp As New Excel.ApplicationClass
                Dim Workbook As Excel.Workbook
                Dim WorkSheet As Excel.Worksheet

                '****************** Open Excel File for operation *******************


                Workbook = xlApp.Workbooks.Open(strDestination)
                WorkSheet = Workbook.Worksheets.Item(txtExcelSheetName.Text)

                '********************** Find the last Row ****************
                Dim rng As Excel.Range = WorkSheet.UsedRange

                ' An empty sheet's UsedRange still reports one cell, so a sheet holding only a
                ' header row passes these checks and runs the loop zero times.
                If rng.Columns.Count > 0 Then
                    If rng.Rows.Count > 0 Then

                        afterHeaderColumnCount = rng.Columns.Count

                        rowCountExcel = rng.Rows.Count

                        ' Cells is relative to the used range, so column 1 here is the first used
                        ' column, which is not column A if leading columns are blank.
                        For lngrow As Integer = 2 To rng.Rows.Count

                            ' Category, SubCategory, District and State are stored upper-cased,
                            ' while other fields keep their case. The text property is the cell's
                            ' displayed text, so a phone number stored as a number arrives in
                            ' whatever format the cell shows.
                            Category = UCase(rng.Cells(lngrow, 1).text)
                            SubCategory = UCase(rng.Cells(lngrow, 2).text)
                            Name = rng.Cells(lngrow, 3).text
                            Organization = rng.Cells(lngrow, 4).text
                            Address = rng.Cells(lngrow, 5).text
                            Locality = rng.Cells(lngrow, 6).text
                            City = rng.Cells(lngrow, 7).text
                            District = UCase(rng.Cells(lngrow, 8).text)
                            State = UCase(rng.Cells(lngrow, 9).text)
                            Pincode = rng.Cells(lngrow, 10).text
                            EmailId = rng.Cells(lngrow, 11).text
                            Website = rng.Cells(lngrow, 12).text
                            WhatsApp = rng.Cells(lngrow, 13).text
                            Phone1 = rng.Cells(lngrow, 14).text
                            Phone2 = rng.Cells(lngrow, 15).text
                            Phone3 = rng.Cells(lngrow, 16).text
                            Phone4 = rng.Cells(lngrow, 17).text
                            Landline1 = rng.Cells(lngrow, 18).text
                            Latitude = rng.Cells(lngrow, 19).text
                            Longitude = rng.Cells(lngrow, 20).text
                            URL = rng.Cells(lngrow, 21).text
                            Source = rng.Cells(lngrow, 22).text

                            ' Email flag is Y when any email text is present and N otherwise; the
                            ' address itself is not checked.
                            If EmailId = "" Then Email = "N" Else Email = "Y"


                            ' Normalises to a 91-prefixed form. 09876543210 has length 11 and a
                            ' leading 0, so it becomes 9876543210 and then 919876543210. A
                            ' 10-digit number gains 91 directly, and a 12-digit value is left
                            ' alone. Any other length also gains 91, so 98765432101 becomes 13
                            ' digits. Var1 is overwritten here as scratch.
                            If WhatsApp <> "" Then
                                If WhatsApp.Length = "11" Then
                                    Var1 = Mid(WhatsApp, 1, 1)
                                    ' Mid with a length past the end returns the rest of the
                                    ' string, so only the first character is dropped.
                                    If Var1 = "0" Then WhatsApp = Mid(WhatsApp, 2, WhatsApp.Length)
                                End If
                                If WhatsApp.Length <> "12" Then WhatsApp = "91" & WhatsApp
                            End If


                            ' Same rule as WhatsApp, applied to each phone column in turn.
                            If Phone1 <> "" Then
                                If Phone1.Length = "11" Then
                                    Var1 = Mid(Phone1, 1, 1)
                                    If Var1 = "0" Then Phone1 = Mid(Phone1, 2, Phone1.Length)
                                End If
                                If Phone1.Length <> "12" Then Phone1 = "91" & Phone1
                            End If

                            If Phone2 <> "" Then
                                If Phone2.Length = "11" Then
                                    Var1 = Mid(Phone2, 1, 1)
                                    If Var1 = "0" Then Phone2 = Mid(Phone2, 2, Phone2.Length)
                                End If
                                If Phone2.Length <> "12" Then Phone2 = "91" & Phone2
                            End If

                            If Phone3 <> "" Then
                                If Phone3.Length = "11" Then
                                    Var1 = Mid(Phone3, 1, 1)
                                    If Var1 = "0" Then Phone3 = Mid(Phone3, 2, Phone3.Length)
                                End If
                                If Phone3.Length <> "12" Then Phone3 = "91" & Phone3
                            End If

                            If Phone4 <> "" Then
                                If Phone4.Length = "11" Then
                                    Var1 = Mid(Phone4, 1, 1)
                                    If Var1 = "0" Then Phone4 = Mid(Phone4, 2, Phone4.Length)
                                End If
                                If Phone4.Length <> "12" Then Phone4 = "91" & Phone4
                            End If

                            ' The row is inserted only when isidexistSQLPromotional does not
                            ' return True for Phone1. Phone2 to Phone4 and the other columns are
                            ' not compared. An empty Phone1 is not looked up, so such rows are kept.
                            If Phone1 = "" OrElse Not isidexistSQLPromotional("select count(Name) from tblPromotional01 where  Phone1 = '" & SqlText(Phone1) & "' ") = True Then

                                Dim WA1 As String
                                Dim WA2 As String
                                Dim WA3 As String
                                Dim WA4 As String
                                ' These flags fill the P1 to P4 columns: Y when the phone is not
                                ' empty after normalisation.
                                If Phone1 = "" Then WA1 = "N" Else WA1 = "Y"
                                If Phone2 = "" Then WA2 = "N" Else WA2 = "Y"
                                If Phone3 = "" Then WA3 = "N" Else WA3 = "Y"
                                If Phone4 = "" Then WA4 = "N" Else WA4 = "Y"

                                ' Must run after the phone blocks, which also write Var1, and just
                                ' before the insert text is built, because the Id is read from
                                ' Var1 there.
                                AutoCodeId()

                                ' The column list and the value list are positional, so keep both
                                ' in the same order when adding a column. Id comes from Var1, and
                                ' Email and the P flags are fixed Y or N values, so only cell text
                                ' passes through SqlText.
                                strQuery = "Insert into tblPromotional01(Id, Category, SubCategory, Name, Organization, Address, Locality, City, District, State, Pincode, EmailId,Email, Website,WhatsApp,Phone1, Phone2, Phone3, Phone4, Landline1, Latitude, Longitude, URL, Source,P1,P2,P3,P4) values('" _
                                                    & Var1 & "','" _
                                                    & SqlText(Category) & "','" _
                                                    & SqlText(SubCategory) & "','" _
                                                    & SqlText(Name) & "','" _
                                                    & SqlText(Organization) & "','" _
                                                    & SqlText(Address) & "','" _
                                                    & SqlText(Locality) & "','" _
                                                    & SqlText(City) & "','" _
                                                    & SqlText(District) & "','" _
                                                    & SqlText(State) & "','" _
                                                    & SqlText(Pincode) & "','" _
                                                    & SqlText(EmailId) & "','" _
                                                    & Email & "','" _
                                                    & SqlText(Website) & "','" _
                                                    & SqlText(WhatsApp) & "','" _
                                                    & SqlText(Phone1) & "','" _
                                                    & SqlText(Phone2) & "','" _
                                                    & SqlText(Phone3) & "','" _
                                                    & SqlText(Phone4) & "','" _
                                                    & SqlText(Landline1) & "','" _
                                                    & SqlText(Latitude) & "','" _
                                                    & SqlText(Longitude) & "','" _
                                                    & SqlText(URL) & "','" _
                                                    & SqlText(Source) & "','" _
                                                    & WA1 & "','" _
                                                    & WA2 & "','" _
                                                    & WA3 & "','" _
                                                    & WA4 & "')"

                                ' The result is discarded. If this call throws, the Catch ends the
                                ' import and the rows already inserted stay in the table.
                                getSQLResultWithSQLPromotional(strQuery, False)

                            End If

                        Next
                        ' Reached only when the loop finishes. The workbook is closed and Excel
                        ' quit before any EXCEL process missing from the snapshot is ended.
                        Workbook.Close()
                        xlApp.Quit()
                        KillExcelProcess()
                        lblMsg.Text = "Imported"
                    End If
                End If
            Else
                MessageBox.Show("Pls. input correct attributes", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ' Err.Description carries the same exception as ex here.
            MsgBox(Err.Description)
        Finally
            ' Closes the shared connection whether or not the import succeeded.
            conSoftSQLPromotional.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Next Id is one more than Max(Id), zero-padded to 12 digits: a maximum of 000000000041 gives
    ''' 42 and then 000000000042. An empty or non-numeric maximum makes Val return 0, so the Id
    ''' becomes 000000000001. The result is left in Var1 for the caller.
    ''' </summary>
    Private Sub AutoCodeId()
        mytable = getSQLResultWithSQLPromotional("Select Max(Id) from tblPromotional01", False)

        Var1 = Format(CInt(Val(Val(mytable.Rows(0).Item(0).ToString) + 1)), "000000000000")
    End Sub

    ''' <summary>
    ''' Ends every EXCEL process whose Id is not in existingExcel; any error, such as a process that
    ''' has already exited, is swallowed.
    ''' </summary>
    Private Sub KillExcelProcess()
        'if the process is for excel processing
        Dim myProcess As Process
        Dim myProcesses As Process()
        Dim ex As Exception

        Try
            ' This ends the processes named EXCEL that weren't running before the import began.
            myProcesses = Process.GetProcessesByName("EXCEL")
            'loop through the excel processes started since and kill them
            For Each myProcess In myProcesses
                ' FindIndex returns -1 when no snapshot entry shares the Id, so only processes
                ' that started after the snapshot are killed.
                If Array.FindIndex(existingExcel, Function(x) x.Id = myProcess.Id) < 0 Then myProcess.Kill()
            Next
        Catch ex
        End Try
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        lblMsg.Text = ""
        ImportExcel()
    End Sub

    ''' <summary>
    ''' The label is set after ImportExcelWhatsApp returns, even when no file was chosen or the
    ''' import failed.
    ''' </summary>
    Private Sub cmdWhatsApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWhatsApp.Click
        lblMsg.Text = ""
        ImportExcelWhatsApp()
        lblMsg.Text = "WhatsApp Imported"
    End Sub

    ''' <summary>
    ''' Same picker flow as ImportExcel but hands the file to getXlFileWhatsApp; cancelling leaves
    ''' the path empty and stops before Excel is started.
    ''' </summary>
    Private Sub ImportExcelWhatsApp()
        txtExcelPath.Text = ""
        txtExcelSheetName.Text = ""
        With OpenFileDialog1
            .Filter = "Excel Office|*.xls;*.xlsx"
            .FileName = ""
            .ShowDialog()
            strDestination = .FileName
            txtExcelPath.Text = .FileName
        End With

        With ListView1
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Clear()
            .Items.Clear()
        End With

        If txtExcelPath.Text = "" Then Exit Sub
        txtExcelSheetName.Text = "Sheet1"
        getXlFileWhatsApp()
    End Sub

    ''' <summary>
    ''' Reads a single column of numbers from the sheet, row 2 onward, normalises each one like the
    ''' main import and flags existing rows; no row is inserted here. The flags set are WA1 to WA4,
    ''' while the main import writes P1 to P4.
    ''' </summary>
    Private Sub getXlFileWhatsApp()

        Try

            Dim Phone1 As String
            Dim arrXL(100) As String

            If strDestination <> "" And txtExcelSheetName.Text <> "" Then


                existingExcel = Process.GetProcessesByName("EXCEL")
                Dim xlApp As New Excel.ApplicationClass
                Dim Workbook As Excel.Workbook
                Dim WorkSheet As Excel.Worksheet

                '****************** Open Excel File for operation *******************


                Workbook = xlApp.Workbooks.Open(strDestination)
                WorkSheet = Workbook.Worksheets.Item(txtExcelSheetName.Text)

                Dim rng As Excel.Range = WorkSheet.UsedRange

                If rng.Columns.Count > 0 Then
                    If rng.Rows.Count > 0 Then

                        afterHeaderColumnCount = rng.Columns.Count

                        rowCountExcel = rng.Rows.Count

                        For lngrow As Integer = 2 To rng.Rows.Count

                            ' UCase has no effect on digits. The value then goes through the same
                            ' 91-prefix normalisation so it compares equal to stored numbers, for
                            ' example 09876543210 matches a stored 919876543210.
                            Phone1 = UCase(rng.Cells(lngrow, 1).text)

                            If Phone1 <> "" Then
                                If Phone1.Length = "11" Then
                                    Var1 = Mid(Phone1, 1, 1)
                                    If Var1 = "0" Then Phone1 = Mid(Phone1, 2, Phone1.Length)
                                End If
                                If Phone1.Length <> "12" Then Phone1 = "91" & Phone1
                            End If


                            ' Each listed number marks at most one column. Phone1 is tried first,
                            ' then Phone2, Phone3 and Phone4, and the first column that matches
                            ' gets its flag. The Update changes every row holding that number in
                            ' that column. An empty cell is no number and marks nothing.
                            If Phone1 = "" Then
                            ElseIf isidexistSQLPromotional("select count(Phone1) from tblPromotional01 where  Phone1 = '" & SqlText(Phone1) & "' ") = True Then
                                getSQLResultWithSQLPromotional("Update tblPromotional01 set WA1='Y' where Phone1='" & SqlText(Phone1) & "'", False)
                            ElseIf isidexistSQLPromotional("select count(Phone2) from tblPromotional01 where  Phone2 = '" & SqlText(Phone1) & "' ") = True Then
                                getSQLResultWithSQLPromotional("Update tblPromotional01 set WA2='Y' where Phone2='" & SqlText(Phone1) & "'", False)
                            ElseIf isidexistSQLPromotional("select count(Phone3) from tblPromotional01 where  Phone3 = '" & SqlText(Phone1) & "' ") = True Then
                                getSQLResultWithSQLPromotional("Update tblPromotional01 set WA3='Y' where Phone3='" & SqlText(Phone1) & "'", False)
                            ElseIf isidexistSQLPromotional("select count(Phone4) from tblPromotional01 where  Phone4 = '" & SqlText(Phone1) & "' ") = True Then
                                getSQLResultWithSQLPromotional("Update tblPromotional01 set WA4='Y' where Phone4='" & SqlText(Phone1) & "'", False)
                            End If

                        Next
                        ' Excel is closed only when the loop completes; the status text for this
                        ' path is set by cmdWhatsApp_Click.
                        Workbook.Close()
                        xlApp.Quit()
                        KillExcelProcess()
                    End If
                End If
            Else
                MessageBox.Show("Pls. input correct attributes", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            ' Closes the shared connection on every path.
            conSoftSQLPromotional.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads tblReports ordered by T1 into a DataSet table named QryReports and binds it to the
    ''' first table of a CryTestForSQL report. It then shows the report in a new frmReport viewer
    ''' and sends it to the printer. The adapter's Fill opens a closed connection itself and closes
    ''' it again afterwards.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            Dim SrnoReportTable As CrystalDecisions.CrystalReports.Engine.ReportDocument
            SrnoReportTable = New CryTestForSQL
            Dim F1 As frmReport = New frmReport()

            strQuery1 = "SELECT * FROM  tblReports order by T1"

            Dim QryReportPrint As DataSet = New DataSet

            reportSQL = New SqlClient.SqlDataAdapter(strQuery1, conSoftSQLPromotional)

            reportSQL.Fill(QryReportPrint, "QryReports")
            reportSQL.Dispose()
            QryReportPrint.Dispose()
            SrnoReportTable.Database.Tables(0).SetDataSource(QryReportPrint)
            F1.CRV1.ReportSource = SrnoReportTable
            F1.CRV1.RefreshReport()
            F1.Show()
            F1.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
