' Exports a GSTR-2 purchase return to a new Excel workbook through Office interop, and wires the
' form's buttons and date pickers that lead to it. GSTR2 starts Excel and builds three sheets,
' master, b2b and FirmDetails. For each data sheet it runs a fill routine that loads tblReports,
' queries it back, binds the result to DataGridView1 and copies the grid cell by cell into the
' sheet. It then saves to a timestamped file under AppPath, quits Excel, releases the COM objects
' and opens the file. The GSTR buttons refresh GSTINs first while FlagGSTIN is False.
Imports Microsoft.Office.Interop
Partial Public Class frmGSTReconciliation
    Inherits System.Windows.Forms.Form

    Private Sub GSTR2()
        ' The application and workbook are declared outside the Try and start as Nothing, so the
        ' Catch block can pass them to CloseExcelAfterError however far the build got.
        Dim xlApp As Excel.Application = Nothing
        Dim xlWorkBook As Excel.Workbook = Nothing
        Try
            ' The timestamp uses hyphens instead of colons, because Windows file names cannot
            ' contain colons. The selected month is put in front of it in parentheses.
            Var1 = Format(Now, "dd-MMM-yy hh-mm-ss tt")
            Var1 = "(" + Format(CDate(DtpDate1.Text), "MMMM-yy") + ")  " + Var1
            ExcelFileName = AppPath + "\GST Reports\" + "GSTR-2  -  " + Var1 + ".xlsx"

            Dim xlWorkSheet As Excel.Worksheet
            Dim misValue As Object = Reflection.Missing.Value
            Dim MyStyle As Excel.Style
            Dim xlSheets As Excel.Sheets
            Dim yy As Object
            Dim z1 As Object

            Dim i As Integer

            xlApp = New Excel.Application
            xlWorkBook = xlApp.Workbooks.Add(misValue)
            xlWorkSheet = xlWorkBook.Sheets("sheet1")
            ' The header style is registered once on the workbook. Cells then apply it by the name
            ' "NewStyle", so the name here must match the later Style assignments.
            MyStyle = xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")

            MyStyle.Font.Bold = True
            MyStyle.Font.Color = ColorTranslator.ToOle(Color.DarkBlue)
            MyStyle.Interior.Color = ColorTranslator.ToOle(Color.Moccasin)

            CType(xlWorkBook.Sheets("Sheet1"), Excel.Worksheet).Name = "master"
            xlWorkBook.Sheets("master").Tab.Color = ColorTranslator.ToOle(Color.Blue)

            xlSheets = xlWorkBook.Worksheets
            ' Adding with Item(1) as the Before argument puts the new sheet first. After
            ' FirmDetails is added the same way, the tab order is FirmDetails, b2b, master.
            yy = CType(xlSheets.Add(xlSheets.Item(1), , , ), Excel.Worksheet)
            yy.Name = "b2b"
            xlWorkBook.Sheets("b2b").Tab.Color = ColorTranslator.ToOle(Color.Red)

            xlWorkSheet = xlWorkBook.Sheets("b2b")
            ' CompanyNature picks both the fill routine and the column layout. "Rice Meal" gives
            ' six columns sorted by D1 and invoice; any other value gives fifteen tax columns
            ' sorted by date and invoice.
            If CompanyNature = "Rice Meal" Then
                Call FillPurchase_b2bRiceMeal()
                strQuery = "Select  T1 AS [GSTIN],T2 as [Party Name],T3 as [InvNo],T4 as [Dated], T5 as [StatCode],C1 as [Value] from tblReports order by D1,T3"
            Else
                Call FillPurchase_b2b()
                strQuery = "Select  T1 AS [GSTIN],T7 as [Party Name],T2 as [InvNo],T6 as [Dated],C1 as [Value],T3 as [Category],T4 as [HSNCode],C2 as [TaxableValue],C3 as [IGSTRate],C4 as [IGSTAmt],C5 as [CGSTRate],C6 as [CGSTAmt],C7 as [SGSTRate],C8 as [SGSTAmt],T5 as [POS] from tblReports order by T6,T2"
            End If
            mytable = getSQLResultReports(strQuery, False)

            ' The grid acts as the carrier between the query result and Excel, and its header
            ' texts become the sheet's first row.
            DataGridView1.DataSource = mytable

            For k As Integer = 1 To DataGridView1.Columns.Count
                xlWorkSheet.Cells(1, k) = DataGridView1.Columns(k - 1).HeaderText
                xlWorkSheet.Cells(1, k).Style = "NewStyle"
            Next
            ' The loop stops one short of RowCount, leaving out the grid's final row, which is the
            ' blank new-row entry when the grid allows adding rows. For example, three data rows
            ' give RowCount 4, so i runs 0 to 2 and fills Excel rows 2 to 4.
            For i = 0 To DataGridView1.RowCount - 2
                For j As Integer = 0 To DataGridView1.ColumnCount - 1
                    xlWorkSheet.Cells(i + 2, j + 1) = DataGridView1(j, i).Value.ToString()
                Next
            Next

            ' Widths are set by column position, not by content, so the same widths apply to both
            ' the six-column and fifteen-column layouts.
            CType(xlWorkSheet.Columns(1, misValue), Excel.Range).ColumnWidth = 20
            CType(xlWorkSheet.Columns(2, misValue), Excel.Range).ColumnWidth = 20
            CType(xlWorkSheet.Columns(3, misValue), Excel.Range).ColumnWidth = 20
            CType(xlWorkSheet.Columns(4, misValue), Excel.Range).ColumnWidth = 15
            CType(xlWorkSheet.Columns(5, misValue), Excel.Range).ColumnWidth = 15
            CType(xlWorkSheet.Columns(6, misValue), Excel.Range).ColumnWidth = 15
            CType(xlWorkSheet.Columns(7, misValue), Excel.Range).ColumnWidth = 10
            CType(xlWorkSheet.Columns(8, misValue), Excel.Range).ColumnWidth = 10
            CType(xlWorkSheet.Columns(9, misValue), Excel.Range).ColumnWidth = 10
            CType(xlWorkSheet.Columns(10, misValue), Excel.Range).ColumnWidth = 10
            CType(xlWorkSheet.Columns(11, misValue), Excel.Range).ColumnWidth = 10
            CType(xlWorkSheet.Columns(12, misValue), Excel.Range).ColumnWidth = 10
            CType(xlWorkSheet.Columns(13, misValue), Excel.Range).ColumnWidth = 10
            CType(xlWorkSheet.Columns(14, misValue), Excel.Range).ColumnWidth = 10
            CType(xlWorkSheet.Columns(14, misValue), Excel.Range).ColumnWidth = 5
            CType(xlWorkSheet.Columns(5, misValue), Excel.Range).ColumnWidth = 15
            xlSheets = xlWorkBook.Worksheets
            z1 = CType(xlSheets.Add(xlSheets.Item(1), , , ), Excel.Worksheet)
            z1.Name = "FirmDetails"
            xlWorkBook.Sheets("FirmDetails").Tab.Color = ColorTranslator.ToOle(Color.Green)
            xlWorkSheet = xlWorkBook.Sheets("FirmDetails")
            ' FillFirmdetails refills tblReports, so the firm query below reads new content from
            ' the same table the b2b sheet used.
            Call FillFirmdetails()

            strQuery = "Select  T1 as [Firm Name],T2 as [City],T3 as [GSTIN],T4 as [Proprietor / Contact Person],T5 as [Mobile No] from tblReports"
            mytable = getSQLResultReports(strQuery, False)

            DataGridView1.DataSource = mytable
            For i = 0 To DataGridView1.RowCount - 2
                For j As Integer = 0 To DataGridView1.ColumnCount - 1
                    For k As Integer = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, k) = DataGridView1.Columns(k - 1).HeaderText
                        xlWorkSheet.Cells(1, k).Style = "NewStyle"
                        xlWorkSheet.Cells(i + 2, j + 1) = DataGridView1(j, i).Value.ToString()
                    Next
                Next
            Next

            CType(xlWorkSheet.Columns(1, misValue), Excel.Range).ColumnWidth = 40
            CType(xlWorkSheet.Columns(2, misValue), Excel.Range).ColumnWidth = 30
            CType(xlWorkSheet.Columns(3, misValue), Excel.Range).ColumnWidth = 30
            CType(xlWorkSheet.Columns(4, misValue), Excel.Range).ColumnWidth = 30
            CType(xlWorkSheet.Columns(5, misValue), Excel.Range).ColumnWidth = 30

            ' The file is written to a "GST Reports" folder under AppPath. The workbook is closed
            ' and Excel quit before the COM references are released.
            xlWorkSheet.SaveAs(ExcelFileName)
            xlWorkBook.Close()
            xlApp.Quit()

            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)
            xlWorkBook = Nothing
            xlApp = Nothing
            ' Opening the saved file hands it to the default program for .xlsx files.
            Process.Start(ExcelFileName)
        Catch ex As Exception
            MsgBox(Err.Description)
            CloseExcelAfterError(xlApp, xlWorkBook, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Releases one COM reference and ignores any release error. GC.Collect runs in Finally, so a
    ''' collection is forced whether or not the release succeeded.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' Only the "HSN Code" choice produces a report. "GST Percentage" only shows a notice, and
        ' any other text sends focus back to the combo box.
        If cboType.Text = "HSN Code" Then
            Call HSN()
        ElseIf cboType.Text = "GST Percentage" Then
            MsgBox("Not available.")
        Else
            MsgBox("Please select")
            cboType.Focus()
        End If
    End Sub

    Private Sub DtpDate1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDate1.KeyDown
        ' Pressing Enter steps focus through the form from the first date to the second date and
        ' then to the Go button.
        If e.KeyCode = Keys.Enter Then
            dtpDate2.Focus()
        End If
    End Sub

    Private Sub dtpDate2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDate2.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdGo.Focus()
        End If
    End Sub

    Private Sub cmdGSTR3B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' GSTINs are refreshed only while FlagGSTIN is False. Setting that flag is left to
        ' UpdateGSTIN.
        If FlagGSTIN = False Then
            Call UpdateGSTIN()
        End If
        Call GSTR3B()
    End Sub

    Private Sub cmdGSTR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If FlagGSTIN = False Then
            Call UpdateGSTIN()
        End If
        ' The same combo box that picks the Go report also picks the GSTR-2 layout. "Type - 2"
        ' uses the alternate export, and every other value uses GSTR2 above.
        If cboType.Text = "Type - 2" Then
            Call GSTR2_Type2()
        Else
            Call GSTR2()
        End If
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ans As String
        Ans = InputBox("PLease enter password")
        ' The entered text must exactly match the GSTINUpdatePassword setting, or the update is
        ' skipped.
        If Ans <> My.Settings.GSTINUpdatePassword Then
            MsgBox("Invalid Password")
            Exit Sub
        End If

        Call UpdateGSTIN()
        MsgBox("Update successfully.")
    End Sub
End Class
