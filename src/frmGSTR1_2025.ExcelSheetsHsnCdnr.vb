' Exports GSTR-1 sections into the workbook at GSTR1GovtExcelName through Excel automation, with
' one method per worksheet: docs, hsn(b2b), hsn(b2c), exemp, cdnur and cdnr. Each method runs its
' FillSales_ routine and then queries tblReports with aliases listed in the sheet's column order.
' It binds the result to DataGridView1 and copies the grid cell by cell into the named sheet, from
' row 5 down. The methods share form-level fields such as strQuery, mytable, excel, workbook,
' sheet, r, array, i and j, so two runs cannot overlap without overwriting each other's objects.
' Each run starts, saves, quits and releases its own Excel instance, and on an exception it shows
' the message and passes excel, workbook and sheet to CloseExcelAfterError.
Imports System.ComponentModel
Partial Public Class frmGSTR1_2025
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the "docs" sheet with five columns: nature of document, serial from, serial to, total
    ''' and cancelled. Unlike the other methods here, it holds the Workbooks collection in the local
    ''' books so that it can release it on both the success and the error path.
    ''' </summary>
    Private Sub ExcelSheetdocs()
        ' Starts as Nothing so the Catch can tell whether the collection was ever obtained before
        ' releasing it.
        Dim books As Microsoft.Office.Interop.Excel.Workbooks = Nothing
        Try
            ' FillSales_docs has to run before the query below reads tblReports.
            FillSales_docs()
            strQuery = "Select  T1 as [Nature of Document],T2 as [Sr No From],T3 as [Sr No To],T4 as [Total Number],T5 as [Cancelled] from tblReports"
            mytable = getSQLResultReports(strQuery, False)
            ' The copy loop reads DataGridView1 rather than mytable, so the binding must happen
            ' before the loop.
            DataGridView1.DataSource = mytable
            excel = New Microsoft.Office.Interop.Excel.Application

            books = excel.Workbooks
            ' The file is opened by path and then taken back through ActiveWorkbook, which is the
            ' workbook just opened in this fresh Excel instance.
            books.Open(GSTR1GovtExcelName)
            workbook = excel.ActiveWorkbook

            ' The sheet is looked up by its tab name; if no tab has that name, the error goes to
            ' the Catch.
            sheet = workbook.Worksheets("docs")
            r = sheet.UsedRange
            ' Value of a multi-cell range returns a 1-based two-dimensional array, so
            ' GetUpperBound(0) gives the used row count and GetUpperBound(1) the used column
            ' count.
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)

            Dim rownum As Integer = array.GetUpperBound(0)
            Dim colnum As Integer = array.GetUpperBound(1)
            Dim Last_Purchase_Row As Integer = rownum - 1

            ' Data is written from row 5 down, one sheet row per grid row, and rows 1 to 4 are
            ' left as they are.
            j = 5
            ' The bound stops one short of RowCount, which leaves out the grid's last row, the
            ' new-row placeholder when the grid allows adding rows. For example, with RowCount 4,
            ' grid rows 0 to 2 go to sheet rows 5 to 7.
            For i = 0 To DataGridView1.RowCount - 2
                ' Grid column k goes to sheet column k+1, and every value is written as the text
                ' from ToString. A cell whose Value is null throws here, which ends the run in the
                ' Catch before any save.
                sheet.Cells(j, 1) = DataGridView1.Item(0, i).Value.ToString
                sheet.Cells(j, 2) = DataGridView1.Item(1, i).Value.ToString
                sheet.Cells(j, 3) = DataGridView1.Item(2, i).Value.ToString
                sheet.Cells(j, 4) = DataGridView1.Item(3, i).Value.ToString
                sheet.Cells(j, 5) = DataGridView1.Item(4, i).Value.ToString
                j = j + 1
            Next
            ' Save writes the filled cells back to GSTR1GovtExcelName before Close, so Close finds
            ' no unsaved changes to ask about.
            workbook.Save()
            workbook.Close()
            excel.Quit()

            ' ReleaseComObject drops the runtime wrapper's reference to each Excel object, and
            ' setting each field to Nothing stops later code from touching a released object.
            runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing

            runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing
            runtime.InteropServices.Marshal.ReleaseComObject(r)
            r = Nothing
            ' books holds its own reference to the Workbooks collection, so it is released as
            ' well.
            runtime.InteropServices.Marshal.ReleaseComObject(books)
            books = Nothing

        Catch ex As Exception
            ' On any error, the message is shown and the method returns without saving. The
            ' workbook is closed and Excel is quit and released.
            MsgBox(Err.Description)
            ' CloseExcelAfterError receives only the three form fields, so the local books is
            ' released here separately.
            CloseExcelAfterError(excel, workbook, sheet)
            If books IsNot Nothing Then
                runtime.InteropServices.Marshal.ReleaseComObject(books)
                books = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Writes the HSN summary for B2B supplies into "hsn(b2b)" with eleven columns. Sorting by T1
    ''' and then T3 groups the rows by HSN and, within each HSN, by UQC.
    ''' </summary>
    Private Sub ExcelSheethsn_b2b()
        Try
            FillSales_HsnUnitWiseNew_b2b()
            strQuery = "Select  T1 as [HSN],T2 as[Description],T3 as [UQC],T4 as [Total Quantity],C1 as [Total Value],T5 as [Rate],C2 as [Taxable Value],C3 as [Integrated Tax Amount],C4 as [Central Tax Amount],C5 as [State/UT Tax Amount],C6 as [Cess Amount] from tblReports order by T1,T3"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Microsoft.Office.Interop.Excel.Application

            excel.Workbooks.Open(GSTR1GovtExcelName)
            workbook = excel.ActiveWorkbook

            sheet = workbook.Worksheets("hsn(b2b)")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)

            Dim rownum As Integer = array.GetUpperBound(0)
            Dim colnum As Integer = array.GetUpperBound(1)
            Dim Last_Purchase_Row As Integer = rownum - 1

            j = 5
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = DataGridView1.Item(0, i).Value.ToString
                sheet.Cells(j, 2) = DataGridView1.Item(1, i).Value.ToString
                ' Column 3 always gets the fixed text "PCS-PIECES". Grid column 2 (T3) only
                ' affects the row order, through the ORDER BY.
                sheet.Cells(j, 3) = "PCS-PIECES"
                sheet.Cells(j, 4) = DataGridView1.Item(3, i).Value.ToString
                sheet.Cells(j, 5) = DataGridView1.Item(4, i).Value.ToString
                sheet.Cells(j, 6) = DataGridView1.Item(5, i).Value.ToString
                sheet.Cells(j, 7) = DataGridView1.Item(6, i).Value.ToString
                sheet.Cells(j, 8) = DataGridView1.Item(7, i).Value.ToString
                sheet.Cells(j, 9) = DataGridView1.Item(8, i).Value.ToString
                sheet.Cells(j, 10) = DataGridView1.Item(9, i).Value.ToString
                sheet.Cells(j, 11) = DataGridView1.Item(10, i).Value.ToString
                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()

            ' Only excel, workbook and sheet are released, because the collection returned by
            ' excel.Workbooks was never stored in a variable.
            runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing

            runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch ex As Exception
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Same query, sort and column layout as the B2B HSN export, but fed by
    ''' FillSales_HsnUnitWiseNew_b2c and written to the "hsn(b2c)" sheet.
    ''' </summary>
    Private Sub ExcelSheethsn_b2c()
        Try
            FillSales_HsnUnitWiseNew_b2c()
            strQuery = "Select  T1 as [HSN],T2 as[Description],T3 as [UQC],T4 as [Total Quantity],C1 as [Total Value],T5 as [Rate],C2 as [Taxable Value],C3 as [Integrated Tax Amount],C4 as [Central Tax Amount],C5 as [State/UT Tax Amount],C6 as [Cess Amount] from tblReports order by T1,T3"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Microsoft.Office.Interop.Excel.Application

            excel.Workbooks.Open(GSTR1GovtExcelName)
            workbook = excel.ActiveWorkbook

            sheet = workbook.Worksheets("hsn(b2c)")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)

            Dim rownum As Integer = array.GetUpperBound(0)
            Dim colnum As Integer = array.GetUpperBound(1)
            Dim Last_Purchase_Row As Integer = rownum - 1

            j = 5
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = DataGridView1.Item(0, i).Value.ToString
                sheet.Cells(j, 2) = DataGridView1.Item(1, i).Value.ToString
                ' As in the B2B sheet, the UQC column is always "PCS-PIECES" whatever T3 holds.
                sheet.Cells(j, 3) = "PCS-PIECES"
                sheet.Cells(j, 4) = DataGridView1.Item(3, i).Value.ToString
                sheet.Cells(j, 5) = DataGridView1.Item(4, i).Value.ToString
                sheet.Cells(j, 6) = DataGridView1.Item(5, i).Value.ToString
                sheet.Cells(j, 7) = DataGridView1.Item(6, i).Value.ToString
                sheet.Cells(j, 8) = DataGridView1.Item(7, i).Value.ToString
                sheet.Cells(j, 9) = DataGridView1.Item(8, i).Value.ToString
                sheet.Cells(j, 10) = DataGridView1.Item(9, i).Value.ToString
                sheet.Cells(j, 11) = DataGridView1.Item(10, i).Value.ToString
                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()

            runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing

            runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch ex As Exception
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the "exemp" sheet with the four rows of FillSales_exemp, in the order it inserted them:
    ''' description, nil-rated, exempted and non-GST values.
    ''' </summary>
    Private Sub ExcelSheetexemp()
        Try
            FillSales_exemp()
            strQuery = "Select  T1 as [Description],C1 as [Nil Rated Supplies],C2 as [Exempted],C3 as [Non-GST Supplies] from tblReports order by SL"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Microsoft.Office.Interop.Excel.Application

            excel.Workbooks.Open(GSTR1GovtExcelName)
            workbook = excel.ActiveWorkbook

            sheet = workbook.Worksheets("exemp")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)

            Dim rownum As Integer = array.GetUpperBound(0)
            Dim colnum As Integer = array.GetUpperBound(1)
            Dim Last_Purchase_Row As Integer = rownum - 1

            j = 5
            ' Four grid columns go to sheet columns A to D, starting at row 5 as in the other
            ' sheets.
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = DataGridView1.Item(0, i).Value.ToString
                sheet.Cells(j, 2) = DataGridView1.Item(1, i).Value.ToString
                sheet.Cells(j, 3) = DataGridView1.Item(2, i).Value.ToString
                sheet.Cells(j, 4) = DataGridView1.Item(3, i).Value.ToString
                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()

            runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing

            runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch ex As Exception
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the note rows built by FillSales_cdnur into the "cdnur" sheet, thirteen columns wide.
    ''' The rows are sorted by D1, which is not itself selected, then by note number T2, then by SL,
    ''' so lines of one note stay together.
    ''' </summary>
    Private Sub ExcelSheetcdnur()
        Try
            FillSales_cdnur()
            ' The invoice columns take T8 and T9, the invoice each note was adjusted against.
            strQuery = "Select  T1 as [UR Type],T2 as [Note/Refund Voucher Number],T3 as [Note/Refund Voucher date],T4 as [Document Type],T8 as [Invoice/Advance Receipt Number],T9 as [Invoice/Advance Receipt Date],T5 as [Reason for Issuing document],T6 as [Place of Supply],C1 as [Note/Refund Voucher Value],C2 as [Rate],C3 as [Taxable Value],C4 as [Cess Amount],T7 as [Pre GST]  from tblReports order by D1,T2,SL"
            ' Sheet columns follow the SELECT order and not the T/C numbering, so T8 and T9 land
            ' in columns 5 and 6 and push T5 (reason) into column 7.
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Microsoft.Office.Interop.Excel.Application

            excel.Workbooks.Open(GSTR1GovtExcelName)
            workbook = excel.ActiveWorkbook

            sheet = workbook.Worksheets("cdnur")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)

            Dim rownum As Integer = array.GetUpperBound(0)
            Dim colnum As Integer = array.GetUpperBound(1)
            Dim Last_Purchase_Row As Integer = rownum - 1

            j = 5
            ' The thirteen grid columns map straight onto sheet columns A to M, with T7 (Pre GST)
            ' last in column 13.
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = DataGridView1.Item(0, i).Value.ToString
                sheet.Cells(j, 2) = DataGridView1.Item(1, i).Value.ToString
                sheet.Cells(j, 3) = DataGridView1.Item(2, i).Value.ToString
                sheet.Cells(j, 4) = DataGridView1.Item(3, i).Value.ToString
                sheet.Cells(j, 5) = DataGridView1.Item(4, i).Value.ToString
                sheet.Cells(j, 6) = DataGridView1.Item(5, i).Value.ToString
                sheet.Cells(j, 7) = DataGridView1.Item(6, i).Value.ToString
                sheet.Cells(j, 8) = DataGridView1.Item(7, i).Value.ToString
                sheet.Cells(j, 9) = DataGridView1.Item(8, i).Value.ToString
                sheet.Cells(j, 10) = DataGridView1.Item(9, i).Value.ToString
                sheet.Cells(j, 11) = DataGridView1.Item(10, i).Value.ToString
                sheet.Cells(j, 12) = DataGridView1.Item(11, i).Value.ToString
                sheet.Cells(j, 13) = DataGridView1.Item(12, i).Value.ToString
                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()

            runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing

            runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch ex As Exception
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the note rows for registered recipients into the "cdnr" sheet, sorted by note date
    ''' D1, then note number T3, then SL. In the select list C5 sits between C1 and C2, so sheet
    ''' column 10 takes C5 (App% of Tax Rate) and column 11 takes C2 (Rate).
    ''' </summary>
    Private Sub ExcelSheetcdnr()
        Try
            FillSales_cdnr()
            strQuery = "Select  T1 as [GSTIN/UIN of Recipient],T2 as[Receiver Name],T3 as [Note No],D1 as [Note Date],T4 as [Note Type],T5 as [Place of Supply],T6 as [Reverse Charge],T7 as [Note Supply Type],C1 as [Note Value],C5 as [App% of Tax Rate],C2 as [Rate],C3 as [Taxable Value],C4 as [Cess Amount]  from tblReports order by D1,T3,SL"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Microsoft.Office.Interop.Excel.Application

            excel.Workbooks.Open(GSTR1GovtExcelName)
            workbook = excel.ActiveWorkbook

            sheet = workbook.Worksheets("cdnr")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)

            Dim rownum As Integer = array.GetUpperBound(0)
            Dim colnum As Integer = array.GetUpperBound(1)
            Dim Last_Purchase_Row As Integer = rownum - 1

            j = 5
            ' Thirteen grid columns go to sheet columns A to M. The note date D1 in grid column 3
            ' is written through ToString, so it reaches the sheet as text rather than as a date
            ' value.
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = DataGridView1.Item(0, i).Value.ToString
                sheet.Cells(j, 2) = DataGridView1.Item(1, i).Value.ToString
                sheet.Cells(j, 3) = DataGridView1.Item(2, i).Value.ToString
                sheet.Cells(j, 4) = DataGridView1.Item(3, i).Value.ToString
                sheet.Cells(j, 5) = DataGridView1.Item(4, i).Value.ToString
                sheet.Cells(j, 6) = DataGridView1.Item(5, i).Value.ToString
                sheet.Cells(j, 7) = DataGridView1.Item(6, i).Value.ToString
                sheet.Cells(j, 8) = DataGridView1.Item(7, i).Value.ToString
                sheet.Cells(j, 9) = DataGridView1.Item(8, i).Value.ToString
                sheet.Cells(j, 10) = DataGridView1.Item(9, i).Value.ToString
                sheet.Cells(j, 11) = DataGridView1.Item(10, i).Value.ToString
                sheet.Cells(j, 12) = DataGridView1.Item(11, i).Value.ToString
                sheet.Cells(j, 13) = DataGridView1.Item(12, i).Value.ToString
                j = j + 1
            Next
            ' Same save, close, quit and release sequence as the other sheets, so each call leaves
            ' no Excel instance held by these fields.
            workbook.Save()
            workbook.Close()
            excel.Quit()

            runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing

            runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch ex As Exception
            ' On failure nothing is saved, because Save comes after the copy loop.
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
End Class
