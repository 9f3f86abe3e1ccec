' Builds a GSTR-1 Excel workbook from the form's data. It starts Excel through COM interop, adds a
' bold dark-blue-on-moccasin header style, renames the default sheet and adds one sheet per
' section. For each section that has data, it calls a Fill routine, reads tblReports through
' getSQLResultReports with columns aliased to the sheet headers, binds the result to DataGridView1
' and copies the grid into the sheet cell by cell. Var1, ExcelFileName, strQuery, mytable and
' DataGridView1 are shared by every section, so each section's Fill, query and copy must finish
' before the next one starts. At the end the workbook is saved under AppPath, Excel is closed and
' the saved file is opened.
Imports System.Reflection
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmGSTReconciliation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The whole export runs in one Try, so a failure from Excel, a Fill routine or a query skips
    ''' every later section and goes to the Catch, which quits Excel without saving.
    ''' </summary>
    Private Sub GSTR1()
        ' Declared outside the Try so the Catch can still reach the Excel instance and quit it.
        Dim obj_Excel As Excel.Application = Nothing
        Try
            ''''''''''''''Export data in excel......
            Var1 = Format(Now, "dd-MMM-yy hh-mm-ss tt")
            ' The name part is the month of DtpDate1 as a full month name and two-digit year in
            ' brackets, then two spaces, then the current time stamp. It follows the pattern
            ' (MMMM-yy)  dd-MMM-yy hh-mm-ss tt, using hyphens because colons are not allowed in
            ' Windows file names.
            Var1 = "(" & Format(CDate(DtpDate1.Text), "MMMM-yy") & ")  " & Var1
            ' The GST Reports folder under AppPath must already exist, otherwise SaveAs at the end
            ' throws and the Catch takes over.
            ExcelFileName = AppPath & "\GST Reports\GSTR-1  -  " & Var1 & ".xlsx"

            obj_Excel = New Excel.Application
            ' Missing.Value lets Excel create the workbook with its default sheets, and the
            ' following lines rely on one of them being called Sheet1.
            Dim obj_WorkBook As Excel.Workbook = obj_Excel.Workbooks.Add(Missing.Value)
            ' Excel matches sheet names without regard to case, so "sheet1" finds the default
            ' Sheet1.
            Dim obj_WorkSheet As Excel.Worksheet = obj_WorkBook.Sheets("sheet1")
            Dim TmpRow, TmpCol As Integer
            Dim obj_Style As Excel.Style
            Dim obj_Sheets As Excel.Sheets
            Dim obj_NewSheets As Excel.Worksheet
            ' The style is registered on the workbook just added, which is the active one. Header
            ' cells later refer to it by the name NewStyle, so both strings must match.
            obj_Style = obj_WorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
            obj_Style.Font.Bold = True
            ' ColorTranslator.ToOle turns the .NET colour into the OLE colour integer that Excel's
            ' colour properties take.
            obj_Style.Font.Color = ColorTranslator.ToOle(System.Drawing.Color.DarkBlue)
            obj_Style.Interior.Color = ColorTranslator.ToOle(System.Drawing.Color.Moccasin)

            ' The sheet is renamed before the next line because that line looks it up by its new
            ' name.
            CType(obj_WorkBook.Sheets("Sheet1"), Excel.Worksheet).Name = "master"

            obj_WorkBook.Sheets("master").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Blue)

            obj_Sheets = obj_WorkBook.Worksheets
            ' Passing the first sheet as the Before argument puts the new sheet at the front, and
            ' every later Add does the same. The final tab order is therefore the reverse of
            ' creation: FirmDetails, b2b, b2cl, b2cs, cdnr, cdnur, exp, at, atadj, exemp, hsn,
            ' docs, master.
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "docs"
            obj_WorkBook.Sheets("docs").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Red)

            ' obj_WorkSheet is pointed at each section's sheet before that section's data is
            ' written, because all cell writes go through this one variable.
            obj_WorkSheet = obj_WorkBook.Sheets("docs")

            FillSales_docs()

            ' The column aliases become the grid's header texts, which are copied to row 1, so
            ' changing an alias changes the sheet heading.
            strQuery = "Select  T1 as [Nature of Document],T2 as [Sr No From],T3 as [Sr No To],T4 as [Total Number],T5 as [Cancelled] from tblReports"

            mytable = getSQLResultReports(strQuery, False)

            ' The copy loops read from DataGridView1, whose column order follows the select list.
            DataGridView1.DataSource = mytable

            ' Grid row r goes to sheet row r + 2, because row 1 holds the header. The loop stops
            ' at RowCount - 2, so the grid's last row is never copied; with RowCount 4, grid rows
            ' 0 to 2 fill sheet rows 2 to 4.
            For TmpRow = 0 To DataGridView1.RowCount - 2

                For TmpCol = 0 To DataGridView1.ColumnCount - 1

                    ' The header row is written inside the data loops; FillSales_docs always
                    ' writes one row, so docs gets its header.
                    For TmpColumn As Integer = 1 To DataGridView1.Columns.Count
                        obj_WorkSheet.Cells(1, TmpColumn) = DataGridView1.Columns(TmpColumn - 1).HeaderText
                        obj_WorkSheet.Cells(1, TmpColumn).Style = "NewStyle"

                        ' DataTable cells hold DBNull for database nulls, and its ToString is an
                        ' empty string, so null fields become blank cells. Grid column c goes to
                        ' sheet column c + 1.
                        obj_WorkSheet.Cells(TmpRow + 2, TmpCol + 1) = DataGridView1.Item(TmpCol, TmpRow).Value.ToString()
                    Next
                Next
            Next

            ' ColumnWidth is measured in characters of the workbook's standard font, and the first
            ' column is widest for the document nature text.
            obj_WorkSheet.Columns(1).ColumnWidth = 50
            obj_WorkSheet.Columns(2).ColumnWidth = 25
            obj_WorkSheet.Columns(3).ColumnWidth = 25
            obj_WorkSheet.Columns(4).ColumnWidth = 25
            obj_WorkSheet.Columns(5).ColumnWidth = 25

            ''''''''''''''''''''''' hsn'''''''''''''''''''''

            obj_Sheets = obj_WorkBook.Worksheets
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "hsn"
            obj_WorkBook.Sheets("hsn").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Red)

            obj_WorkSheet = obj_WorkBook.Sheets("hsn")

            FillSales_hsn()

            strQuery = "Select  T1 as [HSN],T2 as[Description],T3 as [UQC],T4 as [Total Quantity],C1 as [Total Value],C2 as [Taxable Value],C3 as [Integrated Tax Amount],C4 as [Central Tax Amount],C5 as [State/UT Tax Amount],C6 as [Cess Amount] from tblReports"

            mytable = getSQLResultReports(strQuery, False)

            DataGridView1.DataSource = mytable

            ' Here the header is written once, before the rows, so hsn gets its header even when
            ' the query returns no rows.
            For TmpColumn As Integer = 1 To DataGridView1.Columns.Count
                obj_WorkSheet.Cells(1, TmpColumn) = DataGridView1.Columns(TmpColumn - 1).HeaderText
                obj_WorkSheet.Cells(1, TmpColumn).Style = "NewStyle"
            Next
            For TmpRow = 0 To DataGridView1.RowCount - 2

                For TmpCol = 0 To DataGridView1.ColumnCount - 1

                    obj_WorkSheet.Cells(TmpRow + 2, TmpCol + 1) = DataGridView1.Item(TmpCol, TmpRow).Value.ToString()
                Next
            Next

            ' These widths follow the ten aliased columns in select-list order, from HSN to Cess
            ' Amount.
            obj_WorkSheet.Columns(1).ColumnWidth = 10
            obj_WorkSheet.Columns(2).ColumnWidth = 30
            obj_WorkSheet.Columns(3).ColumnWidth = 20
            obj_WorkSheet.Columns(4).ColumnWidth = 12
            obj_WorkSheet.Columns(5).ColumnWidth = 12
            obj_WorkSheet.Columns(6).ColumnWidth = 12
            obj_WorkSheet.Columns(7).ColumnWidth = 20
            obj_WorkSheet.Columns(8).ColumnWidth = 20
            obj_WorkSheet.Columns(9).ColumnWidth = 20
            obj_WorkSheet.Columns(10).ColumnWidth = 15

            '''''''''''''''''''exemp 5

            obj_Sheets = obj_WorkBook.Worksheets
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "exemp"
            obj_WorkBook.Sheets("exemp").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Blue)

            obj_WorkSheet = obj_WorkBook.Sheets("exemp")

            FillSales_exemp()

            strQuery = "Select  T1 as [Description],C1 as[Nil Rate Supplies],C2 as [Exempted],C3 as [Non-GST supplies] from tblReports"

            mytable = getSQLResultReports(strQuery, False)

            DataGridView1.DataSource = mytable

            ' As in docs, the exemp header is written only from inside the row loop, so it appears
            ' only when at least one row is copied.
            For TmpRow = 0 To DataGridView1.RowCount - 2

                For TmpCol = 0 To DataGridView1.ColumnCount - 1

                    For TmpColumn As Integer = 1 To DataGridView1.Columns.Count
                        obj_WorkSheet.Cells(1, TmpColumn) = DataGridView1.Columns(TmpColumn - 1).HeaderText
                        obj_WorkSheet.Cells(1, TmpColumn).Style = "NewStyle"

                        obj_WorkSheet.Cells(TmpRow + 2, TmpCol + 1) = DataGridView1.Item(TmpCol, TmpRow).Value.ToString()
                        ' Var1 no longer holds the file-name part here, but ExcelFileName was
                        ' already built from it, so overwriting it does not change where the
                        ' workbook is saved.
                        Var1 = DataGridView1.Item(TmpCol, TmpRow).Value.ToString()
                    Next
                Next
            Next

            obj_WorkSheet.Columns(1).ColumnWidth = 40
            obj_WorkSheet.Columns(2).ColumnWidth = 20
            obj_WorkSheet.Columns(3).ColumnWidth = 20
            obj_WorkSheet.Columns(4).ColumnWidth = 20

            ''''''''''''''''''''''atadj 7

            obj_Sheets = obj_WorkBook.Worksheets
            ' The atadj, at, exp, cdnur and cdnr sheets get only a name and a tab colour; no data
            ' is written to them.
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "atadj"
            obj_WorkBook.Sheets("atadj").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Blue)

            obj_Sheets = obj_WorkBook.Worksheets
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "at"
            obj_WorkBook.Sheets("at").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Blue)


            obj_Sheets = obj_WorkBook.Worksheets
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "exp"
            obj_WorkBook.Sheets("exp").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Blue)


            obj_Sheets = obj_WorkBook.Worksheets
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "cdnur"
            obj_WorkBook.Sheets("cdnur").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Blue)


            obj_Sheets = obj_WorkBook.Worksheets
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "cdnr"
            obj_WorkBook.Sheets("cdnr").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Blue)


            obj_Sheets = obj_WorkBook.Worksheets
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "b2cs"
            obj_WorkBook.Sheets("b2cs").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Red)

            ' b2cs follows the hsn pattern: header written first, then the rows.
            obj_WorkSheet = obj_WorkBook.Sheets("b2cs")

            FillSales_b2cs()

            ' order by SL fixes the row order of b2cs, while sections without an order by take
            ' whatever order tblReports returns.
            strQuery = "Select  T1 as [Type],T2 as [Place of Supply],C1 as [Rate],C2 as [Taxable Value],C3 as [Cess Amount],T3 as [E-Commerce GSTIN]  from tblReports order by SL"

            mytable = getSQLResultReports(strQuery, False)

            DataGridView1.DataSource = mytable

            For TmpColumn As Integer = 1 To DataGridView1.Columns.Count
                obj_WorkSheet.Cells(1, TmpColumn) = DataGridView1.Columns(TmpColumn - 1).HeaderText
                obj_WorkSheet.Cells(1, TmpColumn).Style = "NewStyle"
            Next
            For TmpRow = 0 To DataGridView1.RowCount - 2

                For TmpCol = 0 To DataGridView1.ColumnCount - 1

                    obj_WorkSheet.Cells(TmpRow + 2, TmpCol + 1) = DataGridView1.Item(TmpCol, TmpRow).Value.ToString()
                Next
            Next

            obj_WorkSheet.Columns(1).ColumnWidth = 20
            obj_WorkSheet.Columns(2).ColumnWidth = 20
            obj_WorkSheet.Columns(3).ColumnWidth = 20
            obj_WorkSheet.Columns(4).ColumnWidth = 20
            obj_WorkSheet.Columns(5).ColumnWidth = 20
            obj_WorkSheet.Columns(6).ColumnWidth = 30

            ''''''''''''''''''''''b2cl  12

            obj_Sheets = obj_WorkBook.Worksheets
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "b2cl"
            obj_WorkBook.Sheets("b2cl").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Red)

            obj_WorkSheet = obj_WorkBook.Sheets("b2cl")

            FillSales_b2cl()

            ' Rows are sorted by invoice number, then invoice date. Sheet columns follow this
            ' select list, not the table's column order, so T7 lands in column 2, between T2 and
            ' C1.
            strQuery = "Select  T2 as [Invoice Number],T7 as [Invoice Date],C1 as [Invoice Value],T3 as [Place of Supply],C2 as [Rate],C3 as [Taxable Value], C4 as [Cess Amount],T6 as [E-Commerce GSTIN]  from tblReports order by T2,T7"

            mytable = getSQLResultReports(strQuery, False)

            DataGridView1.DataSource = mytable

            For TmpColumn As Integer = 1 To DataGridView1.Columns.Count
                obj_WorkSheet.Cells(1, TmpColumn) = DataGridView1.Columns(TmpColumn - 1).HeaderText
                obj_WorkSheet.Cells(1, TmpColumn).Style = "NewStyle"
            Next
            For TmpRow = 0 To DataGridView1.RowCount - 2

                For TmpCol = 0 To DataGridView1.ColumnCount - 1

                    obj_WorkSheet.Cells(TmpRow + 2, TmpCol + 1) = DataGridView1.Item(TmpCol, TmpRow).Value.ToString()
                Next
            Next

            ' Eight widths match the eight aliased columns, and the place-of-supply and e-commerce
            ' columns are given extra room.
            obj_WorkSheet.Columns(1).ColumnWidth = 20
            obj_WorkSheet.Columns(2).ColumnWidth = 20
            obj_WorkSheet.Columns(3).ColumnWidth = 20
            obj_WorkSheet.Columns(4).ColumnWidth = 30
            obj_WorkSheet.Columns(5).ColumnWidth = 20
            obj_WorkSheet.Columns(6).ColumnWidth = 20
            obj_WorkSheet.Columns(7).ColumnWidth = 20
            obj_WorkSheet.Columns(8).ColumnWidth = 30

            ''''''''''''''''''''''b2b   9  

            obj_Sheets = obj_WorkBook.Worksheets
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "b2b"
            obj_WorkBook.Sheets("b2b").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Red)

            obj_WorkSheet = obj_WorkBook.Sheets("b2b")

            FillSales_b2b()

            ' Sorting by invoice number and then rate keeps the rows of one invoice at different
            ' rates together.
            strQuery = "Select  T1 as [GTSIN/UIN of Recipant],T2 as [Invoice Number],T7 as [Invoice Date],C1 as [Invoice Value],T3 as [Place of Supply],T4 as [Reverse Charge], T5 as [Invoice Type],T6 as [E-commerce GSTIN], C2 as [Rate],C3 as [Taxable Value],C4 as [Cess Amount] from tblReports order by T2,C2"

            mytable = getSQLResultReports(strQuery, False)

            DataGridView1.DataSource = mytable

            ' The header is written once up front, as in hsn, b2cs and b2cl.
            For TmpColumn As Integer = 1 To DataGridView1.Columns.Count
                obj_WorkSheet.Cells(1, TmpColumn) = DataGridView1.Columns(TmpColumn - 1).HeaderText
                obj_WorkSheet.Cells(1, TmpColumn).Style = "NewStyle"
            Next
            For TmpRow = 0 To DataGridView1.RowCount - 2

                For TmpCol = 0 To DataGridView1.ColumnCount - 1

                    obj_WorkSheet.Cells(TmpRow + 2, TmpCol + 1) = DataGridView1.Item(TmpCol, TmpRow).Value.ToString()
                Next
            Next

            obj_WorkSheet.Columns(1).ColumnWidth = 25
            obj_WorkSheet.Columns(2).ColumnWidth = 15
            obj_WorkSheet.Columns(3).ColumnWidth = 12
            obj_WorkSheet.Columns(4).ColumnWidth = 16
            obj_WorkSheet.Columns(5).ColumnWidth = 16
            obj_WorkSheet.Columns(6).ColumnWidth = 16
            obj_WorkSheet.Columns(7).ColumnWidth = 16
            obj_WorkSheet.Columns(8).ColumnWidth = 20
            obj_WorkSheet.Columns(9).ColumnWidth = 10
            obj_WorkSheet.Columns(10).ColumnWidth = 15
            obj_WorkSheet.Columns(11).ColumnWidth = 15

            ''''''''''''''''''' firmdetails  20   

            obj_Sheets = obj_WorkBook.Worksheets
            obj_NewSheets = obj_Sheets.Add(obj_Sheets(1), Type.Missing, Type.Missing, Type.Missing)
            obj_NewSheets.Name = "FirmDetails"
            obj_WorkBook.Sheets("FirmDetails").Tab.Color = ColorTranslator.ToOle(System.Drawing.Color.Green)

            obj_WorkSheet = obj_WorkBook.Sheets("FirmDetails")

            ' FirmDetails is created last, so it becomes the first tab of the saved workbook.
            FillFirmdetails()

            strQuery = "Select  T1 as [Firm Name],T2 as [City],T3 as [GSTIN],T4 as [Proprietor / Contact Person],T5 as [Mobile No] from tblReports"

            mytable = getSQLResultReports(strQuery, False)

            DataGridView1.DataSource = mytable

            ' Like docs and exemp, this section writes its header only from inside the row loop.
            For TmpRow = 0 To DataGridView1.RowCount - 2

                For TmpCol = 0 To DataGridView1.ColumnCount - 1

                    For TmpColumn As Integer = 1 To DataGridView1.Columns.Count
                        obj_WorkSheet.Cells(1, TmpColumn) = DataGridView1.Columns(TmpColumn - 1).HeaderText
                        obj_WorkSheet.Cells(1, TmpColumn).Style = "NewStyle"

                        obj_WorkSheet.Cells(TmpRow + 2, TmpCol + 1) = DataGridView1.Item(TmpCol, TmpRow).Value.ToString()
                    Next
                Next
            Next

            obj_WorkSheet.Columns(1).ColumnWidth = 40
            obj_WorkSheet.Columns(2).ColumnWidth = 30
            obj_WorkSheet.Columns(3).ColumnWidth = 30
            obj_WorkSheet.Columns(4).ColumnWidth = 30
            obj_WorkSheet.Columns(5).ColumnWidth = 30

            ' Calling SaveAs on a worksheet saves the whole workbook, with every section, to
            ' ExcelFileName.
            obj_WorkSheet.SaveAs(ExcelFileName)
            obj_WorkBook.Close()
            ' The workbook is closed and Excel quit before the COM references go to releaseObject.
            ' obj_Excel is then cleared so this method holds no further reference to the instance.
            obj_Excel.Quit()
            releaseObject(obj_Excel)
            releaseObject(obj_WorkBook)
            releaseObject(obj_WorkSheet)
            obj_Excel = Nothing
            ' Opens the saved file through the Windows file association, apart from the Excel
            ' instance that was just quit.
            Process.Start(ExcelFileName)

        Catch ex As Exception
            ' Err.Description carries the message of the caught exception.
            MsgBox(Err.Description)
            If obj_Excel IsNot Nothing Then
                ' Failures during cleanup are swallowed, so the message already shown is the only
                ' one the user sees.
                Try
                    ' Turning off DisplayAlerts stops Quit from waiting on a prompt to save the
                    ' unsaved workbook.
                    obj_Excel.DisplayAlerts = False
                    obj_Excel.Quit()
                    releaseObject(obj_Excel)
                Catch
                End Try
            End If
        End Try
    End Sub

End Class
