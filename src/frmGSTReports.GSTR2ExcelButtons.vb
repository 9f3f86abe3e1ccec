' Builds the monthly GSTR-2 purchase report as an Excel workbook through Excel interop, and holds
' the form's key and button handlers that start it. GSTR2 runs a Fill routine that loads
' tblReports, reads it back with a column-aliasing query into DataGridView1, and copies the grid's
' headers and cells into a worksheet. It then reloads tblReports with firm details for a second
' sheet, so each query must follow its own Fill call. The finished file is either opened or queued
' for email. releaseObject frees the COM objects after Excel quits, and the catch path frees them
' after a failure.
#Region "Imports"
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop.Excel
Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
#End Region

Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form

    Private Sub GSTR2()
        Dim oXl As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim oWb As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Try

            ' A name starting with "M/S" in any case loses those three characters, so "M/S ABC"
            ' becomes " ABC", keeping the leading space.
            Var1 = UCase(Mid(FirmName, 1, 3))
            If Var1 = "M/S" Then
                Var1 = Mid(FirmName, 4, FirmName.Length)
            Else
                Var1 = FirmName
            End If

            Var1 = Var1 & " - " & FirmCity
            ' The time uses hyphens instead of colons so the text can be part of a Windows file
            ' name; the report month from dtpDate1 goes in front of it.
            Var2 = Format(Now, "dd-MMM-yy hh-mm-ss tt")
            Var2 = "(" & Format(CDate(dtpDate1.Text), "MMMM-yy") & ")  " & Var2
            FileNameGSTR2 = RNo & "-" & Var1 & " - GSTR-2 - " & Var2 & ".xlsx"
            ExcelFileName = AppPath & "\GST Reports\" & FileNameGSTR2
            ' FileNameGSTR2Sour keeps the full path of the file being built.
            FileNameGSTR2Sour = ExcelFileName

            Dim oMissing As Object = System.Reflection.Missing.Value
            Dim oSheet1 As Microsoft.Office.Interop.Excel.Worksheet


            oXl = New Microsoft.Office.Interop.Excel.ApplicationClass
            oWb = oXl.Workbooks.Add(oMissing)
            oSheet1 = oWb.Sheets("sheet1")

            Dim newStyle As Microsoft.Office.Interop.Excel.Style
            ' Header cells on both data sheets point to this style by its name, "NewStyle".
            newStyle = oWb.Styles.Add("NewStyle")
            newStyle.Font.Bold = True
            newStyle.Font.Color = System.Drawing.ColorTranslator.ToOle(Color.DarkBlue)
            newStyle.Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.Moccasin)

            oWb.Sheets("Sheet1").Name = "master"
            oWb.Sheets("master").Tab.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Blue)

            Dim sheet As Microsoft.Office.Interop.Excel.Worksheet
            ' Passing sheet 1 as the "before" argument puts the new sheet first, so the final tab
            ' order is FirmDetails, b2b, master.
            sheet = oWb.Worksheets.Add(oWb.Worksheets(1))
            sheet.Name = "b2b"
            oWb.Sheets("b2b").Tab.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red)

            oSheet1 = oWb.Sheets("b2b")


            ' Rice Meal firms get a six-column layout sorted by D1 then T3; every other firm gets
            ' fourteen columns sorted by D1 then T2.
            If CompanyNature = "Rice Meal" Then
                FillPurchase_b2bRiceMeal()
                strQuery = "Select  T1 AS [GSTIN],T2 as [Party Name],T3 as [InvNo],T4 as [Dated], T5 as [StatCode],C1 as [Value] from tblReports order by D1,T3"
            Else
                FillPurchase_b2b()
                strQuery = "Select  T1 AS [GSTIN],T2 as [Supplier Name],T3 as [Invoice No],T5 as [Inv Date],C1 as [Inv Value],T6 as [Place of Supply],T7 as [Reverse Charge],T4 as [Invoice Type],C2 as [Rate],C3 as [Taxable Value],C4 as [IGST],C5 as [CGST],C6 as [SGST],C7 as [Cess] from tblReports order by D1,T2"
            End If

            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable


            Dim i, j, colindex As Integer
            For colindex = 1 To DataGridView1.Columns.Count
                oSheet1.Cells(1, colindex) = DataGridView1.Columns(colindex - 1).HeaderText
                oSheet1.Cells(1, colindex).Style = "NewStyle"
            Next
            ' The loop stops one short of RowCount, which leaves out the grid's last row (the
            ' blank new-row line when the grid allows adding rows).
            For i = 0 To DataGridView1.RowCount - 2
                For j = 0 To DataGridView1.ColumnCount - 1
                    oSheet1.Cells(i + 2, j + 1) = DataGridView1(j, i).Value.ToString()
                Next
            Next

            ' Widths are set for fourteen columns in both layouts, so in the six-column layout
            ' columns 7 to 14 are simply empty.
            oSheet1.Columns(1).ColumnWidth = 20
            oSheet1.Columns(2).ColumnWidth = 30
            oSheet1.Columns(3).ColumnWidth = 20
            oSheet1.Columns(4).ColumnWidth = 15
            oSheet1.Columns(5).ColumnWidth = 15
            oSheet1.Columns(6).ColumnWidth = 15
            oSheet1.Columns(7).ColumnWidth = 15
            oSheet1.Columns(8).ColumnWidth = 15
            oSheet1.Columns(9).ColumnWidth = 10
            oSheet1.Columns(10).ColumnWidth = 15
            oSheet1.Columns(11).ColumnWidth = 15
            oSheet1.Columns(12).ColumnWidth = 15
            oSheet1.Columns(13).ColumnWidth = 15
            oSheet1.Columns(14).ColumnWidth = 15


            sheet = oWb.Worksheets.Add(oWb.Worksheets(1))
            sheet.Name = "FirmDetails"
            oWb.Sheets("FirmDetails").Tab.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Green)

            oSheet1 = oWb.Sheets("FirmDetails")
            ' FillFirmdetails refills tblReports, so the b2b rows must already be copied out
            ' before this call.
            FillFirmdetails()
            strQuery = "Select  T1 as [Firm Name],T2 as [City],T3 as [GSTIN],T4 as [Proprietor / Contact Person],T5 as [Mobile No] from tblReports"
            mytable = getSQLResultReports(strQuery, False)
            DataGridView1.DataSource = mytable

            For i = 0 To DataGridView1.RowCount - 2
                For j = 0 To DataGridView1.ColumnCount - 1
                    For colindex = 1 To DataGridView1.Columns.Count
                        oSheet1.Cells(1, colindex) = DataGridView1.Columns(colindex - 1).HeaderText
                        oSheet1.Cells(1, colindex).Style = "NewStyle"
                    Next
                    oSheet1.Cells(i + 2, j + 1) = DataGridView1(j, i).Value.ToString()
                Next
            Next

            oSheet1.Columns(1).ColumnWidth = 40
            oSheet1.Columns(2).ColumnWidth = 30
            oSheet1.Columns(3).ColumnWidth = 30
            oSheet1.Columns(4).ColumnWidth = 30
            oSheet1.Columns(5).ColumnWidth = 30

            ' SaveAs on a worksheet writes the whole workbook to ExcelFileName.
            oSheet1.SaveAs(ExcelFileName)
            oWb.Close()
            oXl.Quit()

            releaseObject(oXl)
            releaseObject(oWb)
            releaseObject(oSheet1)


            ' If neither email box is checked, the file opens in its associated program; otherwise
            ' its path is added to the email form's attachment list.
            If chkCAEmail.Checked = False And chkSendToCompany.Checked = False Then
                Process.Start(ExcelFileName)
            Else
                frmEmailSend.ListBox1.Items.Add(ExcelFileName)
            End If


        Catch ex As Exception
            MsgBox(Err.Description)
            ' Each cleanup call has its own Try, so a failed Close still lets Quit run and the
            ' objects still get released.
            Try
                If oWb IsNot Nothing Then oWb.Close(False)
            Catch
            End Try
            Try
                If oXl IsNot Nothing Then oXl.Quit()
            Catch
            End Try
            If oWb IsNot Nothing Then releaseObject(oWb)
            If oXl IsNot Nothing Then releaseObject(oXl)
        End Try
    End Sub


    ''' <summary>
    ''' ReleaseComObject frees the .NET wrapper's hold on the Excel object. GC.Collect in Finally
    ''' runs even when the release throws.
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

    ''' <summary>
    ''' Pressing Enter moves focus from dtpDate1 to dtpDate2, then to cmdGSTR1.
    ''' </summary>
    Private Sub DtpDate1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDate1.KeyDown
        If e.KeyCode = Keys.Enter Then dtpDate2.Focus()

    End Sub

    Private Sub dtpDate2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDate2.KeyDown
        If e.KeyCode = Keys.Enter Then cmdGSTR1.Focus()
    End Sub

    Private Sub cmdGSTR3B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGSTR3B.Click
        ' GSTIN data is refreshed only once per session, when FlagGSTIN is still False.
        If FlagGSTIN = False Then UpdateGSTIN()
        GSTR3B()
    End Sub


    Private Sub cmdGSTR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGSTR2.Click
        If FlagGSTIN = False Then UpdateGSTIN()
        ' The text in cboType decides which layout runs: exactly "Type - 2" runs GSTR2_Type2, and
        ' any other text runs GSTR2.
        If cboType.Text = "Type - 2" Then
            GSTR2_Type2()
        Else
            GSTR2()
        End If

    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Dim ans As DialogResult
        ' Refreshes the GSTIN data, even if it was refreshed before, but only after the user
        ' answers Yes.
        ans = MessageBox.Show("Do you want to Update ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ans = DialogResult.No Then
            Exit Sub
        End If
        UpdateGSTIN()
        MsgBox("Success")
    End Sub



End Class
