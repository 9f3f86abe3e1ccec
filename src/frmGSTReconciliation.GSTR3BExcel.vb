' Builds a GSTR-3B Excel workbook through Excel interop. It renames the default sheet to "master",
' then adds sheets "3-2" and "3-1" in front of it. Each added sheet follows a call to its fill
' routine. tblReports is then queried, the result is bound to DataGridView1, and the grid's
' headers and cell text are copied into the sheet. The workbook is saved under a month- and
' time-stamped name in the GST Reports folder, Excel is quit and its references released, and the
' saved file is opened. On any error the message is shown and the Excel objects are handed to
' CloseExcelAfterError.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb

Partial Public Class frmGSTReconciliation
    Inherits System.Windows.Forms.Form

#Region "Functions"
    '**************************************************************************************
    'FUNCTION FOR CREATING AN EXCEL REPORT FOR GSTR-3B
    '**************************************************************************************
    Private Sub GSTR3B()
        ' Declared outside the Try so the Catch block can pass them to CloseExcelAfterError; they
        ' stay Nothing if the failure happens before Excel is started.
        Dim xlApp As Excel.Application = Nothing
        Dim xlWorkBook As Excel.Workbook = Nothing
        Try
            'THIS SECTION IS FOR GETTING FILENAME WITH CURRENT DATE & TIME AND THEN MERGE DATE INTO  FILENAME
            Var1 = (Format(Now, "dd-MMM-yy hh-mm-ss tt"))
            ' The file name gets the report month from DtpDate1 as full month name and two-digit
            ' year in parentheses, then two spaces, then the current timestamp. Hyphens replace
            ' colons in the time because colons are not allowed in Windows file names.
            Var1 = "(" & Format(CDate(DtpDate1.Text), "MMMM-yy") & ")  " & Var1
            ExcelFileName = AppPath & "\GST Reports\GSTR-3B  -  " & Var1 & ".xlsx"
            '---------------------------------------------------------------------------------------------
            Dim misValue As Object = System.Reflection.Missing.Value
            Dim NewStyle As Excel.Style
            xlApp = New Excel.Application
            xlWorkBook = xlApp.Workbooks.Add(misValue)
            ' A freshly added workbook starts with a sheet named Sheet1. Excel sheet names are not
            ' case-sensitive, so "sheet1" here and "Sheet1" below reach the same sheet.
            Dim xlWorkSheet As Excel.Worksheet = xlWorkBook.Sheets("sheet1")
            ' The style is registered on the workbook by name, so heading cells can later be
            ' styled by assigning the string "NewStyle".
            NewStyle = xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")

            'CHANGING THE STYLE OF SHEET
            With NewStyle
                .Font.Bold = True
                .Font.Color = System.Drawing.ColorTranslator.ToOle(Color.DarkBlue)
                .Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.Moccasin)
            End With

            '************************************************************************************
            'creating Master sheet
            CType(xlWorkBook.Sheets("Sheet1"), Excel.Worksheet).Name = "master"
            xlWorkBook.Sheets.Item("master").Tab.Color = ColorTranslator.ToOle(Color.Blue)
            Dim i, j As Integer

            'Add new sheet 3-2
            Dim objSheets As Excel.Sheets
            Dim sheet3_2 As Object
            objSheets = xlWorkBook.Worksheets
            ' Adding before sheet 1 puts the new sheet first. Sheet 3-1 is later added the same
            ' way, so the final tab order is 3-1, 3-2, master.
            sheet3_2 = CType(objSheets.Add(objSheets(1)), Excel.Worksheet)
            sheet3_2.Name = "3-2"
            xlWorkBook.Sheets.Item("3-2").Tab.Color = ColorTranslator.ToOle(Color.Red)
            ' Repointing xlWorkSheet makes all following cell writes land on sheet 3-2.
            xlWorkSheet = xlWorkBook.Sheets("3-2")

            '****************************************************************************************
            FillGSTR3B_3_2()
            '****************************************************************************************

            Const rowNumber As Integer = 2
            strQuery = "Select  T1 as [Place of Supply],C1 as [UnRegistered IGST Taxable],C2 as [UnRegistered IGST Tax],C3 as [Composition IGST Taxable],C4 as [Composition IGST Tax],C5 as [Registered IGST Taxable],C6 as [Registered IGST Tax] from tblReports"
            mytable = getSQLResultReports(strQuery, False)
            'Fill Grid With Data
            DataGridView1.DataSource = mytable

            ' RowCount - 2 skips the grid's last row, which is the empty new-row entry when the
            ' grid allows adding rows. Data row i goes to sheet row i + 2, below the header. For
            ' example, a grid with 5 rows fills sheet rows 2 to 5.
            For i = 0 To DataGridView1.RowCount - 2
                For j = 0 To DataGridView1.ColumnCount - 1
                    ' Row 1 receives each column's HeaderText with the heading style.
                    For k As Integer = 1 To DataGridView1.Columns.Count

                        'Create Cell/Header text
                        xlWorkSheet.Cells(1, k) = DataGridView1.Columns(k - 1).HeaderText
                        'Set style for the heading
                        xlWorkSheet.Cells(1, k).Style = "NewStyle"
                        'FILL DATA/VALUES
                        xlWorkSheet.Cells(i + rowNumber, j + 1) = DataGridView1.Item(j, i).Value.ToString()

                    Next
                Next
            Next
            ' One width for each of the seven query columns.
            xlWorkSheet.Columns(1).ColumnWidth = 30
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 22
            xlWorkSheet.Columns(4).ColumnWidth = 25
            xlWorkSheet.Columns(5).ColumnWidth = 22
            xlWorkSheet.Columns(6).ColumnWidth = 25
            xlWorkSheet.Columns(7).ColumnWidth = 22

            '*************************************************************************************
            '*************************************************************************************
            'Add new sheet 3-1
            Dim objSheets31 As Excel.Sheets
            Dim sheet3_1 As Object
            objSheets31 = xlWorkBook.Worksheets
            sheet3_1 = CType(objSheets31.Add(objSheets31(1)), Excel.Worksheet)
            sheet3_1.Name = "3-1"
            xlWorkBook.Sheets.Item("3-1").Tab.Color = ColorTranslator.ToOle(Color.Red)
            ' Repointing xlWorkSheet to 3-1 is required; otherwise the copy loop below would
            ' overwrite sheet 3-2.
            xlWorkSheet = xlWorkBook.Sheets("3-1")
            '****************************************************************************************
            FillGSTR3B_3_1()
            '****************************************************************************************

            strQuery = "Select  T1 as [Nature of Supplies],C1 as [Total Taxable Value],C2 as [Integrated Tax],C3 as [Central Tax],C4 as [State/UT Tax],C5 as [Cess] from tblReports"
            ' Rebinding DataGridView1 replaces the 3-2 data, so the loop below copies only the 3-1
            ' result.
            mytable = getSQLResultReports(strQuery, False)
            'Fill Grid With Data
            DataGridView1.DataSource = mytable

            For i = 0 To DataGridView1.RowCount - 2
                For j = 0 To DataGridView1.ColumnCount - 1
                    For k As Integer = 1 To DataGridView1.Columns.Count

                        'Create Cell/Header text
                        xlWorkSheet.Cells(1, k) = DataGridView1.Columns(k - 1).HeaderText
                        'Set style for the heading
                        xlWorkSheet.Cells(1, k).Style = "NewStyle"
                        'FILL DATA/VALUES
                        xlWorkSheet.Cells(i + rowNumber, j + 1) = DataGridView1.Item(j, i).Value.ToString()

                    Next
                Next
            Next
            ' Six widths match the six query columns; the first is wide for the nature-of-supplies
            ' text.
            xlWorkSheet.Columns(1).ColumnWidth = 70
            xlWorkSheet.Columns(2).ColumnWidth = 18
            xlWorkSheet.Columns(3).ColumnWidth = 13
            xlWorkSheet.Columns(4).ColumnWidth = 11
            xlWorkSheet.Columns(5).ColumnWidth = 12
            xlWorkSheet.Columns(6).ColumnWidth = 7

            ' SaveAs called on a worksheet saves the whole workbook, so all three sheets are
            ' written.
            xlWorkSheet.SaveAs(ExcelFileName)
            xlWorkBook.Close()
            ' Quitting before the references are released lets the Excel process end.
            xlApp.Quit()

            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)
            xlWorkBook = Nothing
            xlApp = Nothing

            'THIS PORTION IS FOR AUTOMATICALLY OPEN THE FILE
            Process.Start(ExcelFileName)
        Catch ex As Exception
            ' Err.Description holds the same message as ex inside this Catch.
            MsgBox(Err.Description)
            CloseExcelAfterError(xlApp, xlWorkBook, Nothing)
        End Try
    End Sub
#End Region
End Class
