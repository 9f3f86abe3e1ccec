' Builds a GSTR-1 workbook in Excel through COM interop for the month picked in dtpDate1 and saves
' it as an .xlsx under the application's GST Reports folder. Each filled sheet follows the same
' sequence: add the sheet before the first tab, call a Fill routine, select from tblReports with
' column aliases as headers, bind the result to DataGridView1, then copy headers and cells into
' the sheet. DataGridView1, xlSht and the ModFunction fields strQuery, mytable, Var1, Var2 and
' ExcelFileName are reused by every section, so each section must finish before the next one
' overwrites them. After saving, Excel is shut down and the file is either opened or passed to
' frmEmailSend, depending on two check boxes.
Imports Microsoft.Office
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form

    Private Sub GSTR1_2017()
        ' Declared outside the Try and set to Nothing so the Catch block can tell whether Excel
        ' was ever started before it tries to quit it.
        Dim xlApp As Excel.Application = Nothing
        Try
            ' Looks at the upper-cased first three characters of the firm name. For "M/s Alpha
            ' Traders" this gives "M/S", so the next line keeps everything from character 4 on,
            ' which is " Alpha Traders" with its leading space. Mid with a length past the end
            ' returns just the remainder.
            ModFunction.Var1 = UCase(Mid(ModFunction.FirmName, 1, 3))
            If Var1 = "M/S" Then
                ModFunction.Var1 = Mid(FirmName, 4, FirmName.Length)
            Else
                ModFunction.Var1 = FirmName
            End If
            ' Var1 now holds the name part of the file name, for example " Alpha Traders - "
            ' followed by FirmCity.
            ModFunction.Var1 = Var1 & " - " & FirmCity
            ' Uses hyphens instead of colons in the time so the stamp can go into a Windows file
            ' name. The stamp also keeps repeated exports of the same month from overwriting each
            ' other.
            ModFunction.Var2 = Format(Now, "dd-MMM-yy hh-mm-ss tt")
            ' Puts the report month (full month name and two-digit year, taken from dtpDate1) in
            ' brackets ahead of the creation timestamp.
            ModFunction.Var2 = "(" & Format(CDate(dtpDate1.Text), "MMMM-yy") & ")  " & Var2
            ' The file name is assembled as RNo, firm-and-city, the literal GSTR-1 tag, then month
            ' and timestamp, with the .xlsx extension.
            FileNameGSTR1 = RNo & "-" & Var1 & " - GSTR-1 - " & Var2 & ".xlsx"
            ModFunction.ExcelFileName = AppPath & "\GST Reports\" & FileNameGSTR1
            FileNameGSTR1Sour = ExcelFileName
            ' Missing.Value fills the optional template argument, so Workbooks.Add creates a
            ' default blank workbook.
            Dim misValue As Object = System.Reflection.Missing.Value
            ' Starts a separate Excel instance through COM. Every exit path below has to quit it,
            ' or the process stays running.
            xlApp = New Excel.Application
            'Open Excel and add the workbook
            Dim xlWB As Excel.Workbook = xlApp.Workbooks.Add(misValue)
            ' Relies on the new blank workbook having a sheet named Sheet1. The same sheet is
            ' renamed "master" below and gets no data.
            Dim xlSht As Excel.Worksheet = xlWB.Sheets("sheet1")

            ' Registers a workbook style under the name "NewStyle". Each header cell later refers
            ' to it by that exact string, so renaming it here breaks every header assignment.
            Dim newStyle As Excel.Style = xlWB.Application.ActiveWorkbook.Styles.Add("NewStyle")
            'Now We are specifying style of newstyle
            newStyle.Font.Bold = True
            ' ToOle turns the .NET colour into the OLE colour integer that Excel's Color
            ' properties expect. The same conversion is used for every tab colour.
            newStyle.Font.Color = System.Drawing _
                               .ColorTranslator.ToOle(System.Drawing.Color.DarkBlue)
            newStyle.Interior.Color = System.Drawing _
                           .ColorTranslator.ToOle(System.Drawing.Color.Moccasin)

            CType(xlWB.Sheets("Sheet1"), Excel.Worksheet).Name = "master"
            xlWB.Sheets("master").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)


            Dim xlSheets As Excel.Sheets = xlWB.Worksheets
            ' The argument is the Before position, so each new sheet goes in front of the current
            ' first tab. Because every later sheet is added the same way, the finished tab order
            ' is FirmDetails, b2b, b2cl, b2cs, cdnr, cdnur, exp, at, atadj, hsn, docs, master.
            Dim xlNewSheet99 As Excel.Worksheet = xlSheets.Add(xlSheets(1))
            xlNewSheet99.Name = "docs"
            xlWB.Sheets("docs").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Red)

            ' xlSht is pointed at each sheet in turn before that sheet's data is written. All the
            ' Cells and Columns calls that follow act on whichever sheet it holds.
            xlSht = xlWB.Sheets("docs")
            ' Called just before tblReports is queried, so the query reads whatever this routine
            ' has left in that table.
            FillSales_docs()
            ' The aliases become the grid's column headers, and those headers are what land in row
            ' 1 of the sheet.
            ModFunction.strQuery = "Select  T1 as [Nature of Document],T2 as [Sr No From],T3 as [Sr No To],T4 as [Total Number],T5 as [Cancelled] from tblReports"
            ModFunction.mytable = ModFunction.getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            ' RowCount - 2 stops before the grid's last row, which is the empty new-row
            ' placeholder when the grid allows adding rows. FillSales_docs always writes one row,
            ' so the loop body runs and the header row below is written.
            For r As Integer = 0 To DataGridView1.RowCount - 2
                For c As Integer = 0 To DataGridView1.ColumnCount - 1
                    ' The header row is written inside the data loop. Every header cell is
                    ' rewritten for each data cell.
                    For i = 1 To DataGridView1.Columns.Count
                        ' Excel cells are 1-based and grid columns 0-based, hence i - 1 for the
                        ' header.
                        xlSht.Cells(1, i) = DataGridView1.Columns(i - 1).HeaderText
                        xlSht.Cells(1, i).Style = "NewStyle"
                        ' Row r + 2 leaves row 1 for headers. With 5 columns and 2 data rows,
                        ' cells A2:E3 are filled.
                        xlSht.Cells(r + 2, c + 1) = DataGridView1.Item(c, r).Value.ToString
                    Next
                Next
            Next

            ' Column widths are in Excel character units, with one width for each of the 5
            ' selected columns.
            xlSht.Columns(1).ColumnWidth = 50
            xlSht.Columns(2).ColumnWidth = 25
            xlSht.Columns(3).ColumnWidth = 25
            xlSht.Columns(4).ColumnWidth = 25
            xlSht.Columns(5).ColumnWidth = 25


            ' The check box picks between two HSN layouts. The first has 10 columns. The else
            ' branch adds a Rate column (T5) between Total Value and Taxable Value, giving 11, and
            ' its width list is one entry longer to match.
            If chkOldHSN.Checked = True Then
                Dim XlSheets2 As Excel.Sheets = xlWB.Worksheets
                Dim xlNewSheet100 As Excel.Worksheet = XlSheets2.Add(XlSheets2(1))
                xlNewSheet100.Name = "hsn"
                xlWB.Sheets("hsn").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Red)

                xlSht = xlWB.Sheets("hsn")
                FillSales_HsnUnitWise()
                ModFunction.strQuery = "Select  T1 as [HSN],T2 as[Description],T3 as [UQC],T4 as [Total Quantity],C1 as [Total Value],C2 as [Taxable Value],C3 as [Integrated Tax Amount],C4 as [Central Tax Amount],C5 as [State/UT Tax Amount],C6 as [Cess Amount] from tblReports order by T1,T3"
                ModFunction.mytable = ModFunction.getSQLResultReports(strQuery, False)
                DataGridView1.DataSource = mytable
                ' Here headers are written once, before the data loop, so the header row appears
                ' even when the query returns no rows.
                For i = 1 To DataGridView1.Columns.Count
                    xlSht.Cells(1, i) = DataGridView1.Columns(i - 1).HeaderText
                    xlSht.Cells(1, i).Style = "NewStyle"
                Next
                ' Same copy as the other sheets: grid row r goes to sheet row r + 2, and the
                ' grid's final placeholder row is skipped.
                For r As Integer = 0 To DataGridView1.RowCount - 2
                    For c As Integer = 0 To DataGridView1.ColumnCount - 1
                        xlSht.Cells(r + 2, c + 1) = DataGridView1.Item(c, r).Value.ToString
                    Next
                Next

                xlSht.Columns(1).ColumnWidth = 10
                xlSht.Columns(2).ColumnWidth = 30
                xlSht.Columns(3).ColumnWidth = 20
                xlSht.Columns(4).ColumnWidth = 12
                xlSht.Columns(5).ColumnWidth = 12
                xlSht.Columns(6).ColumnWidth = 12
                xlSht.Columns(7).ColumnWidth = 20
                xlSht.Columns(8).ColumnWidth = 20
                xlSht.Columns(9).ColumnWidth = 20
                xlSht.Columns(10).ColumnWidth = 15
            Else
                Dim XlSheets2 As Excel.Sheets = xlWB.Worksheets
                Dim xlNewSheet100 As Excel.Worksheet = XlSheets2.Add(XlSheets2(1))
                xlNewSheet100.Name = "hsn"
                xlWB.Sheets("hsn").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Red)

                xlSht = xlWB.Sheets("hsn")
                ' Fills tblReports for the rate-wise layout that the 11-column query below selects
                ' from.
                FillSales_HsnUnitWiseNew()
                ModFunction.strQuery = "Select  T1 as [HSN],T2 as[Description],T3 as [UQC],T4 as [Total Quantity],C1 as [Total Value],T5 as [Rate],C2 as [Taxable Value],C3 as [Integrated Tax Amount],C4 as [Central Tax Amount],C5 as [State/UT Tax Amount],C6 as [Cess Amount] from tblReports order by T1,T3"
                ModFunction.mytable = ModFunction.getSQLResultReports(strQuery, False)
                DataGridView1.DataSource = mytable
                For i = 1 To DataGridView1.Columns.Count
                    xlSht.Cells(1, i) = DataGridView1.Columns(i - 1).HeaderText
                    xlSht.Cells(1, i).Style = "NewStyle"
                Next
                For r As Integer = 0 To DataGridView1.RowCount - 2
                    For c As Integer = 0 To DataGridView1.ColumnCount - 1
                        xlSht.Cells(r + 2, c + 1) = DataGridView1.Item(c, r).Value.ToString
                    Next
                Next

                xlSht.Columns(1).ColumnWidth = 10
                xlSht.Columns(2).ColumnWidth = 30
                xlSht.Columns(3).ColumnWidth = 20
                xlSht.Columns(4).ColumnWidth = 12
                xlSht.Columns(5).ColumnWidth = 12
                xlSht.Columns(6).ColumnWidth = 12
                xlSht.Columns(7).ColumnWidth = 12
                xlSht.Columns(8).ColumnWidth = 20
                xlSht.Columns(9).ColumnWidth = 20
                xlSht.Columns(10).ColumnWidth = 20
                xlSht.Columns(11).ColumnWidth = 15

            End If


            ' The atadj, at and exp sheets are only created and coloured. No Fill routine or query
            ' runs for them, so they stay empty apart from their tab.
            Dim XlSheets3 As Excel.Sheets = xlWB.Worksheets
            Dim xlNewSheet1 As Excel.Worksheet = XlSheets3.Add(XlSheets3(1))
            xlNewSheet1.Name = "atadj"
            xlWB.Sheets("atadj").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)

            Dim XlSheets4 As Excel.Sheets = xlWB.Worksheets
            Dim xlNewSheet2 As Excel.Worksheet = XlSheets4.Add(XlSheets4(1))
            xlNewSheet2.Name = "at"
            xlWB.Sheets("at").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)

            Dim XlSheets5 As Excel.Sheets = xlWB.Worksheets
            Dim xlNewSheet3 As Excel.Worksheet = XlSheets5.Add(XlSheets5(1))
            xlNewSheet3.Name = "exp"
            xlWB.Sheets("exp").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)

            Dim XlSheets6 As Excel.Sheets = xlWB.Worksheets
            Dim xlNewSheet4 As Excel.Worksheet = XlSheets6.Add(XlSheets6(1))
            xlNewSheet4.Name = "cdnur"
            xlWB.Sheets("cdnur").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)

            xlSht = xlWB.Sheets("cdnur")
            FillSales_cdnur()
            ' The invoice columns take T8 and T9, the invoice each note was adjusted against.
            ModFunction.strQuery = "Select  T1 as [UR Type],T2 as [Note/Refund Voucher Number],T3 as [Note/Refund Voucher date],T4 as [Document Type],T8 as [Invoice/Advance Receipt Number],T9 as [Invoice/Advance Receipt Date],T5 as [Reason for Issuing document],T6 as [Place of Supply],C1 as [Note/Refund Voucher Value],C2 as [Rate],C3 as [Taxable Value],C4 as [Cess Amount],T7 as [Pre GST]  from tblReports order by D1,T2,SL"
            ModFunction.mytable = ModFunction.getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            For i = 1 To DataGridView1.Columns.Count
                xlSht.Cells(1, i) = DataGridView1.Columns(i - 1).HeaderText
                xlSht.Cells(1, i).Style = "NewStyle"
            Next
            For r As Integer = 0 To DataGridView1.RowCount - 2
                For c As Integer = 0 To DataGridView1.ColumnCount - 1
                    ' The copy loop is the same as for hsn. The cdnur query yields 13 columns,
                    ' matching the 13 widths set below.
                    xlSht.Cells(r + 2, c + 1) = DataGridView1.Item(c, r).Value.ToString
                Next
            Next

            xlSht.Columns(1).ColumnWidth = 15
            xlSht.Columns(2).ColumnWidth = 30
            xlSht.Columns(3).ColumnWidth = 30
            xlSht.Columns(4).ColumnWidth = 15
            xlSht.Columns(5).ColumnWidth = 30
            xlSht.Columns(6).ColumnWidth = 30
            xlSht.Columns(7).ColumnWidth = 30
            xlSht.Columns(8).ColumnWidth = 30
            xlSht.Columns(9).ColumnWidth = 30
            xlSht.Columns(10).ColumnWidth = 10
            xlSht.Columns(11).ColumnWidth = 15
            xlSht.Columns(12).ColumnWidth = 15
            xlSht.Columns(13).ColumnWidth = 10

            Dim XlSheets7 As Excel.Sheets = xlWB.Worksheets
            Dim xlNewSheet5 As Excel.Worksheet = XlSheets7.Add(XlSheets7(1))
            xlNewSheet5.Name = "cdnr"
            xlWB.Sheets("cdnr").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)

            xlSht = xlWB.Sheets("cdnr")
            FillSales_cdnr()
            ' The invoice columns take T8 and T9, the invoice each note was adjusted against. Rows
            ' are sorted by D1, then number, then SL.
            ModFunction.strQuery = "Select  T1 as [GSTIN/UIN of Recipient],T5 as[Receiver Name],T8 as [Invoice/Advance Receipt Number],T9 as [Invoice/Advance Receipt Date],T2 as [Note/Refund Voucher Number],T3 as [Note/Refund Voucher date],T4 as [Document Type],T6 as [Place of Supply],C1 as [Note/Refund Voucher Value],C5 as [App% of Tax Rate],C2 as [Rate],C3 as [Taxable Value],C4 as [Cess Amount],T7 as [Pre GST]  from tblReports order by D1,T2,SL"
            ' Returns 14 columns. The width block below sets exactly columns 1 to 14.
            ModFunction.mytable = ModFunction.getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            For i = 1 To DataGridView1.Columns.Count
                xlSht.Cells(1, i) = DataGridView1.Columns(i - 1).HeaderText
                xlSht.Cells(1, i).Style = "NewStyle"
            Next
            For r As Integer = 0 To DataGridView1.RowCount - 2
                For c As Integer = 0 To DataGridView1.ColumnCount - 1
                    xlSht.Cells(r + 2, c + 1) = DataGridView1.Item(c, r).Value.ToString
                Next
            Next

            xlSht.Columns(1).ColumnWidth = 25
            xlSht.Columns(2).ColumnWidth = 30
            xlSht.Columns(3).ColumnWidth = 30
            xlSht.Columns(4).ColumnWidth = 30
            xlSht.Columns(5).ColumnWidth = 30
            xlSht.Columns(6).ColumnWidth = 30
            xlSht.Columns(7).ColumnWidth = 15
            xlSht.Columns(8).ColumnWidth = 30
            xlSht.Columns(9).ColumnWidth = 30
            xlSht.Columns(10).ColumnWidth = 20
            xlSht.Columns(11).ColumnWidth = 10
            xlSht.Columns(12).ColumnWidth = 15
            xlSht.Columns(13).ColumnWidth = 15
            xlSht.Columns(14).ColumnWidth = 10

            Dim XlSheets8 As Excel.Sheets = xlWB.Worksheets
            Dim xlNewSheet6 As Excel.Worksheet = XlSheets8.Add(XlSheets8(1))
            xlNewSheet6.Name = "b2cs"
            xlWB.Sheets("b2cs").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Red)

            xlSht = xlWB.Sheets("b2cs")
            FillSales_b2cs()
            ' Ordered by SL alone, so rows keep the sequence in which the table stores them.
            ModFunction.strQuery = "Select  T1 as [Type],T2 as [Place of Supply],C1 as [Rate],C2 as [Taxable Value],C3 as [Cess Amount],T3 as [E-Commerce GSTIN]  from tblReports order by SL"
            ModFunction.mytable = ModFunction.getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            For i = 1 To DataGridView1.Columns.Count
                xlSht.Cells(1, i) = DataGridView1.Columns(i - 1).HeaderText
                xlSht.Cells(1, i).Style = "NewStyle"
            Next
            For r As Integer = 0 To DataGridView1.RowCount - 2
                For c As Integer = 0 To DataGridView1.ColumnCount - 1
                    xlSht.Cells(r + 2, c + 1) = DataGridView1.Item(c, r).Value.ToString
                Next
            Next

            xlSht.Columns(1).ColumnWidth = 20
            xlSht.Columns(2).ColumnWidth = 20
            xlSht.Columns(3).ColumnWidth = 20
            xlSht.Columns(4).ColumnWidth = 20
            xlSht.Columns(5).ColumnWidth = 20
            xlSht.Columns(6).ColumnWidth = 30

            Dim XlSheets9 As Excel.Sheets = xlWB.Worksheets
            Dim xlNewSheet7 As Excel.Worksheet = XlSheets9.Add(XlSheets9(1))
            xlNewSheet7.Name = "b2cl"
            xlWB.Sheets("b2cl").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Red)

            xlSht = xlWB.Sheets("b2cl")
            FillSales_b2cl()
            ' Sorted by invoice number then date. Several rows for one invoice (for example, one
            ' per rate) end up next to each other.
            ModFunction.strQuery = "Select  T2 as [Invoice Number],T7 as [Invoice Date],C1 as [Invoice Value],T3 as [Place of Supply],C2 as [Rate],C3 as [Taxable Value], C4 as [Cess Amount],T6 as [E-Commerce GSTIN]  from tblReports order by T2,T7"
            ModFunction.mytable = ModFunction.getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            For i = 1 To DataGridView1.Columns.Count
                xlSht.Cells(1, i) = DataGridView1.Columns(i - 1).HeaderText
                xlSht.Cells(1, i).Style = "NewStyle"
            Next
            For r As Integer = 0 To DataGridView1.RowCount - 2
                For c As Integer = 0 To DataGridView1.ColumnCount - 1
                    xlSht.Cells(r + 2, c + 1) = DataGridView1.Item(c, r).Value.ToString
                Next
            Next

            xlSht.Columns(1).ColumnWidth = 20
            xlSht.Columns(2).ColumnWidth = 20
            xlSht.Columns(3).ColumnWidth = 20
            xlSht.Columns(4).ColumnWidth = 30
            xlSht.Columns(5).ColumnWidth = 20
            xlSht.Columns(6).ColumnWidth = 20
            xlSht.Columns(7).ColumnWidth = 20
            xlSht.Columns(8).ColumnWidth = 30

            Dim XlSheets10 As Excel.Sheets = xlWB.Worksheets
            Dim xlNewSheet8 As Excel.Worksheet = XlSheets10.Add(XlSheets10(1))
            xlNewSheet8.Name = "b2b"
            xlWB.Sheets("b2b").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Red)

            xlSht = xlWB.Sheets("b2b")
            FillSales_b2b()
            ' Sorting by T2 then C2 keeps the per-rate lines of one invoice together, in rate
            ' order.
            ModFunction.strQuery = "Select  T1 as [GTSIN/UIN of Recipant],T8 as [Receiver Name],T2 as [Invoice Number],T7 as [Invoice Date],C1 as [Invoice Value],T3 as [Place of Supply],T4 as [Reverse Charge], C5 as [App% of Tax Rate Type], T5 as [Invoice Type],T6 as [E-commerce GSTIN], C2 as [Rate],C3 as [Taxable Value],C4 as [Cess Amount] from tblReports order by T2,C2"
            ModFunction.mytable = ModFunction.getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            For i = 1 To DataGridView1.Columns.Count
                xlSht.Cells(1, i) = DataGridView1.Columns(i - 1).HeaderText
                xlSht.Cells(1, i).Style = "NewStyle"
            Next
            For r As Integer = 0 To DataGridView1.RowCount - 2
                For c As Integer = 0 To DataGridView1.ColumnCount - 1
                    xlSht.Cells(r + 2, c + 1) = DataGridView1.Item(c, r).Value.ToString
                Next
            Next

            xlSht.Columns(1).ColumnWidth = 25
            xlSht.Columns(2).ColumnWidth = 35
            xlSht.Columns(3).ColumnWidth = 15
            xlSht.Columns(4).ColumnWidth = 12
            xlSht.Columns(5).ColumnWidth = 12
            xlSht.Columns(6).ColumnWidth = 20
            xlSht.Columns(7).ColumnWidth = 16
            xlSht.Columns(8).ColumnWidth = 20
            xlSht.Columns(9).ColumnWidth = 16
            xlSht.Columns(10).ColumnWidth = 20
            xlSht.Columns(11).ColumnWidth = 10
            xlSht.Columns(12).ColumnWidth = 15
            xlSht.Columns(13).ColumnWidth = 15

            Dim XlSheets11 As Excel.Sheets = xlWB.Worksheets
            ' Added through the workbook's Worksheets collection like the other sheets, so
            ' FirmDetails becomes the first tab of the saved file.
            Dim xlNewSheet1234 As Excel.Worksheet = XlSheets10.Add(XlSheets10(1))
            xlNewSheet1234.Name = "FirmDetails"
            xlWB.Sheets("FirmDetails").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Green)

            xlSht = xlWB.Sheets("FirmDetails")
            FillFirmdetails()
            ModFunction.strQuery = "Select  T1 as [Firm Name],T2 as [City],T3 as [GSTIN],T4 as [Proprietor / Contact Person],T5 as [Mobile No] from tblReports"
            ModFunction.mytable = ModFunction.getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable
            ' Uses the same nested header-and-data loop as the docs sheet. When the query yields
            ' no data rows the loop body never runs, so the sheet gets no header row either.
            For r As Integer = 0 To DataGridView1.RowCount - 2
                For c As Integer = 0 To DataGridView1.ColumnCount - 1
                    For i = 1 To DataGridView1.Columns.Count
                        xlSht.Cells(1, i) = DataGridView1.Columns(i - 1).HeaderText
                        xlSht.Cells(1, i).Style = "NewStyle"
                        xlSht.Cells(r + 2, c + 1) = DataGridView1.Item(c, r).Value.ToString
                    Next
                Next
            Next

            xlSht.Columns(1).ColumnWidth = 40
            xlSht.Columns(2).ColumnWidth = 30
            xlSht.Columns(3).ColumnWidth = 30
            xlSht.Columns(4).ColumnWidth = 30
            xlSht.Columns(5).ColumnWidth = 30

            ' SaveAs on a worksheet saves the whole workbook to the full path built earlier. The
            ' GST Reports folder is not created here, so it must already exist, or the call throws
            ' and control moves to the Catch.
            xlSht.SaveAs(ExcelFileName)
            xlWB.Close()
            ' Quit is called after Close, and both come before the COM references are released.
            xlApp.Quit()
            releaseObject(xlApp)
            ' Clearing xlApp here means that if a later release call throws, the Catch block does
            ' not try to quit an Excel instance that is already gone.
            xlApp = Nothing
            releaseObject(xlWB)
            releaseObject(xlSht)
            ' With neither e-mail box ticked, the saved file is opened with its associated
            ' program. Otherwise its path is added to frmEmailSend's ListBox1 instead.
            If chkCAEmail.Checked = False And chkSendToCompany.Checked = False Then
                Process.Start(ExcelFileName)
            Else
                frmEmailSend.ListBox1.Items.Add(ExcelFileName)
            End If
        Catch ex As Exception
            ' Err.Description carries the message of the exception just caught. It is shown to the
            ' user and the routine then ends without rethrowing.
            MsgBox(Err.Description)
            If xlApp IsNot Nothing Then
                ' Turning off alerts stops Excel from prompting to save the unsaved workbook when
                ' Quit runs after a failure.
                xlApp.DisplayAlerts = False
                xlApp.Quit()
                releaseObject(xlApp)
            End If
        End Try
    End Sub

End Class
