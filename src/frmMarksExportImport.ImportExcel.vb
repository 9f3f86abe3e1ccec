Imports Microsoft.Office.Interop

Partial Public Class frmMarksExportImport
    Inherits System.Windows.Forms.Form

    Dim strDestination As String

    Private Sub cmdImportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportExcel.Click
        Dim OpenFileDialog1 As New System.Windows.Forms.OpenFileDialog
        With OpenFileDialog1
            .Filter = "Excel Office|*.xls;*.xlsx"
            .FileName = ""
            .ShowDialog()
            strDestination = .FileName
        End With
        ' A cancelled dialog leaves FileName empty, so nothing is read.
        If strDestination = "" Then Exit Sub
        getXlFile()
    End Sub

    ''' <summary>
    ''' Reads the sheet named in txtExcelSheetName (the examination) in the layout cmdExportExcel_Click
    ''' writes: row 1 the headings Adm No, Name, Class, Section, Roll No and then one subject per
    ''' column; a row per student below. Each filled mark is saved through MarksSave.
    ''' </summary>
    Private Sub getXlFile()
        Try
            Dim xlApp As New Excel.ApplicationClass
            Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Open(strDestination)
            Dim xlWorkSheet As Excel.Worksheet = xlWorkBook.Worksheets(txtExcelSheetName.Text)
            Dim rng As Excel.Range = xlWorkSheet.UsedRange

            For intRow As Integer = 2 To rng.Rows.Count
                For intCol As Integer = 6 To rng.Columns.Count
                    txtAdmNo.Text = rng.Cells(intRow, 1).text
                    cboSubject.Text = rng.Cells(1, intCol).text
                    txtMarks.Text = rng.Cells(intRow, intCol).text
                    If txtMarks.Text <> "" Then MarksSave()
                Next
            Next

            xlWorkBook.Close()
            xlApp.Quit()

            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)

            MsgBox("Import successfully.")

        Catch ex As System.Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
