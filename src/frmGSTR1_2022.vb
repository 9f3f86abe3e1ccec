' Builds the GSTR1 workbook one section at a time for the dates in DtpDate1 and dtpDate2. Each
' FillSales_ method first deletes every tblReports row, then inserts one section's rows from the
' sales, credit note, debit note or cash book tables. The matching ExcelSheet method reads those
' rows back with column aliases and binds them to DataGridView1. It then copies the grid into the
' named sheet of the GSTR1GovtExcelName workbook, saves, and quits Excel. Because tblReports and
' the grid are shared, a fill must be written to its sheet before the next fill runs. Loading the
' form runs seven of the eight sections.
Imports Microsoft.Office.Interop
Public Class frmGSTR1_2022
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' ExcelFolder and selectedfile are read only by Button2_Click, which joins them into the path
    ''' of the workbook it opens; nothing in this class assigns ExcelFolder.
    ''' </summary>
    Public ExcelFolder As String
    Public selectedfile As String
    ''' <summary>
    ''' Every section writer and Button2_Click share these Excel fields and assign them afresh each
    ''' time. After saving, a writer releases the application, workbook and sheet and sets them to
    ''' Nothing, so the next section starts its own Excel instance on the same file. On failure the
    ''' same three fields are handed to CloseExcelAfterError instead.
    ''' </summary>
    Public excel As Excel.Application
    Public workbook As Excel.Workbook
    Public sheet As Excel.Worksheet
    Public r As Excel.Range
    Public array(,) As Object

    ''' <summary>
    ''' Per-row scratch values shared by the fill methods. Each method loads the ones it uses from
    ''' the current source row before building its insert, so no value carries meaning from one call
    ''' to the next. FillSales_b2b declares its own local Category, which hides the field of that
    ''' name inside that method.
    ''' </summary>
    Dim GSTIN As String
    Dim InvNo As String
    Dim Dated As String
    Dim BillNo As String
    Dim BillDate As String
    Dim StateCode As String
    Dim StateAndStateCode As String
    Dim Value As String
    Dim HSNCode As String
    Dim InvValue As String
    Dim TaxableValue As String
    Dim ZeroTaxableValue As String
    Dim IGSTRate As String
    Dim IGSTOn As String
    Dim IGSTAmt As String
    Dim CGSTRate As String
    Dim CGSTOn As String
    Dim CGSTAmt As String
    Dim SGSTRate As String
    Dim SGSTOn As String
    Dim SGSTAmt As String
    Dim CessOn As String
    Dim CessAmt As String
    Dim VATValue As String
    Dim Category As String
    Dim GST As String
    Dim PurNo As String
    Dim VatOn As String
    Dim PayableAmount As String
    Dim FileNameGSTR1 As String
    Dim FileNameGSTR2 As String
    Dim FileNameGSTR3B As String
    Dim FileName2GSTR1 As String
    Dim FileName2GSTR2 As String
    Dim FileName2GSTR3B As String
    Dim FileName As String
    Dim GSTR1SheetName As String
    Dim AccountName As String
    ''' <summary>
    ''' Runs the section writers through their button handlers, so each section's button is hidden
    ''' once it has run. The order is docs, hsn, cdnur, cdnr, b2cs, b2cl, b2b. The exemp section is
    ''' not in this list and runs only from cmdexemp. Each writer and each fill catches its own
    ''' errors and shows a message, so a failing section does not stop the ones after it, and this
    ''' Catch is reached only by errors outside them.
    ''' </summary>
    Private Sub frmGSTR1_2022_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call cmddocs_Click(Me, e)
            Call cmdhsn_Click(Me, e)
            Call cmdcdnur_Click(Me, e)
            Call cmdcdnr_Click(Me, e)
            Call cmdb2cs_Click(Me, e)
            Call cmdb2cl_Click(Me, e)
            Call cmdb2b_Click(Me, e)
            ' The form closes as soon as all sections are written, so opening it performs the
            ' whole export with no user input. It is closed, not disposed: ShowDialog, which
            ' raised this Load, still uses it after Load returns.
            Me.Close()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the b2b sheet and then hides the button so it cannot be clicked again; every cmd
    ''' handler below follows the same two steps for its own section.
    ''' </summary>
    Private Sub cmdb2b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdb2b.Click
        Call ExcelSheetb2b()
        cmdb2b.Visible = False
    End Sub
    ''' <summary>
    ''' Fills tblReports with the single document summary row, then writes its five columns to the
    ''' docs sheet. The aliases in the query only name the grid's columns: cells are copied by
    ''' column position, so in every writer the select list order must match the sheet's column
    ''' order.
    ''' </summary>
    Private Sub ExcelSheetdocs()
        Try

            Call FillSales_docs()
            strQuery = "Select  T1 as [Nature of Document],T2 as [Sr No From],T3 as [Sr No To],T4 as [Total Number],T5 as [Cancelled] from tblReports"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            ' A new Excel instance opens the workbook at GSTR1GovtExcelName for this section
            ' alone. Save writes back into the same file, so sheets written by earlier sections in
            ' the same run are kept.
            excel = New Excel.ApplicationClass
            excel.Workbooks.Open(GSTR1GovtExcelName)

            workbook = excel.ActiveWorkbook
            ' The sheet is found by name, so the workbook must contain a sheet called docs; if it
            ' does not, the lookup throws and the Catch below shows the message and hands the
            ' objects to CloseExcelAfterError.
            sheet = workbook.Worksheets("docs")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)
            Dim uppr, uppc As Integer
            uppr = array.GetUpperBound(0)
            uppc = array.GetUpperBound(1)

            Dim ii As Integer
            ii = uppr - 1
            j = 5
            ' Grid rows 0 to RowCount - 2 are copied, leaving out the grid's last row, which a
            ' DataGridView that allows adding rows keeps as its empty new row. Sheet rows start at
            ' 5 and advance one per grid row. Rows above 5, and rows below the last one written,
            ' keep whatever the file already held.
            For i = 0 To DataGridView1.RowCount - 2
                ' Each value goes in as text through ToString; a null field in the bound table
                ' reaches the cell as an empty string.
                sheet.Cells(j, 1) = (DataGridView1.Item(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1.Item(1, i).Value.ToString)
                sheet.Cells(j, 3) = (DataGridView1.Item(2, i).Value.ToString)
                sheet.Cells(j, 4) = (DataGridView1.Item(3, i).Value.ToString)
                sheet.Cells(j, 5) = (DataGridView1.Item(4, i).Value.ToString)

                j = j + 1
            Next
            ' The workbook is saved and closed and Excel told to quit while the references are
            ' still live; only then are the application, workbook and sheet released and cleared.
            workbook.Save()
            workbook.Close()
            excel.Quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch
            ' Reached when any step above fails, which skips the normal release steps; the three
            ' Excel objects are handed to CloseExcelAfterError after the message is shown.
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the per-code summary built by FillSales_HsnUnitWiseNew to the hsn sheet, one sheet
    ''' row per tblReports row.
    ''' </summary>
    Private Sub ExcelSheethsn()
        Try

            Call FillSales_HsnUnitWiseNew()
            ' T3 holds a net amount on the per-rate rows and a unit name on the per-unit rows,
            ' while T5 holds a rate only on the per-rate rows. Sorting by T1 and then T3 keeps
            ' each code's rows together.
            strQuery = "Select  T1 as [HSN],T2 as[Description],T3 as [UQC],T4 as [Total Quantity],C1 as [Total Value],T5 as [Rate],C2 as [Taxable Value],C3 as [Integrated Tax Amount],C4 as [Central Tax Amount],C5 as [State/UT Tax Amount],C6 as [Cess Amount] from tblReports order by T1,T3"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Excel.ApplicationClass
            excel.Workbooks.Open(GSTR1GovtExcelName)

            workbook = excel.ActiveWorkbook
            sheet = workbook.Worksheets("hsn")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)
            Dim uppr, uppc As Integer
            uppr = array.GetUpperBound(0)
            uppc = array.GetUpperBound(1)

            Dim ii As Integer
            ii = uppr - 1
            j = 5
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = (DataGridView1.Item(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1.Item(1, i).Value.ToString)
                ' The third sheet column always gets the fixed text PCS-PIECES. Grid column 2, the
                ' UQC alias, is never copied, so the unit names stored in T3 do not reach the
                ' sheet.
                sheet.Cells(j, 3) = ("PCS-PIECES")
                sheet.Cells(j, 4) = (DataGridView1.Item(3, i).Value.ToString)
                ' Grid columns 4 and 6 come from C1 and C2, which FillSales_HsnUnitWiseNew fills
                ' with the same value. Sheet columns 5 and 7 are therefore equal on every row.
                sheet.Cells(j, 5) = (DataGridView1.Item(4, i).Value.ToString)
                sheet.Cells(j, 6) = (DataGridView1.Item(5, i).Value.ToString)

                sheet.Cells(j, 7) = (DataGridView1.Item(6, i).Value.ToString)
                sheet.Cells(j, 8) = (DataGridView1.Item(7, i).Value.ToString)
                sheet.Cells(j, 9) = (DataGridView1.Item(8, i).Value.ToString)
                sheet.Cells(j, 10) = (DataGridView1.Item(9, i).Value.ToString)
                sheet.Cells(j, 11) = (DataGridView1.Item(10, i).Value.ToString)

                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the four rows from FillSales_exemp to the exemp sheet. The form's Load does not call
    ''' this method, so it runs only from cmdexemp.
    ''' </summary>
    Private Sub ExcelSheetexemp()
        Try

            Call FillSales_exemp()
            strQuery = "Select  T1 as [Description],C1 as [Nil Rated Supplies],C2 as [Exempted],C3 as [Non-GST Supplies] from tblReports order by SL"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Excel.ApplicationClass
            excel.Workbooks.Open(GSTR1GovtExcelName)

            workbook = excel.ActiveWorkbook
            sheet = workbook.Worksheets("exemp")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)
            Dim uppr, uppc As Integer
            uppr = array.GetUpperBound(0)
            uppc = array.GetUpperBound(1)

            Dim ii As Integer
            ii = uppr - 1
            j = 5
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = (DataGridView1.Item(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1.Item(1, i).Value.ToString)
                sheet.Cells(j, 3) = (DataGridView1.Item(2, i).Value.ToString)
                sheet.Cells(j, 4) = (DataGridView1.Item(3, i).Value.ToString)

                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the notes whose master TIN is empty to the cdnur sheet. The select list places T8 and
    ''' T9 after T4, so grid columns 4 and 5 carry the adjusted invoice number and date even though
    ''' they are the last fields inserted.
    ''' </summary>
    Private Sub ExcelSheetcdnur()
        Try

            Call FillSales_cdnur()
            strQuery = "Select  T1 as [UR Type],T2 as [Note/Refund Voucher Number],T3 as [Note/Refund Voucher date],T4 as [Document Type],T8 as [Invoice/Advance Receipt Number],T9 as [Invoice/Advance Receipt Date],T5 as [Reason for Issuing document],T6 as [Place of Supply],C1 as [Note/Refund Voucher Value],C2 as [Rate],C3 as [Taxable Value],C4 as [Cess Amount],T7 as [Pre GST]  from tblReports order by D1,T2,SL"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Excel.ApplicationClass
            excel.Workbooks.Open(GSTR1GovtExcelName)

            workbook = excel.ActiveWorkbook
            sheet = workbook.Worksheets("cdnur")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)
            Dim uppr, uppc As Integer
            uppr = array.GetUpperBound(0)
            uppc = array.GetUpperBound(1)

            Dim ii As Integer
            ii = uppr - 1
            j = 5
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = (DataGridView1.Item(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1.Item(1, i).Value.ToString)
                sheet.Cells(j, 3) = (DataGridView1.Item(2, i).Value.ToString)
                sheet.Cells(j, 4) = (DataGridView1.Item(3, i).Value.ToString)
                sheet.Cells(j, 5) = (DataGridView1.Item(4, i).Value.ToString)
                sheet.Cells(j, 6) = (DataGridView1.Item(5, i).Value.ToString)
                sheet.Cells(j, 7) = (DataGridView1.Item(6, i).Value.ToString)
                sheet.Cells(j, 8) = (DataGridView1.Item(7, i).Value.ToString)
                sheet.Cells(j, 9) = (DataGridView1.Item(8, i).Value.ToString)
                sheet.Cells(j, 10) = (DataGridView1.Item(9, i).Value.ToString)
                sheet.Cells(j, 11) = (DataGridView1.Item(10, i).Value.ToString)
                sheet.Cells(j, 12) = (DataGridView1.Item(11, i).Value.ToString)
                sheet.Cells(j, 13) = (DataGridView1.Item(12, i).Value.ToString)

                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the credit and debit note rows from FillSales_cdnr to the cdnr sheet, sorted by D1,
    ''' then note number, then SL. C5, the tenth grid column, is never set by FillSales_cdnr, so
    ''' that sheet column gets whatever tblReports holds for it by default.
    ''' </summary>
    Private Sub ExcelSheetcdnr()
        Try

            Call FillSales_cdnr()
            strQuery = "Select  T1 as [GSTIN/UIN of Recipient],T2 as[Receiver Name],T3 as [Note No],D1 as [Note Date],T4 as [Note Type],T5 as [Place of Supply],T6 as [Reverse Charge],T7 as [Note Supply Type],C1 as [Note Value],C5 as [App% of Tax Rate],C2 as [Rate],C3 as [Taxable Value],C4 as [Cess Amount]  from tblReports order by D1,T3,SL"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Excel.ApplicationClass
            excel.Workbooks.Open(GSTR1GovtExcelName)

            workbook = excel.ActiveWorkbook
            sheet = workbook.Worksheets("cdnr")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)
            Dim uppr, uppc As Integer
            uppr = array.GetUpperBound(0)
            uppc = array.GetUpperBound(1)

            Dim ii As Integer
            ii = uppr - 1
            j = 5
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = (DataGridView1.Item(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1.Item(1, i).Value.ToString)
                sheet.Cells(j, 3) = (DataGridView1.Item(2, i).Value.ToString)
                sheet.Cells(j, 4) = (DataGridView1.Item(3, i).Value.ToString)
                sheet.Cells(j, 5) = (DataGridView1.Item(4, i).Value.ToString)
                sheet.Cells(j, 6) = (DataGridView1.Item(5, i).Value.ToString)
                sheet.Cells(j, 7) = (DataGridView1.Item(6, i).Value.ToString)
                sheet.Cells(j, 8) = (DataGridView1.Item(7, i).Value.ToString)
                sheet.Cells(j, 9) = (DataGridView1.Item(8, i).Value.ToString)
                sheet.Cells(j, 10) = (DataGridView1.Item(9, i).Value.ToString)
                sheet.Cells(j, 11) = (DataGridView1.Item(10, i).Value.ToString)
                sheet.Cells(j, 12) = (DataGridView1.Item(11, i).Value.ToString)
                sheet.Cells(j, 13) = (DataGridView1.Item(12, i).Value.ToString)

                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the per-state, per-rate totals from FillSales_b2cs to the b2cs sheet. T4, the third
    ''' alias, is never set by that fill, so the third sheet column takes tblReports' default. T3
    ''' was inserted as an empty string.
    ''' </summary>
    Private Sub ExcelSheetb2cs()
        Try

            Call FillSales_b2cs()
            strQuery = "Select  T1 as [Type],T2 as [Place of Supply],T4 as [Applicable of Tax Rate],C1 as [Rate],C2 as [Taxable Value],C3 as [Cess Amount],T3 as [E-Commerce GSTIN]  from tblReports order by SL"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Excel.ApplicationClass
            excel.Workbooks.Open(GSTR1GovtExcelName)

            workbook = excel.ActiveWorkbook
            sheet = workbook.Worksheets("b2cs")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)
            Dim uppr, uppc As Integer
            uppr = array.GetUpperBound(0)
            uppc = array.GetUpperBound(1)

            Dim ii As Integer
            ii = uppr - 1
            j = 5
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = (DataGridView1.Item(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1.Item(1, i).Value.ToString)
                sheet.Cells(j, 3) = (DataGridView1.Item(2, i).Value.ToString)
                sheet.Cells(j, 4) = (DataGridView1.Item(3, i).Value.ToString)
                sheet.Cells(j, 5) = (DataGridView1.Item(4, i).Value.ToString)
                sheet.Cells(j, 6) = (DataGridView1.Item(5, i).Value.ToString)
                sheet.Cells(j, 7) = (DataGridView1.Item(6, i).Value.ToString)

                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the invoices from FillSales_b2cl to the b2cl sheet, sorted by invoice number and then
    ''' the date text in T7.
    ''' </summary>
    Private Sub ExcelSheetb2cl()
        Try

            Call FillSales_b2cl()
            strQuery = "Select  T2 as [Invoice Number],T7 as [Invoice Date],C1 as [Invoice Value],T3 as [Place of Supply],C2 as [Rate],C3 as [Taxable Value], C4 as [Cess Amount],T6 as [E-Commerce GSTIN]  from tblReports order by T2,T7"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Excel.ApplicationClass
            excel.Workbooks.Open(GSTR1GovtExcelName)
            workbook = excel.ActiveWorkbook
            sheet = workbook.Worksheets("b2cl")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)
            Dim uppr, uppc As Integer
            uppr = array.GetUpperBound(0)
            uppc = array.GetUpperBound(1)

            Dim ii As Integer
            ii = uppr - 1
            j = 5
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = (DataGridView1.Item(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1.Item(1, i).Value.ToString)
                sheet.Cells(j, 3) = (DataGridView1.Item(2, i).Value.ToString)
                sheet.Cells(j, 4) = (DataGridView1.Item(3, i).Value.ToString)
                ' Sheet column 5 gets an empty string, and the remaining grid columns move right
                ' by one: grid columns 4 to 7 land in sheet columns 6 to 9. Adding a field to the
                ' select list means shifting these indices as well.
                sheet.Cells(j, 5) = ("")
                sheet.Cells(j, 6) = (DataGridView1.Item(4, i).Value.ToString)
                sheet.Cells(j, 7) = (DataGridView1.Item(5, i).Value.ToString)
                sheet.Cells(j, 8) = (DataGridView1.Item(6, i).Value.ToString)
                sheet.Cells(j, 9) = (DataGridView1.Item(7, i).Value.ToString)
                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the invoice rows from FillSales_b2b to the b2b sheet, thirteen columns in the order
    ''' of the select list.
    ''' </summary>
    Private Sub ExcelSheetb2b()
        Try
            Call FillSales_b2b()
            ' Sorting by T2 and then C2 keeps each invoice's rate rows together, whichever of the
            ' two sales tables they came from. C5 is never set by the fill, so that column takes
            ' tblReports' default.
            strQuery = "Select  T1 as [GTSIN/UIN of Recipant],T8 as [Receiver Name],T2 as [Invoice Number],T7 as [Invoice Date],C1 as [Invoice Value],T3 as [Place of Supply],T4 as [Reverse Charge], C5 as [App% of Tax Rate Type], T5 as [Invoice Type],T6 as [E-commerce GSTIN], C2 as [Rate],C3 as [Taxable Value],C4 as [Cess Amount] from tblReports order by T2,C2"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            excel = New Excel.ApplicationClass
            excel.Workbooks.Open(GSTR1GovtExcelName)

            workbook = excel.ActiveWorkbook
            sheet = workbook.Worksheets("b2b")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)
            Dim uppr, uppc As Integer
            uppr = array.GetUpperBound(0)
            uppc = array.GetUpperBound(1)

            Dim ii As Integer
            ii = uppr - 1
            j = 5
            For i = 0 To DataGridView1.RowCount - 2
                sheet.Cells(j, 1) = (DataGridView1.Item(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1.Item(1, i).Value.ToString)

                sheet.Cells(j, 3) = (DataGridView1.Item(2, i).Value.ToString)
                sheet.Cells(j, 4) = (DataGridView1.Item(3, i).Value.ToString)
                sheet.Cells(j, 5) = (DataGridView1.Item(4, i).Value.ToString)
                sheet.Cells(j, 6) = (DataGridView1.Item(5, i).Value.ToString)
                sheet.Cells(j, 7) = (DataGridView1.Item(6, i).Value.ToString)
                sheet.Cells(j, 8) = (DataGridView1.Item(7, i).Value.ToString)
                sheet.Cells(j, 9) = (DataGridView1.Item(8, i).Value.ToString)
                sheet.Cells(j, 10) = (DataGridView1.Item(9, i).Value.ToString)
                sheet.Cells(j, 11) = (DataGridView1.Item(10, i).Value.ToString)
                sheet.Cells(j, 12) = (DataGridView1.Item(11, i).Value.ToString)
                sheet.Cells(j, 13) = (DataGridView1.Item(12, i).Value.ToString)


                j = j + 1
            Next
            workbook.Save()
            workbook.Close()
            excel.Quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds tblReports with one row per invoice and rate, for invoices that have a TIN. It
    ''' reads tblSalesMaster3 with tblSalesDetails3, then tblSalesMaster with tblSalesDetails,
    ''' through identical loops. For each invoice the six rate values from 0.00 to 28.00 are tried
    ''' against the lines' VAT. A row is inserted only when that rate has a nonzero taxable value or
    ''' cess, so an invoice with lines at two rates gives two rows sharing number, value and date.
    ''' </summary>
    Private Sub FillSales_b2b()
        Dim Category As String
        Try
            ' Clearing tblReports first makes the table hold only this section. Every fill does
            ' the same, so its rows must reach the sheet before another fill runs.
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'"
            ' Reads only invoices dated between the two pickers' dates, both ends included, with a
            ' non-empty TIN and DetailsFrom 'Invoice'. The picker text sits between # signs as a
            ' date literal, so it must be text the database reads as a date.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,Total,VatAmt,AccountName,SplDiscAmt from tblSalesMaster3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                ' CDate and Format turn the stored date into day, abbreviated month and two-digit
                ' year. This text goes to both T7 and D1.
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                ' The place of supply text is the state code, a hyphen and the state name; for
                ' example code 09 and name X give 09-X.
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' The invoice value is Total plus VatAmt minus SplDiscAmt, to two decimals; for
                ' example 1000, 180 and 50 give 1130.00. Val turns an empty or null field into 0,
                ' so a missing amount counts as zero instead of failing.
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                Var1 = mytable2.Rows(i).Item(7).ToString

                GST = "0"
                ' j runs from 1 to 6, and each If sets GST to one fixed rate text, which is then
                ' quoted into the VAT test of the lines query. Lines whose VAT matches none of the
                ' six values are not counted in any row.
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"

                    ' Sums the invoice's lines at this rate. With no matching lines the sums are
                    ' null, which ToString makes empty and Val makes 0. Both tests below then fail
                    ' and no row is inserted.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblSalesDetails3 where InvNo='" & SqlText(InvNo) & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")

                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ' ZeroTaxableValue is Sum(Amount) minus Sum(SplDiscValue), and it replaces the
                    ' taxable value only at the 0.00 rate. For example, lines of 400 and 100 with
                    ' a 20 discount give 480.00 at that rate, while other rates keep Sum(VATOn).
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")

                    If Val(GST) = "0" Then TaxableValue = ZeroTaxableValue
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then

                        ' Reverse Charge is Y only when GSTReverseCharge is the text True and the
                        ' rate is 0.00; every other row gets N.
                        If GSTReverseCharge = "True" And GST = "0.00" Then
                            Category = "Y"
                        Else : Category = "N"
                        End If
                        ' T5 is always Regular B2B and T6 is empty. T8 gets the account name held
                        ' in Var1 from this master row.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T8,C1,C2,C3,C4,D1) values('" & SqlText(GSTIN) & "','" & SqlText(InvNo) & "','" & SqlText(StateAndStateCode) & "','" & Category & "','Regular B2B','','" & Dated & "','" & SqlText(Var1) & "','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If

                Next
            Next
            ' The same loop over the main sales tables. Rows from both passes stay in tblReports
            ' together, and the sheet query's sort merges them.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,Total,VatAmt,AccountName,SplDiscAmt from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                Var1 = mytable2.Rows(i).Item(7).ToString

                GST = "0"
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"

                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where InvNo='" & SqlText(InvNo) & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")

                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")

                    If Val(GST) = "0" Then TaxableValue = ZeroTaxableValue
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        If GSTReverseCharge = "True" And GST = "0.00" Then
                            Category = "Y"
                        Else : Category = "N"
                        End If
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T8,C1,C2,C3,C4,D1) values('" & SqlText(GSTIN) & "','" & SqlText(InvNo) & "','" & SqlText(StateAndStateCode) & "','" & Category & "','Regular B2B','','" & Dated & "','" & SqlText(Var1) & "','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds tblReports with note rows for parties that have a TIN, from four sources in turn:
    ''' credit note masters, debit note masters, then cash book entries in Credit Note mode and in
    ''' Debit Note mode. Master-based notes are split by the six rate values as in FillSales_b2b and
    ''' marked C or D in T4. Each cash book entry gives one row with zero cess. Every row carries N
    ''' in T6 and Regular B2B in T7.
    ''' </summary>
    Private Sub FillSales_cdnr()
        Try
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'"
            strQuery = "select TIN,InvNo,Dated,State,StateCode,Total,VatAmt,AccountName,SplDiscAmt from tblCreditNoteMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' For credit notes the note value is Total plus VatAmt minus SplDiscAmt; the debit
                ' note loop below uses VatOnAmt in place of Total.
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                AccountName = mytable2.Rows(i).Item(7).ToString

                GST = "0"
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"

                    ' Note lines are summed from CessValue, where the sales fills use CessOnValue;
                    ' both cess columns are added into CessAmt.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblCreditNoteDetails where InvNo='" & SqlText(InvNo) & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")

                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")

                    If Val(GST) = "0" Then
                        If Val(GST) = "0" Then TaxableValue = ZeroTaxableValue
                    End If
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        ' The column layout differs from the b2b insert: T2 is the account name,
                        ' T3 the note number, T5 the place of supply, and the date goes only to
                        ' D1.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & SqlText(GSTIN) & "','" & SqlText(AccountName) & "','" & SqlText(InvNo) & "','C','" & SqlText(StateAndStateCode) & "','N','Regular B2B','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt,VatAmt,AccountName,SplDiscAmt from tblDebitNoteMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                AccountName = mytable2.Rows(i).Item(7).ToString

                GST = "0"
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"

                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblDebitNoteDetails where InvNo='" & SqlText(InvNo) & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")

                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")

                    If Val(GST) = "0" Then TaxableValue = ZeroTaxableValue
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & SqlText(GSTIN) & "','" & SqlText(AccountName) & "','" & SqlText(InvNo) & "','D','" & SqlText(StateAndStateCode) & "','N','Regular B2B','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
            ' Selects cash book entries with a GSTIN, a nonzero GST and Mode Credit Note. These
            ' two cash book queries do not append Where, so DetailsFrom is not checked for them.
            strQuery = "select GSTIN,EntryNo,Dated,State,StateCode,Debit,Credit,GST,Mode,Remarks1,AcName from tblCashBook where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and GSTIN<>'' and GST<>0 and Mode='Credit Note'"
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' Debit and Credit pass through Val, so empty fields become 0 before the choice
                ' below.
                Var1 = Val(mytable2.Rows(i).Item(5).ToString)
                Var2 = Val(mytable2.Rows(i).Item(6).ToString)
                ' The rate is Val of the GST field, so a stored 18 is written as 18 rather than
                ' 18.00.
                GST = Val(mytable2.Rows(i).Item(7).ToString)
                Var3 = mytable2.Rows(i).Item(8).ToString

                ' Remarks1 passes through Val, so only a leading number survives: 0045 becomes 45,
                ' and text that does not start with digits becomes 0.
                Var4 = Val(mytable2.Rows(i).Item(9).ToString) 'Old Invoice No
                AccountName = mytable2.Rows(i).Item(10).ToString
                ' This query selects only Mode Credit Note, so here Var3 always becomes C and
                ' InvNo stays the entry number. The Debit Note branch takes effect in the next
                ' loop.
                If Var3 = "Debit Note" Then
                    Var3 = "D"
                    InvNo = Var4
                Else
                    Var3 = "C"
                End If
                ' The taxable value is the Debit amount when it is nonzero, otherwise the Credit
                ' amount; for example Debit 0 and Credit 500 give 500.00. The same figure is
                ' written to C1 as the note value and to C3 as the taxable value.
                If Val(Var1) <> 0 Then
                    TaxableValue = Var1
                Else : TaxableValue = Var2
                End If
                TaxableValue = Format(CDec(Val(TaxableValue)), "0.00")
                VATValue = TaxableValue
                CessAmt = "0.00"
                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & SqlText(GSTIN) & "','" & SqlText(AccountName) & "','" & SqlText(InvNo) & "','" & Var3 & "','" & SqlText(StateAndStateCode) & "','N','Regular B2B','" & TaxableValue & "','" & GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                getSQLResultReports(strQuery, False)
            Next

            strQuery = "select GSTIN,EntryNo,Dated,State,StateCode,Debit,Credit,GST,Mode,Remarks1,AcName from tblCashBook where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and GSTIN<>'' and GST<>0 and Mode='Debit Note' "
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                Var1 = Val(mytable2.Rows(i).Item(5).ToString)
                Var2 = Val(mytable2.Rows(i).Item(6).ToString)
                GST = Val(mytable2.Rows(i).Item(7).ToString)
                Var3 = mytable2.Rows(i).Item(8).ToString
                Var4 = Val(mytable2.Rows(i).Item(9).ToString) 'Old Invoice No
                AccountName = mytable2.Rows(i).Item(10).ToString

                ' For Debit Note entries, the note number written to T3 is the number Val read
                ' from Remarks1, not the entry number.
                If Var3 = "Debit Note" Then
                    InvNo = Var4
                    Var3 = "D"
                Else : Var3 = "C"
                End If
                If Val(Var1) <> 0 Then
                    TaxableValue = Var1
                Else : TaxableValue = Var2
                End If
                TaxableValue = Format(CDec(Val(TaxableValue)), "0.00")
                VATValue = TaxableValue
                CessAmt = "0.00"
                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & SqlText(GSTIN) & "','" & SqlText(AccountName) & "','" & SqlText(InvNo) & "','" & Var3 & "','" & SqlText(StateAndStateCode) & "','N','Regular B2B','" & TaxableValue & "','" & GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                getSQLResultReports(strQuery, False)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds tblReports with rows for credit and debit notes whose master TIN is empty, split by
    ''' rate as in the other note fills. Each row's type in T1 is decided by that rate group's own
    ''' taxable value, not the whole note's. The adjusted invoice number and date go to T8 and T9.
    ''' </summary>
    Friend Sub FillSales_cdnur()
        Try
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'"
            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt,VatAmt,SplDiscAmt,BillNo,BillDate from tblCreditNoteMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN='' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                ' BillNo and BillDate are the invoice the note's Adjust set it against (empty when it
                ' has none); the Adjust saves BillDate as dd-MMM-yy text.
                BillNo = mytable2.Rows(i).Item(8).ToString : BillDate = mytable2.Rows(i).Item(9).ToString
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' Here the note value is VatOnAmt plus VatAmt minus SplDiscAmt, for credit and
                ' debit notes alike.
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(7).ToString)), "0.00")

                GST = "0"
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"

                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue)  from tblCreditNoteDetails where InvNo='" & SqlText(InvNo) & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")

                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")

                    If Val(GST) = "0" Then
                        If Val(GST) = "0" Then TaxableValue = ZeroTaxableValue
                    End If
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        ' T1 is B2CL when this rate's taxable value is 250000 or more, and B2CS
                        ' otherwise. For example, 300000 at 18.00 gives B2CL while 100000 at 5.00
                        ' on the same note gives B2CS. The GSTIN variable only carries this text;
                        ' it is reloaded from the next master row.
                        If Val(TaxableValue) >= "250000" Then GSTIN = "B2CL" Else : GSTIN = "B2CS"
                        ' T3 and D1 both get the note date. T5 carries the fixed reason text, T8 and
                        ' T9 the adjusted invoice.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1,T8,T9) values('" & GSTIN & "','" & SqlText(InvNo) & "','" & Dated & "','C','Sales Return','" & SqlText(StateAndStateCode) & "','N','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "','" & SqlText(BillNo) & "','" & SqlText(BillDate) & "')"
                        getSQLResultReports(strQuery, False)
                    End If

                Next
            Next
            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt,VatAmt,SplDiscAmt,BillNo,BillDate from tblDebitNoteMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN='' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                ' The debit note keeps BillDate as a date, so it is written in the same form as Dated.
                BillNo = mytable2.Rows(i).Item(8).ToString : BillDate = mytable2.Rows(i).Item(9).ToString
                If BillDate <> "" Then BillDate = Format(CDate(BillDate), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(7).ToString)), "0.00")

                GST = "0"
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"

                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue)  from tblDebitNoteDetails where InvNo='" & SqlText(InvNo) & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")

                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")

                    If Val(GST) = "0" Then
                        If Val(GST) = "0" Then TaxableValue = ZeroTaxableValue
                    End If
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        If Val(TaxableValue) >= "250000" Then GSTIN = "B2CL" Else : GSTIN = "B2CS"
                        ' Debit notes get D in T4 and the fixed reason Purchase Return in T5;
                        ' BillDate has already been reformatted or left empty above.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1,T8,T9) values('" & GSTIN & "','" & SqlText(InvNo) & "','" & Dated & "','D','Purchase Return','" & SqlText(StateAndStateCode) & "','N','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "','" & SqlText(BillNo) & "','" & BillDate & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds tblReports from tblSalesMaster invoices whose ReturnType is b2cl, one row per
    ''' invoice and rate. tblSalesMaster3 is not read by this fill.
    ''' </summary>
    Private Sub FillSales_b2cl()
        Try
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'"
            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cl' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' The master's VatOnAmt goes to C1 as the invoice value on every rate row of the
                ' invoice, while C3 holds only that rate's Sum(VATOn).
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString)), "0.00")
                GST = "0"
                ' j starts at 2, so the 0.00 rate is never queried and zero-rated lines give no
                ' row; the j = 1 test never matches here.
                For j = 2 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"

                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where InvNo='" & SqlText(InvNo) & "' and VAT='" & GST & "'", False)
                    VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    If Val(VATValue) <> "0" Or Val(CessAmt) <> "0" Then
                        ' T1 gets the TIN, but the sheet query selects neither T1, T4 nor T5. The
                        ' date goes to both T7 and D1.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & SqlText(GSTIN) & "','" & SqlText(InvNo) & "','" & SqlText(StateAndStateCode) & "','N','Regular','','" & Dated & "','" & TaxableValue & "','" & GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If

                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds tblReports with one row per state and rate. Each row totals lines from
    ''' tblSalesDetails and tblSalesDetails3 that have an empty GSTIN, ReturnType b2cs and a date in
    ''' range. The states come from the State Code group of tblGeneralMaster, so lines whose
    ''' StateCode is not in that list are not counted.
    ''' </summary>
    Private Sub FillSales_b2cs()
        Try
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'"
            mytable2 = getSQLResult("select Name,C1 from tblGeneralMaster where Groupp='State Code'", False)
            ' With no states listed, it returns after the message. tblReports is already cleared,
            ' so the b2cs sheet gets no rows.
            If mytable2.Rows.Count = "0" Then
                MsgBox("State and State Code not available")
                Return
            End If
            For i = 0 To mytable2.Rows.Count - 1
                StateCode = mytable2.Rows(i).Item(1).ToString
                StateAndStateCode = mytable2.Rows(i).Item(1).ToString & "-" & mytable2.Rows(i).Item(0).ToString
                GST = "0"
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"
                    ' At the 0.00 rate the value is Sum(Amount) less Sum(SplDiscValue), otherwise
                    ' Sum(VATOn). In each branch the second query adds the other details table's
                    ' totals; for example 700 from one table and 300 from the other at 12.00 give
                    ' 1000.00.
                    If Val(GST) = "0" Then
                        strQuery = "Select Sum(Amount),Sum(CessOnValue),Sum(Cess2Value),Sum(SplDiscValue) from tblSalesDetails where VAT='" & GST & "' and StateCode='" & SqlText(StateCode) & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
                        mytable = getSQLResult(strQuery, False)
                        VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                        CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")

                        strQuery = "Select Sum(Amount),Sum(CessOnValue),Sum(Cess2Value),Sum(SplDiscValue) from tblSalesDetails3 where VAT='" & GST & "' and StateCode='" & SqlText(StateCode) & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
                        mytable = getSQLResult(strQuery, False)
                        VATValue = Format(CDec(Val(VATValue) + Val(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(3).ToString))), "0.00")
                        CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    Else
                        strQuery = "Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where VAT='" & GST & "' and StateCode='" & SqlText(StateCode) & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
                        mytable = getSQLResult(strQuery, False)
                        VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                        CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")

                        strQuery = "Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails3 where VAT='" & GST & "' and StateCode='" & SqlText(StateCode) & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
                        mytable = getSQLResult(strQuery, False)
                        VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                        CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    End If


                    If Val(VATValue) <> "0" Or Val(CessAmt) <> "0" Then
                        ' T1 is the fixed text OE and T3 is empty; C1 holds the rate, C2 the
                        ' taxable value and C3 the cess.
                        strQuery = "Insert into tblReports(T1,T2,T3,C1,C2,C3) values('OE','" & SqlText(StateAndStateCode) & "','','" & GST & "','" & VATValue & "','" & CessAmt & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds tblReports with exactly four rows of 0.00-rate totals, each Sum(Amount) less
    ''' Sum(SplDiscValue) from tblSalesDetails only. Inter-state and intra-state are told apart by
    ''' comparing the line's StateCode with FStateCode. Registered and unregistered are told apart
    ''' by whether GSTIN is empty, and the unregistered rows also need ReturnType b2cs. Every row is
    ''' inserted even when its total is 0.00, and the other two amounts are always 0.00.
    ''' </summary>
    Private Sub FillSales_exemp()
        Try
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'"
            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode<>'" & SqlText(FStateCode) & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and GSTIN<>'' " & Where
            mytable = getSQLResult(strQuery, False)
            ' If no lines match, both sums are null and Val makes them 0, so the row gets 0.00.
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Inter-State supplies to registered persons','" & VATValue & "','0.00','0.00')", False)

            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode='" & SqlText(FStateCode) & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and GSTIN<>'' " & Where
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Intra-State supplies to registered persons','" & VATValue & "','0.00','0.00')", False)

            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode<>'" & SqlText(FStateCode) & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Inter-State supplies to unregistered persons','" & VATValue & "','0.00','0.00')", False)

            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode='" & SqlText(FStateCode) & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Intra-State supplies to unregistered persons','" & VATValue & "','0.00','0.00')", False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds tblReports with summary rows for each code in the HSN Code and SAC Code groups of
    ''' tblGeneralMaster, adding matching lines of tblSalesDetails and tblSalesDetails3. Each code
    ''' gets one row per rate for lines with an empty Unit, then one row per unit from the Unit
    ''' group covering all rates. A final row totals lines with an empty HSNCode. Integrated tax
    ''' comes from CSTValue, central from ExiceValue and state from SurchargeValue.
    ''' </summary>
    Friend Sub FillSales_HsnUnitWiseNew()
        Try
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'"
            mytable2 = getSQLResult("select Name,C1,C2 from tblGeneralMaster where Groupp='HSN Code' or Groupp='SAC Code'", False)
            For i = 0 To mytable2.Rows.Count - 1
                Var1 = mytable2.Rows(i).Item(0).ToString
                Var2 = mytable2.Rows(i).Item(1).ToString
                ' Var4 holds the master's C2 only briefly; the rate loop overwrites it with the
                ' net amount total before it is used.
                Var4 = mytable2.Rows(i).Item(2).ToString
                GST = "0"
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"

                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty),Sum(NetAmount) from tblSalesDetails where HSNCode='" & SqlText(Var1) & "' and Unit='' and VAT='" & GST & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
                    mytable = getSQLResult(strQuery, False)
                    VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    ' Var3 is the quantity total and Var4 the NetAmount total for this code, rate
                    ' and empty unit.
                    Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")
                    Var4 = Format(CDec(Val(mytable.Rows(0).Item(7).ToString)), "0.00")

                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty),Sum(NetAmount) from tblSalesDetails3 where HSNCode='" & SqlText(Var1) & "' and Unit='' and VAT='" & GST & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
                    mytable = getSQLResult(strQuery, False)
                    ' The second query adds tblSalesDetails3's sums to the first table's; Format
                    ' keeps two decimals after each addition.
                    VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")
                    Var4 = Format(CDec(Val(Var4) + Val(mytable.Rows(0).Item(7).ToString)), "0.00")

                    ' At the 0.00 rate the taxable value becomes the net amount total; for example
                    ' 250 of net amount at 0.00 gives a row whose C1 and C2 are both 250.00.
                    If GST = "0.00" Then VATValue = Var4
                    If Val(VATValue) <> "0" Or Val(IGSTAmt) <> "0" Or Val(CGSTAmt) <> "0" Or Val(SGSTAmt) <> "0" Or Val(CessAmt) <> "0" Then
                        ' C1 and C2 get the same value, T3 the net amount, T4 the quantity and T5
                        ' the rate text.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6,T5) values('" & SqlText(Var1) & "','" & SqlText(Var2) & "','" & Var4 & "','" & Var3 & "','" & VATValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "','" & GST & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next

                ' Units come from the Unit group; j is reused here as the row index into that
                ' list.
                mytable1 = getSQLResult("select Name from tblGeneralMaster where Groupp='Unit'", False)
                For j = 0 To mytable1.Rows.Count - 1
                    Var5 = mytable1.Rows(j).Item(0).ToString

                    ' These per-unit queries do not filter by VAT, so each row adds up every rate
                    ' for the code and leaves T5 unset. At the 0.00 rate, VATOn is summed here
                    ' rather than the net amount.
                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='" & SqlText(Var1) & "' and Unit='" & SqlText(Var5) & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
                    mytable = getSQLResult(strQuery, False)
                    VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")

                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='" & SqlText(Var1) & "'  and Unit='" & SqlText(Var5) & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
                    mytable = getSQLResult(strQuery, False)
                    VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")

                    If Val(VATValue) <> "0" Or Val(IGSTAmt) <> "0" Or Val(CGSTAmt) <> "0" Or Val(SGSTAmt) <> "0" Or Val(CessAmt) <> "0" Then
                        ' T3 holds the unit name on these rows.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & SqlText(Var1) & "','" & SqlText(Var2) & "','" & SqlText(Var5) & "','" & Var3 & "','" & VATValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                        getSQLResultReports(strQuery, False)
                    End If

                Next
            Next
            ' Lines with an empty HSNCode are totalled once, over all units and rates. The row is
            ' inserted with empty code and description only when some amount is nonzero.
            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")
            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")
            Var1 = "" : Var2 = ""
            If Val(VATValue) <> "0" Or Val(IGSTAmt) <> "0" Or Val(CGSTAmt) <> "0" Or Val(SGSTAmt) <> "0" Or Val(CessAmt) <> "0" Then
                strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & Var1 & "','" & Var2 & "','','" & Var3 & "','" & VATValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                getSQLResultReports(strQuery, False)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds tblReports with a single row from tblSalesMaster invoices in the date range: lowest
    ''' and highest invoice number, their count, and the derived Cancelled figure.
    ''' </summary>
    Private Sub FillSales_docs()
        Try
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'"
            mytable2 = getSQLResult("select min(InvNo) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where, False)
            Var1 = mytable2.Rows(0).Item(0).ToString
            mytable2 = getSQLResult("select max(InvNo) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where, False)
            Var2 = mytable2.Rows(0).Item(0).ToString
            mytable2 = getSQLResult("select count(InvNo) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where, False)
            Var3 = mytable2.Rows(0).Item(0).ToString
            ' Cancelled is the span of serial numbers minus the invoices found. Mid drops the
            ' first character of each number. For example, min "S001", max "S010" and 8 invoices
            ' give 10 - 1 - 8 + 1 = 2.
            Var4 = Val(Val(Mid(Var2, 2, Var2.Length)) - Val(Mid(Var1, 2, Var1.Length))) - Val(Var3) + 1
            ' With no invoices in range, min and max come back empty and Val gives 0, so Cancelled
            ' is 0 - 0 - 0 + 1 = 1 and the count is 0.
            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5) values('Invoices for outward supply','" & SqlText(Var1) & "','" & SqlText(Var2) & "','" & Var3 & "','" & Var4 & "')"
            getSQLResultReports(strQuery, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the workbook chosen in ComboBox1 from ExcelFolder and picks the sheet whose number is
    ''' typed in TextBox2. It writes Yes into a fixed cell and saves. TextBox1 then shows the file
    ''' name, and TextBox2 shows the sheet's name in place of the number. Text in TextBox2 that
    ''' cannot convert to an Integer fails at SheetNo and ends in the message box.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            selectedfile = ComboBox1.GetItemText(ComboBox1.SelectedItem)
            TextBox1.Text = selectedfile
            Dim ExcelFile As String
            ExcelFile = ExcelFolder & "\" & selectedfile
            excel = New Excel.ApplicationClass
            excel.Workbooks.Open(CType(ExcelFile, String))
            workbook = excel.ActiveWorkbook
            Dim SheetNo As Integer
            SheetNo = TextBox2.Text
            sheet = workbook.Worksheets(SheetNo)
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)
            Dim uppr, uppc As Integer
            uppr = array.GetUpperBound(0)
            uppc = array.GetUpperBound(1)
            Dim ii As Integer
            ii = uppr - 1
            TextBox2.Text = ii
            TextBox2.Text = sheet.Name
            ' Cells(2, 2) is row 2, column 2, that is cell B2.
            sheet.Cells(2, 2) = "Yes"
            workbook.Save()
            workbook.Close()
            excel.Quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub cmdhsn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdhsn.Click
        Call ExcelSheethsn()
        cmdhsn.Visible = False
    End Sub

    Private Sub cmdcdnr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcdnr.Click
        Call ExcelSheetcdnr()
        cmdcdnr.Visible = False
    End Sub

    Private Sub cmdb2cs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdb2cs.Click
        Call ExcelSheetb2cs()
        cmdb2cs.Visible = False
    End Sub

    Private Sub cmdexemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexemp.Click
        Call ExcelSheetexemp()
        cmdexemp.Visible = False
    End Sub

    Private Sub cmddocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddocs.Click
        Call ExcelSheetdocs()
        cmddocs.Visible = False
    End Sub

    Private Sub cmdcdnur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcdnur.Click
        Call ExcelSheetcdnur()
        cmdcdnur.Visible = False
    End Sub
    Private Sub cmdb2cl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdb2cl.Click
        Call ExcelSheetb2cl()
        cmdb2cl.Visible = False
    End Sub

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal; for example A'B
    ''' becomes A''B. Rate text, dates and formatted amounts are inserted in this class without
    ''' passing through it.
    ''' </summary>
    Private Function SqlText(ByVal Source As String) As String
        Return Replace(Source, "'", "''")
    End Function
End Class
