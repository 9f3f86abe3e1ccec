Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form

#Region "Reports"
    Private Sub GSTR1_2022()
        Try
            ' UCase makes the check ignore case, so "m/s" is stripped too. Mid from position 4
            ' keeps the character after the slash, so "M/S XYZ" becomes " XYZ" with a leading
            ' space, and with FirmCity "City" Var1 ends as " XYZ - City".
            Var1 = UCase(Mid(FirmName, 1, 3))
            If Var1 = "M/S" Then
                Var1 = Mid(FirmName, 4, FirmName.Length)
            Else
                Var1 = FirmName
            End If

            Var1 = Var1 & " - " & FirmCity

            Dim FileNameDisSour As String     'For Distributor
            FileNameDisSour = (AppPath & "\GST Reports\GSTR1_2022.xlsx")
            ' The template is fetched only when it is missing, and a copy already on disk is
            ' reused as it is.
            If System.IO.File.Exists(FileNameDisSour) Then
            Else
                If My.Computer.Network.IsAvailable Then
                    Var3 = "https://downloads.example/Download/GSTR1_2022.xlsx"
                    Var4 = AppStartupPath & "\GST Reports\GSTR1_2022.xlsx"
                    ' With these arguments DownloadFile shows a progress dialog, gives up after
                    ' 5000 ms and overwrites any file already at the target. A failed download
                    ' throws and ends up in the Catch.
                    My.Computer.Network.DownloadFile(Var3, Var4, Nothing, Nothing, True, 5000, True)
                Else
                    ' Without a template and without a network there is nothing to copy, so the
                    ' method leaves before it builds a file name.
                    MsgBox("GSTR-1 is not available. Please connect Internet")
                    Exit Sub
                End If
            End If

            ' Hyphens replace colons so the time can sit in a file name. The seconds and AM/PM
            ' give repeated runs distinct names.
            Var2 = Format(Now, "dd-MMM-yy hh-mm-ss tt")
            Var2 = "(" & Format(CDate(dtpDate1.Text), "MMMM-yy") & ")  " & Var2

            ' Worked example: RNo 7 and Var1 "XYZ - City" give "7-XYZ - City - GSTR-1 -
            ' (MonthName-yy)  dd-MMM-yy hh-mm-ss tt.xlsx".
            FileNameGSTR1 = (RNo & "-" & Var1 & " - GSTR-1 - " & Var2 & ".xlsx")
            Dim FileNameDis As String     'For Distributor
            FileNameDis = (AppPath & "\GST Reports\" & FileNameGSTR1)
            ' The template itself is left untouched, and each run works on its own timestamped
            ' copy.
            FileCopy(FileNameDisSour, FileNameDis)

            GSTR1GovtExcelName = FileNameDis
            FileNameGSTR1Sour = FileNameDis
            ' The dialog gets the same period as this form. These values are set before
            ' ShowDialog, which blocks until the dialog closes.
            frmGSTR1_2022.DtpDate1.Value = dtpDate1.Value
            frmGSTR1_2022.dtpDate2.Value = dtpDate2.Value
            frmGSTR1_2022.ShowDialog()
            ' And evaluates both checks. The file opens in its default program only when neither
            ' email option is ticked. Otherwise its path is added to the list on the default
            ' instance of frmEmailSend.
            If chkCAEmail.Checked = False And chkSendToCompany.Checked = False Then
                System.Diagnostics.Process.Start(GSTR1GovtExcelName)
            Else
                frmEmailSend.ListBox1.Items.Add(GSTR1GovtExcelName)
            End If

        Catch ex As Exception
            ' Err.Description holds the caught exception's message. Any failure, including a
            ' missing source at FileCopy, ends the method here with nothing opened or queued.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same steps as GSTR1_2022 with the GSTR1_2025 template and the frmGSTR1_2025 dialog.
    ''' The two differ only in those names, so a change to one usually belongs in both.
    ''' </summary>
    Private Sub GSTR1_2025()
        Try
            Var1 = UCase(Mid(FirmName, 1, 3))
            If Var1 = "M/S" Then
                Var1 = Mid(FirmName, 4, FirmName.Length)
            Else
                Var1 = FirmName
            End If

            Var1 = Var1 & " - " & FirmCity

            Dim FileNameDisSour As String     'For Distributor
            FileNameDisSour = (AppPath & "\GST Reports\GSTR1_2025.xlsx")
            If System.IO.File.Exists(FileNameDisSour) Then
            Else
                If My.Computer.Network.IsAvailable Then
                    Var3 = "https://downloads.example/Download/GSTR1_2025.xlsx"
                    Var4 = AppStartupPath & "\GST Reports\GSTR1_2025.xlsx"
                    My.Computer.Network.DownloadFile(Var3, Var4, Nothing, Nothing, True, 5000, True)
                Else
                    MsgBox("GSTR-1 is not available. Please connect Internet")
                    Exit Sub
                End If
            End If

            Var2 = Format(Now, "dd-MMM-yy hh-mm-ss tt")
            Var2 = "(" & Format(CDate(dtpDate1.Text), "MMMM-yy") & ")  " & Var2

            FileNameGSTR1 = (RNo & "-" & Var1 & " - GSTR-1 - " & Var2 & ".xlsx")
            Dim FileNameDis As String     'For Distributor
            FileNameDis = (AppPath & "\GST Reports\" & FileNameGSTR1)
            FileCopy(FileNameDisSour, FileNameDis)

            GSTR1GovtExcelName = FileNameDis
            FileNameGSTR1Sour = FileNameDis
            frmGSTR1_2025.DtpDate1.Value = dtpDate1.Value
            frmGSTR1_2025.dtpDate2.Value = dtpDate2.Value
            frmGSTR1_2025.ShowDialog()
            If chkCAEmail.Checked = False And chkSendToCompany.Checked = False Then
                System.Diagnostics.Process.Start(GSTR1GovtExcelName)
            Else
                frmEmailSend.ListBox1.Items.Add(GSTR1GovtExcelName)
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a new GSTR-3B workbook through Excel COM. For each data sheet, a FillGSTR3B_* routine
    ''' writes tblReports, a query reads it back with aliases that become headings, and
    ''' DataGridView1 is copied into the sheet cell by cell.
    ''' </summary>
    Private Sub GSTR3B()
        ' Declared outside the Try so the Catch can still quit an Excel instance that started
        ' before a failure.
        Dim oExcel As Excel.Application = Nothing
        Try
            Var1 = UCase(Mid(FirmName, 1, 3))
            If Var1 = "M/S" Then
                Var1 = Mid(FirmName, 4, FirmName.Length)
            Else
                Var1 = FirmName
            End If

            Var1 = Var1 & " - " & FirmCity

            Var2 = Format(Now, "dd-MMM-yy hh-mm-ss tt")
            Var2 = "(" & Format(CDate(dtpDate1.Text), "MMMM-yy") & ")  " & Var2

            FileNameGSTR3B = (RNo & "-" & Var1 & " - GSTR-3B - " & Var2 & ".xlsx")
            ExcelFileName = AppPath & "\GST Reports\" & FileNameGSTR3B
            FileNameGSTR3BSour = ExcelFileName

            ' creating new Excel Application  
            Dim o As Object = System.Reflection.Missing.Value
            oExcel = New Excel.Application
            Dim oSheets As Excel.Sheets
            Dim oBook As Excel.Workbook
            Dim oSheet As Excel.Worksheet

            ' creating new WorkBook within Excel application  
            oBook = oExcel.Workbooks.Add(o)

            ' A new workbook is expected to start with a sheet named Sheet1. The style added next
            ' is referred to by the string "NewStyle" in every header cell.
            oSheet = oBook.Sheets("sheet1")

            ' Create new style "NewStyle"  
            Dim st As Excel.Style = oSheet.Application.ActiveWorkbook.Styles.Add("NewStyle", System.Reflection.Missing.Value)

            ' Define style's interior and font characteristics  
            st.Font.Bold = True
            st.Font.Color = ColorTranslator.ToOle(Color.DarkBlue)
            st.Interior.Color = ColorTranslator.ToOle(Color.Moccasin)

            oBook.Sheets("Sheet1").Name = "master"
            oBook.Sheets("master").Tab.Color = ColorTranslator.ToOle(Color.Blue)

            oSheets = oBook.Worksheets
            Dim oSheet1 As Excel.Worksheet
            ' Adding before Item(1) puts each new sheet first, so the final tab order is 3-1, 3-2,
            ' master.
            oSheet1 = oSheets.Add(oSheets.Item(1), _
            Type.Missing, Type.Missing, Type.Missing)

            oSheet1.Name = "3-2"
            oBook.Sheets("3-2").Tab.Color = ColorTranslator.ToOle(Color.Red)
            oSheet = oBook.Sheets("3-2")

            ' FillGSTR3B_3_2 must run before the query, because the query only renames the generic
            ' T1 and C1 to C6 columns of tblReports.
            FillGSTR3B_3_2()
            strQuery = "Select  T1 as [Place of Supply],C1 as [UnRegistered IGST Taxable]," & _
                            "C2 as [UnRegistered IGST Tax],C3 as [Composition IGST Taxable]," & _
                            "C4 as [Composition IGST Tax],C5 as [Registered IGST Taxable]," & _
                            "C6 as [Registered IGST Tax] from tblReports"
            mytable = getSQLResultReports(strQuery, False)
            Dim j, i As Int32
            DataGridView1.DataSource = mytable
            ' RowCount - 2 leaves out the grid's last row, the new-row placeholder. The header is
            ' written inside this loop, so a query with no data rows leaves the sheet without a
            ' heading row as well.
            For i = 0 To DataGridView1.RowCount - 2
                For j = 0 To DataGridView1.ColumnCount - 1
                    For k As Integer = 1 To DataGridView1.Columns.Count
                        oSheet.Cells(1, k) = DataGridView1.Columns(k - 1).HeaderText
                        oSheet.Cells(1, k).Style = ("NewStyle")
                        ' Indexes shift by one between grid and sheet: grid row i and column j
                        ' land on sheet row i + 2 and column j + 1, below the header.
                        oSheet.Cells(i + 2, j + 1) = DataGridView1(j, i).Value.ToString()
                    Next
                Next
            Next

            oSheet.Columns(1).ColumnWidth = 30
            oSheet.Columns(2).ColumnWidth = 25
            oSheet.Columns(3).ColumnWidth = 22
            oSheet.Columns(4).ColumnWidth = 25
            oSheet.Columns(5).ColumnWidth = 22
            oSheet.Columns(6).ColumnWidth = 25
            oSheet.Columns(7).ColumnWidth = 22

            oSheets = oBook.Worksheets
            Dim oSheet2 As Excel.Worksheet

            oSheet2 = oSheets.Add(oSheets.Item(1), _
            Type.Missing, Type.Missing, Type.Missing)

            oSheet2.Name = "3-1"
            oBook.Sheets("3-1").Tab.Color = ColorTranslator.ToOle(Color.Red)
            oSheet = oBook.Sheets("3-1")

            ' tblReports and DataGridView1 are reused here, so the 3.2 data must be fully copied
            ' to its sheet before this fill runs.
            FillGSTR3B_3_1()
            strQuery = "Select  T1 as [Nature of Supplies],C1 as [Taxable Value]," & _
                            "C2 as [IGST],C3 as [CGST]," & _
                            "C4 as [SGST],C5 as [Cess] from tblReports"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            For i = 0 To DataGridView1.RowCount - 2
                For j = 0 To DataGridView1.ColumnCount - 1
                    For k As Integer = 1 To DataGridView1.Columns.Count
                        oSheet.Cells(1, k) = DataGridView1.Columns(k - 1).HeaderText
                        oSheet.Cells(1, k).Style = ("NewStyle")
                        oSheet.Cells(i + 2, j + 1) = DataGridView1(j, i).Value.ToString()
                    Next
                Next
            Next

            oSheet.Columns(1).ColumnWidth = 39
            oSheet.Columns(2).ColumnWidth = 12
            oSheet.Columns(3).ColumnWidth = 9
            oSheet.Columns(4).ColumnWidth = 9
            oSheet.Columns(5).ColumnWidth = 9
            oSheet.Columns(6).ColumnWidth = 9
            oSheet.Columns(1).WrapText = True

            ' Worksheet.SaveAs saves the whole workbook. No file format argument is passed.
            oSheet.SaveAs(ExcelFileName)

            ' Exit from the application  
            oBook.Close()
            ' Quit follows Close so that the Excel instance ends, and the references are released
            ' only after that.
            oExcel.Quit()

            releaseObject(oExcel)
            releaseObject(oBook)
            releaseObject(oSheet)
            oExcel = Nothing

            ' ExcelFileName is the path just saved. It is opened or queued by the same rule as the
            ' GSTR-1 exports.
            If chkCAEmail.Checked = False And chkSendToCompany.Checked = False Then
                System.Diagnostics.Process.Start(ExcelFileName)
            Else
                frmEmailSend.ListBox1.Items.Add(ExcelFileName)
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
            If oExcel IsNot Nothing Then
                ' Turning DisplayAlerts off keeps Quit from prompting about the unsaved workbook,
                ' so a failed export does not leave a dialog waiting.
                oExcel.DisplayAlerts = False
                oExcel.Quit()
                releaseObject(oExcel)
            End If
        End Try
    End Sub

#End Region

End Class
