Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class MDIForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a school report in the report window the way the screens print theirs: the company
    ''' (QryCompany) and the rows of strsql for the one value asked (TableName) handed to the
    ''' report, then the window. An empty answer to the question prints nothing.
    ''' </summary>
    Private Sub PrintSchoolReport(ByVal rpt As ReportClass, ByVal Question As String, ByVal strsql As String, ByVal TableName As String)
        Try
            Var1 = InputBox(Question)
            ' Var1 is a shared field, so the answer stays in it after this call. Cancelling the
            ' box also gives an empty string.
            If Var1 = "" Then Exit Sub
            Dim ds As New DataSet
            ' The company table is filled first, under the name QryCompany, so that every report
            ' gets the same header data.
            Dim da As New OleDbDataAdapter("SELECT * FROM tblCompany", conSoft)
            da.Fill(ds, "QryCompany")
            da.Dispose()
            da = New OleDbDataAdapter(strsql, conSoft)
            ' OLE DB fills ? placeholders by position and ignores the name "Value". Each query
            ' passed in below has exactly one ?, which takes the typed text.
            da.SelectCommand.Parameters.AddWithValue("Value", Var1)
            da.Fill(ds, TableName)
            da.Dispose()
            ' Only the table that was asked for is checked. An empty tblCompany does not stop the
            ' report.
            If ds.Tables(TableName).Rows.Count = 0 Then
                MsgBox("Record not available.")
                Exit Sub
            End If
            ' The whole DataSet, with both named tables, is handed to the report through its first
            ' table.
            rpt.Database.Tables(0).SetDataSource(ds)
            ' A new frmReport is made on every call, so each print opens its own window instead of
            ' reusing one.
            Dim frm As New frmReport
            frm.CRV1.ReportSource = rpt
            frm.CRV1.RefreshReport()
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            ' A failed query or report load is shown as a message and nothing opens.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub mnuAdmitCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdmitCard.Click
        ' Students whose Status is 'Left School' are left out. The rest come in section order,
        ' then roll number.
        PrintSchoolReport(New CryAdmitCard001, "Please enter Class", "Select * from tblAdmission where Class=? and Status<>'Left School' order by Section1,RollNo", "QryAdmission")
    End Sub

    Private Sub mnuCharacterCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCharacterCertificate.Click
        PrintSchoolReport(New CryCharacterCertificate001, "Please enter Admission No.", "Select * from tblAdmission where AdmNo=?", "QryAdmission")
    End Sub

    Private Sub mnuDateOfBirthCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDateOfBirthCertificate.Click
        PrintSchoolReport(New CryDateofBirthCertificate001, "Please enter Admission No.", "Select * from tblAdmission where AdmNo=?", "QryAdmission")
    End Sub

    Private Sub mnuFeeCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeCertificate.Click
        ' The fee rows come in EntryNo order.
        PrintSchoolReport(New CryFeeCertificate001, "Please enter Admission No.", "Select * from tblFeeCollection where AdmNo=? order by EntryNo", "QryFeeCollection")
    End Sub

    Private Sub mnuExperienceCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExperienceCertificate.Click
        ' Only accounts in the Employee group match. Two employees with the same name both give
        ' rows.
        PrintSchoolReport(New CryExperienceCertificate001, "Please enter Employee Name", "Select * from tblAccountMaster where Groupp='Employee' and AccountName=?", "QryAccountMaster")
    End Sub

    Private Sub mnuCrossList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCrossList.Click
        PrintSchoolReport(New CryCrossListT1_001, "Please enter Class", "Select * from tblMarks1 where Class1=? order by Sec1,Roll1", "QryMarks1")
    End Sub

    Private Sub mnuMarksPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMarksPrint.Click
        PrintSchoolReport(New CryMarksSheetFront003, "Please enter Admission No.", "Select * from tblMarks1 where AdmNo=?", "QryMarks1")
    End Sub

End Class
