Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmGSTR1_2025
    Inherits System.Windows.Forms.Form

#Region "GSTR 3&4 declarations"


#End Region

#Region "Dec"

#End Region

#Region "Form wise Functions"

    ''' <summary>
    ''' Clears tblReports and fills it with HSN-wise totals of 'b2cs' sales, adding tblSalesDetails
    ''' and tblSalesDetails3 into one figure. Each HSN or SAC code first gets one row per tax rate
    ''' for lines with no unit, then one row per unit across all rates. A last row covers lines with
    ''' no HSN code. Each step overwrites the shared form fields (VATValue, IGSTAmt, Var3 and so
    ''' on), so every row's figures are rebuilt from fresh queries.
    ''' </summary>
    Private Sub FillSales_HsnUnitWiseNew_b2c()
        Try
            ' Clearing first means tblReports holds only this section once the fill ends.
            getSQLResultReports("Delete from tblReports")
            Where = " and DetailsFrom ='Invoice'"
            ' HSN and SAC codes are read together, so both kinds become groups in the same report.
            mytable2 = getSQLResult("select Name,C1,C2 from tblGeneralMaster where Groupp='HSN Code' or Groupp='SAC Code'")
            For i = 0 To mytable2.Rows.Count - 1
                Var1 = mytable2.Rows(i).Item(0).ToString
                ' Var2 is escaped once here because it goes straight into every insert for this
                ' code.
                Var2 = mytable2.Rows(i).Item(1).ToString.Replace("'", "''")
                Var4 = mytable2.Rows(i).Item(2).ToString
                GST = "0"
                ' The rate is matched as text, so a stored VAT counts only when written exactly
                ' like "18.00".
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
                    ' Only lines with an empty Unit are summed here. Lines that carry a unit are
                    ' counted in the unit loop further down instead. Both ends of the date range
                    ' are included.
                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty),Sum(NetAmount) from tblSalesDetails where HSNCode='" & Var1 & "' and Unit='' and VAT='" & GST & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   and ReturnType='b2cs' " & Where
                    mytable = getSQLResult(strQuery)
                    ' A sum over no lines comes back as null, which Val reads as 0, so a rate with
                    ' no lines gives 0.00.
                    VATValue = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
                    IGSTAmt = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
                    CGSTAmt = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
                    SGSTAmt = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
                    ' Cess is CessOnValue plus Cess2Value. For example, 10 + 5 gives 15.00.
                    CessAmt = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")
                    Var3 = Format(Val(mytable.Rows(0).Item(6).ToString), "0.00")
                    Var4 = Format(Val(mytable.Rows(0).Item(7).ToString), "0.00")
                    ' The same sums are taken from tblSalesDetails3 and added to the first table's
                    ' figures. For example, VATOn 500.00 plus 300.00 gives 800.00.
                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty),Sum(NetAmount) from tblSalesDetails3 where HSNCode='" & Var1 & "' and Unit='' and VAT='" & GST & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   and ReturnType='b2cs' " & Where
                    mytable = getSQLResult(strQuery)
                    VATValue = Format(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
                    IGSTAmt = Format(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString), "0.00")
                    CGSTAmt = Format(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString), "0.00")
                    SGSTAmt = Format(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString), "0.00")
                    CessAmt = Format(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")
                    Var3 = Format(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString), "0.00")
                    Var4 = Format(Val(Var4) + Val(mytable.Rows(0).Item(7).ToString), "0.00")
                    ' For the 0% row, the taxable value is the summed NetAmount rather than VATOn.
                    ' This works because Var4 was just rebuilt from both tables.
                    If GST = "0.00" Then VATValue = Var4
                    ' A row is written only when one of the five amounts is non-zero. Quantity
                    ' alone does not produce a row.
                    If Val(VATValue) <> "0" Or Val(IGSTAmt) <> "0" Or Val(CGSTAmt) <> "0" Or Val(SGSTAmt) <> "0" Or Val(CessAmt) <> "0" Then
                        ' TotalValue is the taxable value plus the three tax columns and cess. For
                        ' example, 1000 + 0 + 90 + 90 + 0 gives 1180. Format is called with no
                        ' pattern here, so the total is not forced to two decimals.
                        TotalValue = Format(Val(VATValue) + Val(IGSTAmt) + Val(CGSTAmt) + Val(SGSTAmt) + Val(CessAmt))
                        ' T3 holds the NetAmount sum, T4 the quantity and T5 the rate. The unit
                        ' rows below leave T5 empty.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6,T5) values('" & Var1 & "','" & Var2 & "','" & Var4 & "','" & Var3 & "','" & TotalValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "','" & GST & "')"
                        getSQLResultReports(strQuery)
                    End If
                Next
                ' The unit list is read again for each HSN code. Each unit's row sums every rate
                ' together, because these queries have no VAT filter.
                mytable1 = getSQLResult("select Name from tblGeneralMaster where Groupp='Unit'")
                For j = 0 To mytable1.Rows.Count - 1
                    Var5 = mytable1.Rows(j).Item(0).ToString
                    ' The query sums no NetAmount, so unit rows carry no separate zero-rate value.
                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='" & Var1 & "' and Unit='" & Var5 & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   and ReturnType='b2cs' " & Where
                    mytable = getSQLResult(strQuery)
                    VATValue = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
                    IGSTAmt = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
                    CGSTAmt = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
                    SGSTAmt = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
                    CessAmt = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")
                    Var3 = Format(Val(mytable.Rows(0).Item(6).ToString), "0.00")
                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='" & Var1 & "'  and Unit='" & Var5 & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   and ReturnType='b2cs' " & Where
                    mytable = getSQLResult(strQuery)
                    VATValue = Format(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
                    IGSTAmt = Format(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString), "0.00")
                    CGSTAmt = Format(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString), "0.00")
                    SGSTAmt = Format(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString), "0.00")
                    CessAmt = Format(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")
                    Var3 = Format(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString), "0.00")
                    If Val(VATValue) <> "0" Or Val(IGSTAmt) <> "0" Or Val(CGSTAmt) <> "0" Or Val(SGSTAmt) <> "0" Or Val(CessAmt) <> "0" Then
                        TotalValue = Format(Val(VATValue) + Val(IGSTAmt) + Val(CGSTAmt) + Val(SGSTAmt) + Val(CessAmt))
                        ' In unit rows, T3 holds the unit name instead of an amount.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & Var1 & "','" & Var2 & "','" & Var5 & "','" & Var3 & "','" & TotalValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                        getSQLResultReports(strQuery)
                    End If
                Next
            Next

            ' Lines with an empty HSNCode are summed across all rates and units into a single row.
            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   and ReturnType='b2cs' " & Where
            mytable = getSQLResult(strQuery)
            VATValue = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            IGSTAmt = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            CGSTAmt = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            SGSTAmt = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            CessAmt = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")
            Var3 = Format(Val(mytable.Rows(0).Item(6).ToString), "0.00")
            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   and ReturnType='b2cs' " & Where
            mytable = getSQLResult(strQuery)
            VATValue = Format(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
            IGSTAmt = Format(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString), "0.00")
            CGSTAmt = Format(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString), "0.00")
            SGSTAmt = Format(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString), "0.00")
            CessAmt = Format(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")
            Var3 = Format(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString), "0.00")
            ' Clearing Var1 and Var2 gives the no-HSN row blank values in T1 and T2.
            Var1 = ""
            Var2 = ""
            If Val(VATValue) <> "0" Or Val(IGSTAmt) <> "0" Or Val(CGSTAmt) <> "0" Or Val(SGSTAmt) <> "0" Or Val(CessAmt) <> "0" Then
                TotalValue = Format(Val(VATValue) + Val(IGSTAmt) + Val(CGSTAmt) + Val(SGSTAmt) + Val(CessAmt))
                strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & Var1 & "','" & Var2 & "','','" & Var3 & "','" & TotalValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                getSQLResultReports(strQuery)
            End If

        Catch ex As Exception
            ' Rows inserted before a failure stay in tblReports, because the table was cleared at
            ' the start and each insert runs on its own.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears tblReports and writes one row that summarises the numbering of the sales invoices
    ''' dated within the range.
    ''' </summary>
    Private Sub FillSales_docs()
        Try
            getSQLResultReports("Delete from tblReports")
            Where = " and DetailsFrom ='Invoice'"
            ' The min, max and count use the same date and DetailsFrom filter, so all three
            ' describe the same set of invoices.
            mytable2 = getSQLResult("select min(InvNo) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where)
            Var1 = mytable2.Rows(0).Item(0).ToString()

            mytable2 = getSQLResult("select max(InvNo) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where)
            Var2 = mytable2.Rows(0).Item(0).ToString()

            mytable2 = getSQLResult("select count(InvNo) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where)
            Var3 = mytable2.Rows(0).Item(0).ToString()

            ' The numbers are read from the second character onward. Var4 is last minus first,
            ' less the count, plus one. For example, "S101" to "S150" with 45 invoices gives 150 -
            ' 101 = 49, and 49 - 45 + 1 = 5.
            Var4 = Val(Val(Mid(Var2, 2, Var2.Length)) - Val(Mid(Var1, 2, Var1.Length))) - Val(Var3) + 1

            ' T1 is a fixed label. T2 and T3 hold the first and last numbers, T4 the count and T5
            ' the result from above.
            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5) values('Invoices for outward supply','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "')"
            getSQLResultReports(strQuery)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens the workbook picked in ComboBox1 from ExcelFolder through Excel interop. It picks a
    ''' sheet from TextBox2, reads the sheet's used range and writes "Yes" into cell B2. It then
    ''' saves, closes and quits Excel and releases the COM objects.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            selectedfile = ComboBox1.GetItemText(ComboBox1.SelectedItem)
            TextBox1.Text = selectedfile
            Dim RowCount As Integer
            Dim ColCount As Integer
            Dim FileName As String
            FileName = ExcelFolder & "\" & selectedfile
            excel = New Microsoft.Office.Interop.Excel.Application
            excel.Workbooks.Open(FileName)
            workbook = excel.ActiveWorkbook
            Dim wkSheetCount As Integer
            ' Numeric text selects the sheet by its 1-based index. Any other text is used as the
            ' sheet name.
            If IsNumeric(TextBox2.Text) Then
                wkSheetCount = CInt(TextBox2.Text)
                sheet = workbook.Worksheets(wkSheetCount)
            Else
                sheet = workbook.Worksheets(TextBox2.Text)
            End If
            r = sheet.UsedRange
            ' The used range comes back as a 1-based array, so its upper bounds equal the row and
            ' column counts.
            array = r.Value
            RowCount = array.GetUpperBound(0)
            ColCount = array.GetUpperBound(1)
            TextBox2.Text = RowCount - 1
            ' TextBox2 ends up showing the sheet name, so the next click selects the sheet by
            ' name.
            TextBox2.Text = sheet.Name()

            ' Cells(2, 2) is row 2, column 2, that is, cell B2.
            sheet.Cells(2, 2) = "Yes"

            workbook.Save()
            workbook.Close()
            excel.Quit()
            ' Releasing each COM reference and setting it to Nothing after Quit drops the form's
            ' hold on the Excel process.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(excel)


            excel = Nothing

            System.Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            workbook = Nothing

            System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing

        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Each of these handlers runs one sheet export and then hides its own button, so that export
    ''' can't be clicked again while the button stays hidden.
    ''' </summary>
    Private Sub cmdhsn_b2b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdhsn_b2b.Click
        ExcelSheethsn_b2b()
        cmdhsn_b2b.Visible = False
    End Sub

    Private Sub cmdcdnr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcdnr.Click
        ExcelSheetcdnr()
        cmdcdnr.Visible = False
    End Sub

    Private Sub cmdb2cs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdb2cs.Click
        ExcelSheetb2cs()
        cmdb2cs.Visible = False
    End Sub

    Private Sub cmdexemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexemp.Click
        ExcelSheetexemp()
        cmdexemp.Visible = False
    End Sub

    Private Sub cmddocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddocs.Click
        ExcelSheetdocs()
        cmddocs.Visible = False
    End Sub

    Private Sub cmdcdnur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcdnur.Click
        ExcelSheetcdnur()
        cmdcdnur.Visible = False
    End Sub
End Class
