' Exports sales data into the GSTR1 Excel workbook named by GSTR1GovtExcelName, with one routine
' per worksheet (b2cs, b2cl and b2b,sez,de). Each export calls a fill routine, reads tblReports
' back with aliased columns into mytable and DataGridView1, and opens Excel. It then writes grid
' rows cell by cell from row 5 down, saves and quits. The routines share form-level fields such as
' excel, workbook, sheet, mytable and j, so they must run one after another. For B2B,
' FillSales_b2b empties tblReports and rebuilds it from two pairs of sales tables, and it sets
' b2bFillFailed so the export can stop before opening Excel.
Imports excel = Microsoft.Office.Interop.Excel

Partial Public Class frmGSTR1_2025

    Inherits System.Windows.Forms.Form


    Private Sub ExcelSheetb2cs()

        Try


            ' This is called first because the select that follows reads tblReports, so whatever
            ' the table holds at that point is what gets exported.
            FillSales_b2cs()
            ' The aliases only label the grid columns. The Excel writes below go by grid column
            ' position, so the field order in this select decides which sheet column each value
            ' lands in.
            strQuery = "Select  T1 as [Type],T2 as [Place of Supply],T4 as [Applicable of Tax Rate],C1 as [Rate],C2 as [Taxable Value],C3 as [Cess Amount],T3 as [E-Commerce GSTIN]  from tblReports order by SL"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable


            ' A new Excel instance is started for each export and quit at the end. The workbook is
            ' saved in place, so the file at GSTR1GovtExcelName itself is changed.
            excel = New Microsoft.Office.Interop.Excel.ApplicationClass


            excel.Workbooks.Open(GSTR1GovtExcelName)
            workbook = excel.ActiveWorkbook
            sheet = workbook.Worksheets.Item("b2cs")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)

            Dim maxRow = array.GetUpperBound(0)
            Dim maxCol = array.GetUpperBound(1)

            Dim colCount As Integer = maxRow - 1

            ' Data starts at sheet row 5, leaving rows 1 to 4 of the template as they are. j
            ' counts sheet rows while i counts grid rows.
            j = 5
            ' The loop stops one short of RowCount, which skips the last grid row: the empty
            ' new-row placeholder when the grid allows adding rows. With no data rows the loop
            ' does not run and the workbook is saved unchanged.
            For i = 0 To DataGridView1.RowCount() - 2

                ' Every value is written as text. Database nulls come through as DBNull, whose
                ' ToString is an empty string.
                sheet.Cells(j, 1) = (DataGridView1(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1(1, i).Value.ToString)
                sheet.Cells(j, 3) = (DataGridView1(2, i).Value.ToString)
                sheet.Cells(j, 4) = (DataGridView1(3, i).Value.ToString)
                sheet.Cells(j, 5) = (DataGridView1(4, i).Value.ToString)
                sheet.Cells(j, 6) = (DataGridView1(5, i).Value.ToString)
                sheet.Cells(j, 7) = (DataGridView1(6, i).Value.ToString)

                j = j + 1

            Next

            ' Save, Close and Quit come before the COM references are released. Setting each
            ' reference to Nothing afterwards means these fields no longer hold the Excel process
            ' open.
            workbook.Save()
            workbook.Close()
            excel.Quit()


            System.Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            System.Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing


        Catch
            ' On any failure the message is shown and the shared objects go to
            ' CloseExcelAfterError. They may be Nothing if the error came before Excel was opened.
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    Private Sub ExcelSheetb2cl()

        Try


            ' After filling, rows are read back sorted by invoice number and then by date.
            FillSales_b2cl()
            strQuery = "Select  T2 as [Invoice Number],T7 as [Invoice Date],C1 as [Invoice Value],T3 as [Place of Supply],C2 as [Rate],C3 as [Taxable Value], C4 as [Cess Amount],T6 as [E-Commerce GSTIN]  from tblReports order by T2,T7"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable


            excel = New Microsoft.Office.Interop.Excel.ApplicationClass


            excel.Workbooks.Open(GSTR1GovtExcelName)
            workbook = excel.ActiveWorkbook
            sheet = workbook.Worksheets.Item("b2cl")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)

            Dim maxRow = array.GetUpperBound(0)
            Dim maxCol = array.GetUpperBound(1)

            Dim colCount As Integer = maxRow - 1

            j = 5
            For i = 0 To DataGridView1.RowCount() - 2

                sheet.Cells(j, 1) = (DataGridView1(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1(1, i).Value.ToString)
                sheet.Cells(j, 3) = (DataGridView1(2, i).Value.ToString)
                sheet.Cells(j, 4) = (DataGridView1(3, i).Value.ToString)
                ' Sheet column 5 is always blanked and gets no grid value, so grid columns 4 to 7
                ' shift right into sheet columns 6 to 9.
                sheet.Cells(j, 5) = ""
                sheet.Cells(j, 6) = (DataGridView1(4, i).Value.ToString)
                sheet.Cells(j, 7) = (DataGridView1(5, i).Value.ToString)
                sheet.Cells(j, 8) = (DataGridView1(6, i).Value.ToString)
                sheet.Cells(j, 9) = (DataGridView1(7, i).Value.ToString)


                j = j + 1

            Next

            workbook.Save()
            workbook.Close()
            excel.Quit()


            System.Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            System.Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing


        Catch
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    Private Sub ExcelSheetb2b()

        Try


            FillSales_b2b()
            ' FillSales_b2b sets this flag when it hits an exception. Returning here keeps Excel
            ' from being opened on a partly rebuilt tblReports.
            If b2bFillFailed Then Exit Sub
            ' Sorting by invoice number and then rate keeps all rate rows of one invoice together.
            ' The 13 selected columns map in order to sheet columns 1 to 13.
            strQuery = "Select  T1 as [GTSIN/UIN of Recipant],T8 as [Receiver Name],T2 as [Invoice Number],T7 as [Invoice Date],C1 as [Invoice Value],T3 as [Place of Supply],T4 as [Reverse Charge], C5 as [App% of Tax Rate Type], T5 as [Invoice Type],T6 as [E-commerce GSTIN], C2 as [Rate],C3 as [Taxable Value],C4 as [Cess Amount] from tblReports order by T2,C2"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable


            excel = New Microsoft.Office.Interop.Excel.ApplicationClass


            excel.Workbooks.Open(GSTR1GovtExcelName)
            workbook = excel.ActiveWorkbook
            sheet = workbook.Worksheets.Item("b2b,sez,de")
            r = sheet.UsedRange
            array = r.Value(Microsoft.Office.Interop.Excel.XlRangeValueDataType.xlRangeValueDefault)

            Dim maxRow = array.GetUpperBound(0)
            Dim maxCol = array.GetUpperBound(1)

            Dim colCount As Integer = maxRow - 1

            j = 5
            For i = 0 To DataGridView1.RowCount() - 2

                sheet.Cells(j, 1) = (DataGridView1(0, i).Value.ToString)
                sheet.Cells(j, 2) = (DataGridView1(1, i).Value.ToString)
                sheet.Cells(j, 3) = (DataGridView1(2, i).Value.ToString)
                sheet.Cells(j, 4) = (DataGridView1(3, i).Value.ToString)
                sheet.Cells(j, 5) = (DataGridView1(4, i).Value.ToString)
                sheet.Cells(j, 6) = (DataGridView1(5, i).Value.ToString)
                sheet.Cells(j, 7) = (DataGridView1(6, i).Value.ToString)
                sheet.Cells(j, 8) = (DataGridView1(7, i).Value.ToString)
                sheet.Cells(j, 9) = (DataGridView1(8, i).Value.ToString)
                sheet.Cells(j, 10) = (DataGridView1(9, i).Value.ToString)
                sheet.Cells(j, 11) = (DataGridView1(10, i).Value.ToString)
                sheet.Cells(j, 12) = (DataGridView1(11, i).Value.ToString)
                sheet.Cells(j, 13) = (DataGridView1(12, i).Value.ToString)


                j = j + 1

            Next

            workbook.Save()
            workbook.Close()
            excel.Quit()


            System.Runtime.InteropServices.Marshal.ReleaseComObject(excel)
            excel = Nothing
            System.Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing
            System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing


        Catch
            MsgBox(Err.Description)
            CloseExcelAfterError(excel, workbook, sheet)
        End Try
    End Sub
    ''' <summary>
    ''' This is reset at the start of each FillSales_b2b call and set only in its Catch.
    ''' ExcelSheetb2b reads it right after the call.
    ''' </summary>
    Private b2bFillFailed As Boolean
    Private Sub FillSales_b2b()
        b2bFillFailed = False
        Try

            ' tblReports is emptied first, so afterwards it holds only this run's B2B rows. Any
            ' earlier report rows are discarded.
            getSQLResultReports("Delete from tblReports", False)

            Where = " and DetailsFrom ='Invoice'"
            ' This reads invoice headers dated between the two pickers, inclusive, and limited to
            ' rows with a non-empty TIN. The picker Text is placed inside #-delimited date
            ' literals, so its display format has to be one the database reads as a date.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,Total,VatAmt,AccountName,SplDiscAmt from tblSalesMaster3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where

            mytable2 = getSQLResult(strQuery, False)

            For i = 0 To mytable2.Rows.Count - 1

                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                ' The date is reformatted as dd-MMM-yyyy text, and the same text goes into both T7
                ' and D1.
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yyyy")
                ' Place of supply is the state code, a hyphen, then the state name; code 27 and
                ' name X give 27-X.
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' Invoice value is Total plus VatAmt minus SplDiscAmt, so 1000, 180 and 10 give
                ' 1170.00. Val turns empty fields into 0.
                InvValue = Format(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString), "0.00")
                Var1 = mytable2.Rows(i).Item(7).ToString

                GST = "0"

                ' There is one pass per rate slab: j from 1 to 6 selects 0.00, 3.00, 5.00, 12.00,
                ' 18.00 and 28.00. The invoice's detail lines are summed where VAT matches that
                ' GST text.
                For j = 1 To 6
                    If j = "1" Then
                        GST = "0.00"
                    ElseIf j = "2" Then
                        GST = "3.00"
                    ElseIf j = "3" Then
                        GST = "5.00"
                    ElseIf j = "4" Then
                        GST = "12.00"
                    ElseIf j = "5" Then
                        GST = "18.00"
                    ElseIf j = "6" Then
                        GST = "28.00"
                    End If

                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblSalesDetails3 where InvNo='" & Replace(InvNo, "'", "''") & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
                    ' Cess is CessOnValue plus CessValue2, summed over the slab's lines.
                    CessAmt = Format(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString), "0.00")
                    ZeroTaxableValue = Format(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString), "0.00")
                    ' For the 0.00 slab, the taxable value is Amount minus SplDiscValue instead of
                    ' VATOn; Amount 500 and SplDiscValue 20 give 480.00.
                    If Val(GST) = "0" Then
                        TaxableValue = ZeroTaxableValue
                    End If

                    ' A slab is written only when it has taxable value or cess. An invoice
                    ' therefore yields one tblReports row per slab it uses, and each row repeats
                    ' the full invoice value.
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        Dim rev As String

                        ' Reverse charge is Y only for the 0.00 slab and only when
                        ' GSTReverseCharge is the text True; every other row gets N.
                        If GSTReverseCharge = "True" And GST = "0.00" Then
                            rev = "Y"
                        Else
                            rev = "N"
                        End If
                        ' Layout: T1 GSTIN, T2 invoice number, T3 place of supply, T4 reverse
                        ' charge, T5 invoice type, T6 empty e-commerce GSTIN, T7 date, T8 account
                        ' name, C1 invoice value, C2 rate, C3 taxable value, C4 cess, D1 date.
                        ' Text fields have their single quotes doubled before being embedded.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T8,C1,C2,C3,C4,D1) " & "values('" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Replace(StateAndStateCode, "'", "''") & "','" & rev & "','" & "Regular B2B" & "','" & "" & "','" & Dated & "','" & Replace(Var1, "'", "''") & "','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)

                    End If
                Next
            Next

            ' The second pass repeats the same logic over tblSalesMaster and tblSalesDetails and
            ' appends to the first pass's rows. An invoice number present in both sets of tables
            ' contributes rows from each.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,Total,VatAmt,AccountName,SplDiscAmt from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where

            mytable2 = getSQLResult(strQuery, False)

            For i = 0 To mytable2.Rows.Count - 1

                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yyyy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                InvValue = Format(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString), "0.00")
                Var1 = mytable2.Rows(i).Item(7).ToString

                GST = "0"

                For j = 1 To 6
                    If j = "1" Then
                        GST = "0.00"
                    ElseIf j = "2" Then
                        GST = "3.00"
                    ElseIf j = "3" Then
                        GST = "5.00"
                    ElseIf j = "4" Then
                        GST = "12.00"
                    ElseIf j = "5" Then
                        GST = "18.00"
                    ElseIf j = "6" Then
                        GST = "28.00"
                    End If

                    ' Detail lines are matched by invoice number and rate only, so lines of
                    ' different invoices that share a number are summed together.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
                    CessAmt = Format(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString), "0.00")
                    ZeroTaxableValue = Format(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString), "0.00")
                    If Val(GST) = "0" Then
                        TaxableValue = ZeroTaxableValue
                    End If

                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        Dim rev As String

                        If GSTReverseCharge = "True" And GST = "0.00" Then
                            rev = "Y"
                        Else
                            rev = "N"
                        End If
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T8,C1,C2,C3,C4,D1) " & "values('" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Replace(StateAndStateCode, "'", "''") & "','" & rev & "','" & "Regular B2B" & "','" & "" & "','" & Dated & "','" & Replace(Var1, "'", "''") & "','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)

                    End If
                Next
            Next

        Catch ex As Exception

            ' Rows inserted before the error stay in tblReports. This flag makes ExcelSheetb2b
            ' stop instead of exporting them.
            b2bFillFailed = True
            MsgBox(ex.Message)


        End Try
    End Sub
End Class
