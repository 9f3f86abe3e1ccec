' Imports student admission rows from an Excel workbook into tblAdmission, adds matching
' tblFeeStatus rows, and can export tblAdmission to a workbook. cmdImport_Click checks that
' tblAdmission holds at most one row and clears it; ImportExcel then asks for a file and calls
' getXlFile. getXlFile drives Excel through Office automation, reads every row after the header,
' fills defaults and runs SQL statements through getSQLResult. Before starting Excel it stores the
' EXCEL processes already running in existingExcel, so that KillExcelProcess later ends only the
' newer ones.
Imports Microsoft.Office.Interop

Public Class frmImportFromExcel
    ''' <summary>
    ''' Path picked in ImportExcel; getXlFile does nothing but warn when it is empty.
    ''' </summary>
    Dim strDestination As String
    Dim AdmNo As String
    ''' <summary>
    ''' Starts empty, so until getXlFile takes its snapshot every EXCEL process counts as new to
    ''' KillExcelProcess.
    ''' </summary>
    Dim existingExcel As Process() = {}

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as the text "True"; in that case the form closes only when Answer
        ' is Yes after MsgExitWindow.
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

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        mytable = getSQLResult("Select * from tblAdmission")
        ' The string "1" is converted to a number, so the import goes on with zero rows or one
        ' row, such as the A0000001 row that cmdDownloadExcel adds; the delete below removes that
        ' row first.
        If mytable.Rows.Count > "1" Then
            MsgBox("Data is already in Admission", , )
            Exit Sub
        Else
            getSQLResult("Delete from tblAdmission")
            ImportExcel()
        End If
    End Sub


    Private Sub ImportExcel()
        ' Clearing these first means a cancelled dialog leaves txtExcelPath empty, and the check
        ' below then stops.
        txtExcelPath.Text = ""
        txtExcelSheetName.Text = ""
        With OpenFileDialog1
            .Filter = "Excel Office|*.xls;*.xlsx"
            .FileName = ""
            ' The dialog result is not checked; on cancel FileName stays the empty string set just
            ' above.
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

        If txtExcelPath.Text = "" Then
            Exit Sub
        Else
            ' getXlFile opens the worksheet by this name, so the workbook must contain a sheet
            ' called Sheet1.
            txtExcelSheetName.Text = "Sheet1"
            ' Success is reported only when every row went in; an error has already been shown.
            If getXlFile() Then MsgBox("Success!", , )
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal, e.g. a'b becomes
    ''' a''b.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Returns True only after every row has been processed; a missing path or sheet name, an empty
    ''' used range, or an exception leaves the default False.
    ''' </summary>
    Private Function getXlFile() As Boolean
        Try
            Dim i_Row As Integer
            Dim Arr(100) As String
            Dim Temp As Integer
            'Variables to store cell values
            Dim AdmNo As String
            Dim Name As String
            Dim Father As String
            Dim Mother As String
            Dim Sex As String
            Dim Section1 As String
            Dim [Class] As String
            Dim Category As String
            Dim Religion As String
            Dim Caste As String

            Dim RollNo As String
            Dim Address1 As String
            Dim Address2 As String
            Dim MobileNo As String
            Dim DOB As String

            Dim Dated As String


            Dim FOccupation, MOccupation As String
            Dim AadhaarNo, BPLNo, BSAdmissionNo, PreviousSchool As String
            Dim SecurityMoney, Rebate As String
            Dim RebateHostel, RebateTransport As String
            Dim TransportFacility, Area, HostelFacility, Status As String


            If strDestination <> "" And txtExcelSheetName.Text <> "" Then
                Dim oExcelApplication As Microsoft.Office.Interop.Excel.Application
                Dim oExcelWorkbook As Microsoft.Office.Interop.Excel.Workbook
                Dim oExcelWorksheet As Microsoft.Office.Interop.Excel.Worksheet
                Dim oRange As Excel.Range

                ' The snapshot is taken before the new Application starts, so the instance created
                ' below is not in it.
                existingExcel = Process.GetProcessesByName("EXCEL")
                oExcelApplication = New Microsoft.Office.Interop.Excel.Application
                oExcelWorkbook = oExcelApplication.Workbooks.Open(strDestination)
                ' A missing sheet name throws here and ends in the Catch block.
                oExcelWorksheet = oExcelWorkbook.Worksheets(txtExcelSheetName.Text)
                oRange = oExcelWorksheet.UsedRange

                If oRange.Columns.Count > 0 Then
                    If oRange.Rows.Count > 0 Then
                        i = oRange.Columns.Count
                        j = oRange.Rows.Count

                        ' Row 1 is skipped as the header. Cells is relative to UsedRange, so
                        ' column 5 is column E only when the used range starts at A1. Columns 6
                        ' and 12 are never read.
                        For Temp = 2 To oRange.Rows.Count 'Temp = Row Number

                            ' .text returns the cell as Excel displays it, so dates and numbers
                            ' arrive in the sheet's own format.
                            AdmNo = UCase(oRange.Cells(Temp, 5).text)
                            Dated = UCase(oRange.Cells(Temp, 7).text)
                            Name = oRange.Cells(Temp, 8).text
                            Father = oRange.Cells(Temp, 9).text
                            Mother = oRange.Cells(Temp, 10).text
                            DOB = oRange.Cells(Temp, 11).text
                            Sex = oRange.Cells(Temp, 13).text
                            [Class] = UCase(oRange.Cells(Temp, 14).text)
                            Section1 = UCase(oRange.Cells(Temp, 15).text)
                            RollNo = oRange.Cells(Temp, 16).text
                            Address1 = oRange.Cells(Temp, 17).text
                            Address2 = oRange.Cells(Temp, 18).text
                            MobileNo = oRange.Cells(Temp, 19).text
                            Category = oRange.Cells(Temp, 20).text
                            Religion = oRange.Cells(Temp, 21).text
                            Caste = oRange.Cells(Temp, 22).text
                            FOccupation = oRange.Cells(Temp, 23).text
                            MOccupation = oRange.Cells(Temp, 24).text
                            AadhaarNo = oRange.Cells(Temp, 25).text
                            BPLNo = oRange.Cells(Temp, 26).text
                            BSAdmissionNo = oRange.Cells(Temp, 27).text
                            PreviousSchool = oRange.Cells(Temp, 28).text
                            SecurityMoney = oRange.Cells(Temp, 29).text
                            Rebate = oRange.Cells(Temp, 30).text
                            TransportFacility = oRange.Cells(Temp, 31).text
                            Area = oRange.Cells(Temp, 32).text

                            ' An admission number that does not start with A is padded, e.g. 42
                            ' becomes A0000042. A value such as B12 makes CInt throw, which stops
                            ' the import; rows already inserted stay in the tables.
                            Var1 = Mid(AdmNo, 1, 1)
                            If Var1 <> "A" And Var1 <> "" Then
                                AdmNo = "A" + Format(CInt(AdmNo), "0000000")
                            End If

                            ' Empty dates default to today in day, month abbreviation and
                            ' two-digit year form.
                            If Dated = "" Then Dated = Format(Today, "dd-MMM-yy")
                            ' Proper case capitalises each word, so an all-caps name becomes
                            ' capitalised words.
                            Name = StrConv(Name, VbStrConv.ProperCase, 3)
                            Father = StrConv(Father, VbStrConv.ProperCase, 3)
                            Mother = StrConv(Mother, VbStrConv.ProperCase, 3)
                            If DOB = "" Then DOB = Format(Today, "dd-MMM-yy")
                            If Section1 = "" Then Section1 = "A"
                            If RollNo = "" Then RollNo = "0"
                            If Sex = "" Then Sex = "MALE"
                            If Category = "" Then Category = "GEN"
                            ' These money fields are always written as 0.00, even though columns
                            ' 29 and 30 were read above.
                            SecurityMoney = "0.00"
                            Rebate = "0.00"
                            RebateHostel = "0.00"
                            RebateTransport = "0.00"
                            If TransportFacility = "" Then TransportFacility = "No"
                            ' HostelFacility and Status are never read from the sheet; they start
                            ' as Nothing, which equals "", so every row gets No and Continue.
                            If HostelFacility = "" Then HostelFacility = "No"
                            If Status = "" Then Status = "Continue"

                            ' Age is written as 0 and AdmNo2 as empty; UIdNew and UNameNew come
                            ' from the current user.
                            strQuery = "Insert into tblAdmission(UIdNew,UNameNew,AdmNo,AdmNo2,Dated,Name,Father,Mother,Age,Sex,Class,Section1,RollNo,Address1,Address2,MobileNo,Category,Religion,Caste,FOccupation,MOccupation,AadhaarNo,BPLNo,BSAdmissionNo,PreviousSchool,SecurityMoney,Rebate,RebateHostel,RebateTransport,TransportFacility,Area,HostelFacility,Status) values( '" & SqlText(UserId) & "','" & SqlText(UserName) & "','" & SqlText(AdmNo) & "','','" & SqlText(Dated) & "','" & SqlText(Name) & "','" & SqlText(Father) & "','" & SqlText(Mother) & "','0','" & SqlText(Sex) & "','" & SqlText([Class]) & "','" & SqlText(Section1) & "','" & SqlText(RollNo) & "','" & SqlText(Address1) & "','" & SqlText(Address2) & "','" & SqlText(MobileNo) & "','" & SqlText(Category) & "','" & SqlText(Religion) & "','" & SqlText(Caste) & "','" & SqlText(FOccupation) & "','" & SqlText(MOccupation) & "','" & SqlText(AadhaarNo) & "','" & SqlText(BPLNo) & "','" & SqlText(BSAdmissionNo) & "','" & SqlText(PreviousSchool) & "','" & SqlText(SecurityMoney) & "','" & SqlText(Rebate) & "','" & SqlText(RebateHostel) & "','" & SqlText(RebateTransport) & "','" & SqlText(TransportFacility) & "','" & SqlText(Area) & "','" & SqlText(HostelFacility) & "','" & SqlText(Status) & "')"
                            getSQLResult(strQuery)

                            ' DOB is set by a separate update keyed on AdmNo, so if the sheet
                            ' repeats an admission number, every matching row gets the DOB of the
                            ' last such sheet row.
                            getSQLResult("Update tblAdmission set DOB='" & SqlText(DOB) & "' where AdmNo='" & SqlText(AdmNo) & "' ")

                            ' A fee row is added only for an admission number it does not yet
                            ' hold, so for a repeated number the first sheet row's data is kept.
                            If isidexist("select count(AdmNo) from tblFeeStatus where  AdmNo = '" & SqlText(AdmNo) & "' ") = False Then
                                strQuery = "Insert into tblFeeStatus(AdmNo,Name,Class,Section1,RollNo,Status) values('" & SqlText(AdmNo) & "','" & SqlText(Name) & "','" & SqlText([Class]) & "','" & SqlText(Section1) & "','" & SqlText(RollNo) & "','" & SqlText(Status) & "')"
                                getSQLResult(strQuery)
                            End If
                        Next Temp

                        ' The workbook is closed and Excel quit before KillExcelProcess, which
                        ' then ends the instance if it is still running.
                        oExcelWorkbook.Close()
                        oExcelApplication.Quit()
                        KillExcelProcess()
                        Return True
                    End If

                End If
            Else
                ' Reached only when the path or sheet name is empty.
                MessageBox.Show("Pls. input correct attributes", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ' The workbook is not closed on this path; ending the new Excel process is what stops
            ' that instance.
            KillExcelProcess()
            MsgBox(Err.Description, , )
        End Try
    End Function

    ''' <summary>
    ''' Ends the processes named EXCEL that were not running before the import started, so the
    ''' ones the user opened separately stay. Failures are ignored.
    ''' </summary>
    Private Sub KillExcelProcess()
        Try
            Dim localByName() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName("EXCEL")
            For Each ProcessObj As System.Diagnostics.Process In localByName
                ' Processes are matched by Id against the snapshot; any Id not found there is
                ' ended.
                If Array.FindIndex(existingExcel, Function(x) x.Id = ProcessObj.Id) < 0 Then ProcessObj.Kill()
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmImportFromExcel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
    End Sub

    Private Sub cmdDownloadExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDownloadExcel.Click
        mytable = getSQLResult("Select * from tblAdmission")
        ' Same rule as the import: the export goes on only with zero rows or one row.
        If mytable.Rows.Count > "1" Then
            MsgBox("Data is already in Admission", , ) : Exit Sub
        Else
            ' An empty table gets one placeholder row, so the export has a row for its columns,
            ' and a later import still passes its check and deletes it.
            If mytable.Rows.Count = "0" Then
                getSQLResult("Insert into tblAdmission (AdmNo) Values('A0000001')")
            End If

            objDT = getSQLResult("Select * from tblAdmission")

            ' ExcelFileName is set before ExportToExcelNew, and Process.Start later opens that
            ' path with the program the system links to .xlsx files.
            ExcelFileName = AppPath & "\Export\Admission.xlsx"
            ExportToExcelNew(objDT)

            MsgBox("Export successfully.", , )
            Process.Start(ExcelFileName)
        End If
    End Sub
End Class
