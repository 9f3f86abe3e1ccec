' Builds a multi-sheet Excel cross list for one class and section. It first copies the class's
' current students into the scratch table tblReports. It then reads them back with column headings
' taken from the class's subject list, a fixed attendance layout and the stored remark headings. A
' new workbook is created through Office interop, with three renamed default sheets and eight
' sheets inserted in front of them. One grid-to-cell loop, repeated for each sheet, copies the
' current query result from DataGridView1 into the sheet under a styled header row. The method
' shares T5–T24, Var1–Var10, var, mytable and mytable1 with code outside it, and each query must
' run before the sheets that read its result.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Partial Public Class frmMarksExportImport
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the whole export in one pass: validate the selection, refill tblReports, build the
    ''' subject column list, create and fill the workbook, then save, close and open the file. Only
    ''' the Excel part sits inside the Try, so the Catch covers workbook creation, sheet filling and
    ''' saving but not the database steps before it.
    ''' </summary>
    Private Sub cmdExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportExcel.Click
        ' intRow and intCol are zero-based grid indexes, reused by every copy loop below; each
        ' loop resets them in its For header.
        Dim intRow As Integer
        Dim intCol As Integer

        ' Both checks return before any database work, so an empty class or section leaves
        ' tblReports exactly as the last export left it.
        If cboClass.Text = "" Then
            MsgBox("Please select Class")
            cboClass.Focus()
            Return
        End If
        If cboSection.Text = "" Then
            MsgBox("Please select Section")
            cboSection.Focus()
            Return
        End If

        ' tblReports is a scratch table; clearing it first means the later selects see only the
        ' students inserted by this click and no rows from an earlier class or section.
        getSQLResultReports("Delete from tblReports", False)

        ' Picks the students of the chosen class and section whose Status is not 'Left School',
        ' ordered by roll number; the Replace calls double any single quote so the text stays
        ' inside its SQL literal.
        mytable1 = getSQLResult("Select * from tblAdmission where Class='" & Replace(cboClass.Text, "'", "''") & "' and Section1='" & Replace(cboSection.Text, "'", "''") & "'  and Status<>'" & "Left School" & "' order by Class,Section1,RollNo", False)

        ' One insert per student row; if the select returns no rows, nothing is inserted and every
        ' sheet later gets no data rows.
        For i = 0 To mytable1.Rows.Count - 1

            ' The text boxes act as carriers for the insert below, so after the loop they still
            ' show the last student's admission number, name and roll number.
            txtAdmNo.Text = mytable1.Rows(i).Item("AdmNo").ToString
            txtName.Text = mytable1.Rows(i).Item("Name").ToString()
            txtRollNo.Text = mytable1.Rows(i).Item("RollNo").ToString


            ' The roll number is stored twice: Val makes a number for N1, which the later selects
            ' sort on, and T25 keeps the text that is shown. For example, rolls "2" and "10" sort
            ' 2 then 10 by N1, where text order would put "10" first; Val("12A") gives 12 and
            ' Val("") gives 0. InvariantCulture keeps the decimal point a dot in the SQL.
            getSQLResultReports("Insert into tblReports (T1,T2,T3,T4,N1,T25) values('" & Replace(txtAdmNo.Text, "'", "''") & "','" & Replace(txtName.Text, "'", "''") & "','" & Replace(cboClass.Text, "'", "''") & "','" & Replace(cboSection.Text, "'", "''") & "'," & Val(txtRollNo.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & Replace(txtRollNo.Text, "'", "''") & "')", False)


        Next

        ' The chain below fills only slots that are empty, so every slot is reset first; if one
        ' kept an alias from an earlier export, the chain would skip it, and the stale alias would
        ' still be joined into the select below.
        T5 = ""
        T6 = ""
        T7 = ""
        T8 = ""
        T9 = ""
        T10 = ""
        T11 = ""
        T12 = ""
        T13 = ""
        T14 = ""
        T15 = ""
        T16 = ""
        T17 = ""
        T18 = ""
        T19 = ""
        T20 = ""
        T21 = ""
        T22 = ""
        T23 = ""
        T24 = ""
        T25 = ""

        ' Subjects come back ordered by SL, and that order decides which tblReports column and
        ' which sheet column each subject gets.
        mytable1 = getSQLResult("Select Subject from tblClassSubject where Class='" & Replace(cboClass.Text, "'", "''") & "'  order by SL", False)

        For i = 0 To mytable1.Rows.Count - 1

            ' Var1 is reused here as a scratch value for the subject name and is overwritten again
            ' at the end of this loop.
            Var1 = mytable1.Rows(i).Item(0).ToString

            ' Each subject takes the first empty slot, so the first subject becomes T5, the second
            ' T6 and so on. For subjects English then Maths, T5 becomes ", T5 AS [English]" and T6
            ' ", T6 AS [Maths]". With twenty subjects T5–T24 are all used; a twenty-first or later
            ' subject finds no empty slot and gets no column.
            If T5 = "" Then
                T5 = ", " & "T5" & " AS [" & Var1 & "]"
            ElseIf T6 = "" Then
                T6 = ", " & "T6" & " AS [" & Var1 & "]"
            ElseIf T7 = "" Then
                T7 = ", " & "T7" & " AS [" & Var1 & "]"
            ElseIf T8 = "" Then
                T8 = ", " & "T8" & " AS [" & Var1 & "]"
            ElseIf T9 = "" Then
                T9 = ", " & "T9" & " AS [" & Var1 & "]"
            ElseIf T10 = "" Then
                T10 = ", " & "T10" & " AS [" & Var1 & "]"
            ElseIf T11 = "" Then
                T11 = ", " & "T11" & " AS [" & Var1 & "]"
            ElseIf T12 = "" Then
                T12 = ", " & "T12" & " AS [" & Var1 & "]"
            ElseIf T13 = "" Then
                T13 = ", " & "T13" & " AS [" & Var1 & "]"
            ElseIf T14 = "" Then
                T14 = ", " & "T14" & " AS [" & Var1 & "]"
            ElseIf T15 = "" Then
                T15 = ", " & "T15" & " AS [" & Var1 & "]"
            ElseIf T16 = "" Then
                T16 = ", " & "T16" & " AS [" & Var1 & "]"
            ElseIf T17 = "" Then
                T17 = ", " & "T17" & " AS [" & Var1 & "]"
            ElseIf T18 = "" Then
                T18 = ", " & "T18" & " AS [" & Var1 & "]"
            ElseIf T19 = "" Then
                T19 = ", " & "T19" & " AS [" & Var1 & "]"
            ElseIf T20 = "" Then
                T20 = ", " & "T20" & " AS [" & Var1 & "]"
            ElseIf T21 = "" Then
                T21 = ", " & "T21" & " AS [" & Var1 & "]"
            ElseIf T22 = "" Then
                T22 = ", " & "T22" & " AS [" & Var1 & "]"
            ElseIf T23 = "" Then
                T23 = ", " & "T23" & " AS [" & Var1 & "]"
            ElseIf T24 = "" Then
                T24 = ", " & "T24" & " AS [" & Var1 & "]"
            End If

        Next

        ' Each fragment starts with ", ", so the joined text can follow the Roll No column
        ' directly; for the example above Var1 is ", T5 AS [English], T6 AS [Maths]", and with no
        ' subjects it is empty and only the five student columns are selected.
        Var1 = T5 & T6 & T7 & T8 & T9 & T10 & T11 & T12 & T13 & T14 & T15 & T16 & T17 & T18 & T19 & T20 & T21 & T22 & T23 & T24

        ' Column headings come from the aliases, so each sheet filled from this result shows Adm
        ' No, Name, Class, Section, Roll No and then one column per subject. The inserts set only
        ' T1–T4, N1 and T25, so the subject columns hold whatever tblReports gives unset columns.
        ' Rows are ordered by class, section and the numeric roll N1.
        mytable = getSQLResultReports("select T1 as [Adm No],T2 as [Name],T3 as [Class],T4 as [Section],T25 as [Roll No] " & Var1 & " from tblReports order by T3,T4,N1 ", False)

        Try

            ' With class "VI", section "A" and session S, the path is AppPath\Export\Cross List of
            ' VI - A (S).xlsx.
            ExcelFileName = AppPath & "\Export\" & "Cross List of " & cboClass.Text & " - " & cboSection.Text & " (" & Session1 & ").xlsx"


            ' Missing.Value stands in for the optional template argument, so Workbooks.Add creates
            ' a plain new workbook.
            Dim missing As Object = System.Reflection.Missing.Value
            Dim xlApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.ApplicationClass
            Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Add(missing)
            ' This first sheet reference is replaced before any cell is written; each fill step
            ' below points xlWorkSheet at its own sheet by name.
            Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = xlWorkBook.Sheets("sheet1")
            ' The style is added to the workbook and applied by name to every header cell; the new
            ' workbook needs it before the first fill loop refers to "NewStyle".
            Dim stlHeader As Microsoft.Office.Interop.Excel.Style = xlWorkSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")

            stlHeader.Font.Bold = True
            ' ToOle turns the .NET colours into the OLE colour integers that Excel's Font,
            ' Interior and Tab colour properties take.
            stlHeader.Font.Color = System.Drawing.ColorTranslator.ToOle(Color.DarkBlue)
            stlHeader.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.Moccasin)


            ' These renames look up sheets named Sheet1, Sheet2 and Sheet3; if the new workbook
            ' has no sheet of one of those names the lookup throws and the Catch reports it.
            ' Yearly, SEA - 2 and Note Book - 2 get blue tabs.
            CType(xlWorkBook.Sheets("Sheet3"), Microsoft.Office.Interop.Excel.Worksheet).Name = "Yearly"
            xlWorkBook.Sheets("Yearly").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)

            CType(xlWorkBook.Sheets("Sheet2"), Microsoft.Office.Interop.Excel.Worksheet).Name = "SEA - 2"
            xlWorkBook.Sheets("SEA - 2").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)

            CType(xlWorkBook.Sheets("Sheet1"), Microsoft.Office.Interop.Excel.Worksheet).Name = "Note Book - 2"
            xlWorkBook.Sheets("Note Book - 2").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)

            ' Each block gets the Worksheets collection again and adds one sheet before the
            ' current first sheet, so every new sheet moves to the front.
            Dim newSheet1 As Microsoft.Office.Interop.Excel.Sheets = xlWorkBook.Worksheets
            Dim CurrentSheet1 As Object
            ' Passing the first sheet as the Before argument is what puts the new sheet in front.
            ' After all eight adds, the tabs read Attendance, Remarks Term - I, Remarks Term - II,
            ' Periodic Test - 1, Note Book - 1, SEA - 1, Half Yearly, Periodic Test - 2, Note Book
            ' - 2, SEA - 2, Yearly.
            CurrentSheet1 = CType(newSheet1.Add(newSheet1(1), System.Type.Missing, System.Type.Missing, System.Type.Missing), Microsoft.Office.Interop.Excel.Worksheet)
            CurrentSheet1.Name = ("Periodic Test - 2")
            xlWorkBook.Sheets("Periodic Test - 2").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)

            Dim newSheet1a As Microsoft.Office.Interop.Excel.Sheets = xlWorkBook.Worksheets
            Dim CurrentSheet1a As Object
            CurrentSheet1a = CType(newSheet1a.Add(newSheet1a(1), System.Type.Missing, System.Type.Missing, System.Type.Missing), Microsoft.Office.Interop.Excel.Worksheet)
            CurrentSheet1a.Name = ("Half Yearly")
            ' Half Yearly and the three term-one sheets get green tabs, telling them apart from
            ' the blue term-two and Yearly tabs.
            xlWorkBook.Sheets("Half Yearly").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Green)

            Dim newSheet2 As Microsoft.Office.Interop.Excel.Sheets = xlWorkBook.Worksheets
            Dim CurrentSheet2 As Object
            CurrentSheet2 = CType(newSheet2.Add(newSheet2(1), System.Type.Missing, System.Type.Missing, System.Type.Missing), Microsoft.Office.Interop.Excel.Worksheet)
            CurrentSheet2.Name = ("SEA - 1")
            xlWorkBook.Sheets("SEA - 1").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Green)

            Dim newSheet3 As Microsoft.Office.Interop.Excel.Sheets = xlWorkBook.Worksheets
            Dim CurrentSheet3 As Object
            CurrentSheet3 = CType(newSheet3.Add(newSheet3(1), System.Type.Missing, System.Type.Missing, System.Type.Missing), Microsoft.Office.Interop.Excel.Worksheet)
            CurrentSheet3.Name = ("Note Book - 1")
            xlWorkBook.Sheets("Note Book - 1").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Green)

            Dim newSheet4 As Microsoft.Office.Interop.Excel.Sheets = xlWorkBook.Worksheets
            Dim CurrentSheet4 As Object
            CurrentSheet4 = CType(newSheet4.Add(newSheet4(1), System.Type.Missing, System.Type.Missing, System.Type.Missing), Microsoft.Office.Interop.Excel.Worksheet)
            CurrentSheet4.Name = ("Periodic Test - 1")
            xlWorkBook.Sheets("Periodic Test - 1").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Green)

            Dim newSheet5 As Microsoft.Office.Interop.Excel.Sheets = xlWorkBook.Worksheets
            Dim CurrentSheet5 As Object
            CurrentSheet5 = CType(newSheet5.Add(newSheet5(1), System.Type.Missing, System.Type.Missing, System.Type.Missing), Microsoft.Office.Interop.Excel.Worksheet)
            CurrentSheet5.Name = ("Remarks Term - II")
            ' The two remarks sheets and Attendance get pink tabs.
            xlWorkBook.Sheets("Remarks Term - II").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Pink)

            Dim newSheet6 As Microsoft.Office.Interop.Excel.Sheets = xlWorkBook.Worksheets
            Dim CurrentSheet6 As Object
            CurrentSheet6 = CType(newSheet6.Add(newSheet6(1), System.Type.Missing, System.Type.Missing, System.Type.Missing), Microsoft.Office.Interop.Excel.Worksheet)
            CurrentSheet6.Name = ("Remarks Term - I")
            xlWorkBook.Sheets("Remarks Term - I").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Pink)

            Dim newSheet7 As Microsoft.Office.Interop.Excel.Sheets = xlWorkBook.Worksheets
            Dim CurrentSheet7 As Object
            CurrentSheet7 = CType(newSheet7.Add(newSheet7(1), System.Type.Missing, System.Type.Missing, System.Type.Missing), Microsoft.Office.Interop.Excel.Worksheet)
            CurrentSheet7.Name = ("Attendance")
            xlWorkBook.Sheets("Attendance").Tab.Color = System.Drawing.ColorTranslator.ToOle(Color.Pink)

            ' Fill order does not follow tab order; sheets are found by name, so moving tabs does
            ' not change which data lands where.
            xlWorkSheet = xlWorkBook.Sheets("Yearly")

            DataGridView1.DataSource = mytable


            ' The row loop stops at RowCount - 2, so the grid's last row is never copied. Row 1
            ' holds the headers, written inside the loop, so when no row is copied the sheet gets
            ' neither headers nor data.
            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        ' Grid row r and column c go to Excel row r + 2 and column c + 1, because
                        ' Excel counts from 1 and row 1 holds the headers; grid cell (0, 0) lands
                        ' in A2. A DBNull value becomes an empty string through ToString.
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            ' The first five columns are the student columns; 6 to 20 hold the first fifteen
            ' subject slots at width 15, and any columns past 20 keep Excel's default width.
            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            xlWorkSheet.Columns(6).ColumnWidth = 15
            xlWorkSheet.Columns(7).ColumnWidth = 15

            xlWorkSheet.Columns(8).ColumnWidth = 15
            xlWorkSheet.Columns(9).ColumnWidth = 15
            xlWorkSheet.Columns(10).ColumnWidth = 15
            xlWorkSheet.Columns(11).ColumnWidth = 15
            xlWorkSheet.Columns(12).ColumnWidth = 15
            xlWorkSheet.Columns(13).ColumnWidth = 15
            xlWorkSheet.Columns(14).ColumnWidth = 15
            xlWorkSheet.Columns(15).ColumnWidth = 15
            xlWorkSheet.Columns(16).ColumnWidth = 15
            xlWorkSheet.Columns(17).ColumnWidth = 15
            xlWorkSheet.Columns(18).ColumnWidth = 15
            xlWorkSheet.Columns(19).ColumnWidth = 15
            xlWorkSheet.Columns(20).ColumnWidth = 15

            ' SEA - 2 gets the same subject result, headers and widths as Yearly, because mytable
            ' has not changed.
            xlWorkSheet = xlWorkBook.Sheets("SEA - 2")

            DataGridView1.DataSource = mytable

            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            xlWorkSheet.Columns(6).ColumnWidth = 15
            xlWorkSheet.Columns(7).ColumnWidth = 15

            xlWorkSheet.Columns(8).ColumnWidth = 15
            xlWorkSheet.Columns(9).ColumnWidth = 15
            xlWorkSheet.Columns(10).ColumnWidth = 15
            xlWorkSheet.Columns(11).ColumnWidth = 15
            xlWorkSheet.Columns(12).ColumnWidth = 15
            xlWorkSheet.Columns(13).ColumnWidth = 15
            xlWorkSheet.Columns(14).ColumnWidth = 15
            xlWorkSheet.Columns(15).ColumnWidth = 15
            xlWorkSheet.Columns(16).ColumnWidth = 15
            xlWorkSheet.Columns(17).ColumnWidth = 15
            xlWorkSheet.Columns(18).ColumnWidth = 15
            xlWorkSheet.Columns(19).ColumnWidth = 15
            xlWorkSheet.Columns(20).ColumnWidth = 15

            ' Note Book - 2 is filled from the same subject result.
            xlWorkSheet = xlWorkBook.Sheets("Note Book - 2")

            DataGridView1.DataSource = mytable

            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            xlWorkSheet.Columns(6).ColumnWidth = 15
            xlWorkSheet.Columns(7).ColumnWidth = 15

            xlWorkSheet.Columns(8).ColumnWidth = 15
            xlWorkSheet.Columns(9).ColumnWidth = 15
            xlWorkSheet.Columns(10).ColumnWidth = 15
            xlWorkSheet.Columns(11).ColumnWidth = 15
            xlWorkSheet.Columns(12).ColumnWidth = 15
            xlWorkSheet.Columns(13).ColumnWidth = 15
            xlWorkSheet.Columns(14).ColumnWidth = 15
            xlWorkSheet.Columns(15).ColumnWidth = 15
            xlWorkSheet.Columns(16).ColumnWidth = 15
            xlWorkSheet.Columns(17).ColumnWidth = 15
            xlWorkSheet.Columns(18).ColumnWidth = 15
            xlWorkSheet.Columns(19).ColumnWidth = 15
            xlWorkSheet.Columns(20).ColumnWidth = 15

            ' Periodic Test - 2 is filled from the same subject result.
            xlWorkSheet = xlWorkBook.Sheets("Periodic Test - 2")

            DataGridView1.DataSource = mytable

            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            xlWorkSheet.Columns(6).ColumnWidth = 15
            xlWorkSheet.Columns(7).ColumnWidth = 15

            xlWorkSheet.Columns(8).ColumnWidth = 15
            xlWorkSheet.Columns(9).ColumnWidth = 15
            xlWorkSheet.Columns(10).ColumnWidth = 15
            xlWorkSheet.Columns(11).ColumnWidth = 15
            xlWorkSheet.Columns(12).ColumnWidth = 15
            xlWorkSheet.Columns(13).ColumnWidth = 15
            xlWorkSheet.Columns(14).ColumnWidth = 15
            xlWorkSheet.Columns(15).ColumnWidth = 15
            xlWorkSheet.Columns(16).ColumnWidth = 15
            xlWorkSheet.Columns(17).ColumnWidth = 15
            xlWorkSheet.Columns(18).ColumnWidth = 15
            xlWorkSheet.Columns(19).ColumnWidth = 15
            xlWorkSheet.Columns(20).ColumnWidth = 15

            ' Half Yearly is filled from the same subject result.
            xlWorkSheet = xlWorkBook.Sheets("Half Yearly")

            DataGridView1.DataSource = mytable

            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            xlWorkSheet.Columns(6).ColumnWidth = 15
            xlWorkSheet.Columns(7).ColumnWidth = 15

            xlWorkSheet.Columns(8).ColumnWidth = 15
            xlWorkSheet.Columns(9).ColumnWidth = 15
            xlWorkSheet.Columns(10).ColumnWidth = 15
            xlWorkSheet.Columns(11).ColumnWidth = 15
            xlWorkSheet.Columns(12).ColumnWidth = 15
            xlWorkSheet.Columns(13).ColumnWidth = 15
            xlWorkSheet.Columns(14).ColumnWidth = 15
            xlWorkSheet.Columns(15).ColumnWidth = 15
            xlWorkSheet.Columns(16).ColumnWidth = 15
            xlWorkSheet.Columns(17).ColumnWidth = 15
            xlWorkSheet.Columns(18).ColumnWidth = 15
            xlWorkSheet.Columns(19).ColumnWidth = 15
            xlWorkSheet.Columns(20).ColumnWidth = 15

            ' SEA - 1 is filled from the same subject result.
            xlWorkSheet = xlWorkBook.Sheets("SEA - 1")

            DataGridView1.DataSource = mytable

            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            xlWorkSheet.Columns(6).ColumnWidth = 15
            xlWorkSheet.Columns(7).ColumnWidth = 15

            xlWorkSheet.Columns(8).ColumnWidth = 15
            xlWorkSheet.Columns(9).ColumnWidth = 15
            xlWorkSheet.Columns(10).ColumnWidth = 15
            xlWorkSheet.Columns(11).ColumnWidth = 15
            xlWorkSheet.Columns(12).ColumnWidth = 15
            xlWorkSheet.Columns(13).ColumnWidth = 15
            xlWorkSheet.Columns(14).ColumnWidth = 15
            xlWorkSheet.Columns(15).ColumnWidth = 15
            xlWorkSheet.Columns(16).ColumnWidth = 15
            xlWorkSheet.Columns(17).ColumnWidth = 15
            xlWorkSheet.Columns(18).ColumnWidth = 15
            xlWorkSheet.Columns(19).ColumnWidth = 15
            xlWorkSheet.Columns(20).ColumnWidth = 15

            ' Note Book - 1 is filled from the same subject result.
            xlWorkSheet = xlWorkBook.Sheets("Note Book - 1")

            DataGridView1.DataSource = mytable

            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            xlWorkSheet.Columns(6).ColumnWidth = 15
            xlWorkSheet.Columns(7).ColumnWidth = 15

            xlWorkSheet.Columns(8).ColumnWidth = 15
            xlWorkSheet.Columns(9).ColumnWidth = 15
            xlWorkSheet.Columns(10).ColumnWidth = 15
            xlWorkSheet.Columns(11).ColumnWidth = 15
            xlWorkSheet.Columns(12).ColumnWidth = 15
            xlWorkSheet.Columns(13).ColumnWidth = 15
            xlWorkSheet.Columns(14).ColumnWidth = 15
            xlWorkSheet.Columns(15).ColumnWidth = 15
            xlWorkSheet.Columns(16).ColumnWidth = 15
            xlWorkSheet.Columns(17).ColumnWidth = 15
            xlWorkSheet.Columns(18).ColumnWidth = 15
            xlWorkSheet.Columns(19).ColumnWidth = 15
            xlWorkSheet.Columns(20).ColumnWidth = 15

            ' Periodic Test - 1 is the last sheet filled from the subject result; the next step
            ' replaces mytable.
            xlWorkSheet = xlWorkBook.Sheets("Periodic Test - 1")

            DataGridView1.DataSource = mytable

            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            xlWorkSheet.Columns(6).ColumnWidth = 15
            xlWorkSheet.Columns(7).ColumnWidth = 15

            xlWorkSheet.Columns(8).ColumnWidth = 15
            xlWorkSheet.Columns(9).ColumnWidth = 15
            xlWorkSheet.Columns(10).ColumnWidth = 15
            xlWorkSheet.Columns(11).ColumnWidth = 15
            xlWorkSheet.Columns(12).ColumnWidth = 15
            xlWorkSheet.Columns(13).ColumnWidth = 15
            xlWorkSheet.Columns(14).ColumnWidth = 15
            xlWorkSheet.Columns(15).ColumnWidth = 15
            xlWorkSheet.Columns(16).ColumnWidth = 15
            xlWorkSheet.Columns(17).ColumnWidth = 15
            xlWorkSheet.Columns(18).ColumnWidth = 15
            xlWorkSheet.Columns(19).ColumnWidth = 15
            xlWorkSheet.Columns(20).ColumnWidth = 15

            ' Replaces mytable with a fixed seven-column layout for attendance: the five student
            ' columns plus T5 and T6 as the term-one and term-two present counts. These reuse the
            ' same tblReports columns that the subject sheets showed as subjects.
            mytable = getSQLResultReports("select T1 as [Adm No],T2 as [Name],T3 as [Class],T4 as [Section],T25 as [Roll No],T5 as [Present Term - I], T6 as [Present Term - II]  from tblReports order by T3,T4,N1 ", False)


            xlWorkSheet = xlWorkBook.Sheets("Attendance")

            ' Rebinding swaps the grid's columns to the seven attendance columns before the copy
            ' loop reads them.
            DataGridView1.DataSource = mytable

            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            ' Columns 6 and 7 are the two attendance columns and are set wider, at 20, than the
            ' subject columns.
            xlWorkSheet.Columns(6).ColumnWidth = 20
            xlWorkSheet.Columns(7).ColumnWidth = 20

            ' The first row of tblRemarks supplies up to twenty remark headings, RMK1 to RMK20, in
            ' that order.
            mytable1 = getSQLResult("Select RMK1,RMK2,RMK3,RMK4,RMK5,RMK6,RMK7,RMK8,RMK9,RMK10,RMK11,RMK12,RMK13,RMK14,RMK15,RMK16,RMK17,RMK18,RMK19,RMK20 from tblRemarks ", False)
            ' Var1 and var are cleared so that when tblRemarks has no rows, var stays empty and
            ' the remarks sheets get only the five student columns.
            Var1 = ""
            var = ""
            If mytable1.Rows.Count > 0 Then
                ' RMK1–RMK10 map in order to T5–T14.
                Var1 = mytable1.Rows(0).Item(0).ToString
                Var2 = mytable1.Rows(0).Item(1).ToString
                Var3 = mytable1.Rows(0).Item(2).ToString
                Var4 = mytable1.Rows(0).Item(3).ToString
                Var5 = mytable1.Rows(0).Item(4).ToString
                Var6 = mytable1.Rows(0).Item(5).ToString
                Var7 = mytable1.Rows(0).Item(6).ToString
                Var8 = mytable1.Rows(0).Item(7).ToString
                Var9 = mytable1.Rows(0).Item(8).ToString
                Var10 = mytable1.Rows(0).Item(9).ToString
                ' Unlike the subject chain, a blank heading is skipped without moving the rest:
                ' RMK1 "Conduct", RMK2 blank and RMK3 "Neatness" give ",T5 AS [Conduct],T7 AS
                ' [Neatness]", so each heading always keeps its own tblReports column.
                If Var1 <> "" Then
                    var = var & "," & "T5" & " AS [" & Var1 & "]"
                End If
                If Var2 <> "" Then
                    var = var & "," & "T6" & " AS [" & Var2 & "]"
                End If
                If Var3 <> "" Then
                    var = var & "," & "T7" & " AS [" & Var3 & "]"
                End If
                If Var4 <> "" Then
                    var = var & "," & "T8" & " AS [" & Var4 & "]"
                End If
                If Var5 <> "" Then
                    var = var & "," & "T9" & " AS [" & Var5 & "]"
                End If
                If Var6 <> "" Then
                    var = var & "," & "T10" & " AS [" & Var6 & "]"
                End If
                If Var7 <> "" Then
                    var = var & "," & "T11" & " AS [" & Var7 & "]"
                End If
                If Var8 <> "" Then
                    var = var & "," & "T12" & " AS [" & Var8 & "]"
                End If
                If Var9 <> "" Then
                    var = var & "," & "T13" & " AS [" & Var9 & "]"
                End If
                If Var10 <> "" Then
                    var = var & "," & "T14" & " AS [" & Var10 & "]"
                End If

                ' RMK11–RMK20 map in order to T15–T24, so together the two halves can use all
                ' twenty columns T5–T24.
                Var1 = mytable1.Rows(0).Item(10).ToString
                Var2 = mytable1.Rows(0).Item(11).ToString
                Var3 = mytable1.Rows(0).Item(12).ToString
                Var4 = mytable1.Rows(0).Item(13).ToString
                Var5 = mytable1.Rows(0).Item(14).ToString
                Var6 = mytable1.Rows(0).Item(15).ToString
                Var7 = mytable1.Rows(0).Item(16).ToString
                Var8 = mytable1.Rows(0).Item(17).ToString
                Var9 = mytable1.Rows(0).Item(18).ToString
                Var10 = mytable1.Rows(0).Item(19).ToString
                If Var1 <> "" Then
                    var = var & "," & "T15" & " AS [" & Var1 & "]"
                End If
                If Var2 <> "" Then
                    var = var & "," & "T16" & " AS [" & Var2 & "]"
                End If
                If Var3 <> "" Then
                    var = var & "," & "T17" & " AS [" & Var3 & "]"
                End If
                If Var4 <> "" Then
                    var = var & "," & "T18" & " AS [" & Var4 & "]"
                End If
                If Var5 <> "" Then
                    var = var & "," & "T19" & " AS [" & Var5 & "]"
                End If
                If Var6 <> "" Then
                    var = var & "," & "T20" & " AS [" & Var6 & "]"
                End If
                If Var7 <> "" Then
                    var = var & "," & "T21" & " AS [" & Var7 & "]"
                End If
                If Var8 <> "" Then
                    var = var & "," & "T22" & " AS [" & Var8 & "]"
                End If
                If Var9 <> "" Then
                    var = var & "," & "T23" & " AS [" & Var9 & "]"
                End If
                If Var10 <> "" Then
                    var = var & "," & "T24" & " AS [" & Var10 & "]"
                End If
            End If

            ' The leading comma in each fragment lets var follow Roll No directly; the result has
            ' the five student columns plus one column per non-blank heading.
            mytable = getSQLResultReports("select T1 as [Adm No],T2 as [Name],T3 as [Class],T4 as [Section],T25 as [Roll No] " & var & "  from tblReports order by T3,T4,N1 ", False)


            ' Both remarks sheets are filled from this one result, as mytable is not reloaded
            ' between them.
            xlWorkSheet = xlWorkBook.Sheets("Remarks Term - I")

            ' Rebinding gives the grid the remarks columns before the copy loop reads them.
            DataGridView1.DataSource = mytable

            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            ' Remark columns are set wider, at 25, than subject columns; widths run to column 21,
            ' which covers the five student columns and the first sixteen remark columns.
            xlWorkSheet.Columns(6).ColumnWidth = 25
            xlWorkSheet.Columns(7).ColumnWidth = 25

            xlWorkSheet.Columns(8).ColumnWidth = 25
            xlWorkSheet.Columns(9).ColumnWidth = 25
            xlWorkSheet.Columns(10).ColumnWidth = 25
            xlWorkSheet.Columns(11).ColumnWidth = 25
            xlWorkSheet.Columns(12).ColumnWidth = 25
            xlWorkSheet.Columns(13).ColumnWidth = 25
            xlWorkSheet.Columns(14).ColumnWidth = 25
            xlWorkSheet.Columns(15).ColumnWidth = 25
            xlWorkSheet.Columns(16).ColumnWidth = 25
            xlWorkSheet.Columns(17).ColumnWidth = 25
            xlWorkSheet.Columns(18).ColumnWidth = 25
            xlWorkSheet.Columns(19).ColumnWidth = 25
            xlWorkSheet.Columns(20).ColumnWidth = 25

            xlWorkSheet.Columns(21).ColumnWidth = 25


            ' Remarks Term - II gets the same columns, rows and widths as Remarks Term - I.
            xlWorkSheet = xlWorkBook.Sheets("Remarks Term - II")

            DataGridView1.DataSource = mytable

            For intRow = 0 To DataGridView1.RowCount - 2
                For intCol = 0 To DataGridView1.ColumnCount - 1
                    For m = 1 To DataGridView1.Columns.Count
                        xlWorkSheet.Cells(1, m) = DataGridView1.Columns(m - 1).HeaderText
                        xlWorkSheet.Cells(1, m).Style = "NewStyle"
                        xlWorkSheet.Cells(intRow + 2, intCol + 1) = DataGridView1.Item(intCol, intRow).Value.ToString
                    Next
                Next
            Next

            xlWorkSheet.Columns(1).ColumnWidth = 15
            xlWorkSheet.Columns(2).ColumnWidth = 25
            xlWorkSheet.Columns(3).ColumnWidth = 10
            xlWorkSheet.Columns(4).ColumnWidth = 8
            xlWorkSheet.Columns(5).ColumnWidth = 10
            xlWorkSheet.Columns(6).ColumnWidth = 25
            xlWorkSheet.Columns(7).ColumnWidth = 25

            xlWorkSheet.Columns(8).ColumnWidth = 25
            xlWorkSheet.Columns(9).ColumnWidth = 25
            xlWorkSheet.Columns(10).ColumnWidth = 25
            xlWorkSheet.Columns(11).ColumnWidth = 25
            xlWorkSheet.Columns(12).ColumnWidth = 25
            xlWorkSheet.Columns(13).ColumnWidth = 25
            xlWorkSheet.Columns(14).ColumnWidth = 25
            xlWorkSheet.Columns(15).ColumnWidth = 25
            xlWorkSheet.Columns(16).ColumnWidth = 25
            xlWorkSheet.Columns(17).ColumnWidth = 25
            xlWorkSheet.Columns(18).ColumnWidth = 25
            xlWorkSheet.Columns(19).ColumnWidth = 25
            xlWorkSheet.Columns(20).ColumnWidth = 25

            xlWorkSheet.Columns(21).ColumnWidth = 25


            ' xlWorkSheet now points at the last sheet filled, and SaveAs writes the workbook to
            ' the .xlsx path built at the start of the Try.
            xlWorkSheet.SaveAs(ExcelFileName)

            ' The workbook is closed and Excel quit after saving and before the interop objects
            ' are released.
            xlWorkBook.Close()
            xlApp.Quit()

            ' releaseObject receives the application, workbook and the last sheet reference, in
            ' that order.
            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)

            ' This message is reached only after SaveAs returned, so it follows a written file.
            MsgBox("Export successfully.")


            ' Process.Start gets the saved file's path, so the system opens the finished workbook
            ' right after export.
            System.Diagnostics.Process.Start(ExcelFileName)

        Catch ex As System.Exception
            ' Err.Description gives the message of the exception just caught; steps after the line
            ' that threw, including Close and Quit, do not run.
            MsgBox(Err.Description)

        End Try

    End Sub

End Class
