Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmFeeNotice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Today's date sets the late fine cut-off, and the short name of the current month becomes the
    ''' default end month M2.
    ''' </summary>
    Private Sub frmFeeNotice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpDated.Value = Today
        cboMonth.Text = Format(Today, "MMM")
    End Sub

    ''' <summary>
    ''' Runs sql against conSoft with its ? placeholders bound from values and returns the rows in a
    ''' new DataTable, which is empty when nothing matches. Fill opens the connection and restores
    ''' its state by itself.
    ''' </summary>
    Private Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using da As New OleDbDataAdapter(sql, conSoft)
            ' OleDb binds parameters by position, not by name, so values must come in the same
            ' order as the ? marks.
            For Each value As Object In values
                da.SelectCommand.Parameters.AddWithValue("?", value)
            Next
            da.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>The first month of the session still 'Dues' for the student (as the fee counter's MonthStatus finds it); "" when all are paid.</summary>
    Private Function FirstDuesMonth() As String
        ' The columns are listed from April to March, and that order decides which month counts as
        ' first.
        mytable = GetTable("Select PaidApr,PaidMay,PaidJun,PaidJul,PaidAug,PaidSep,PaidOct,PaidNov,PaidDec,PaidJan,PaidFeb,PaidMar from tblFeeStatus where AdmNo=?", AdmNo)
        ' A student with no status record is treated like one with nothing due, so the month range
        ' on the notice stays blank.
        If mytable.Rows.Count = 0 Then Return ""
        For Each c As DataColumn In mytable.Columns
            ' Only the exact text "Dues" counts. Mid drops the "Paid" prefix, so PaidJul gives
            ' "Jul".
            If mytable.Rows(0).Item(c).ToString = "Dues" Then Return Mid(c.ColumnName, 5, 3)
        Next
        Return ""
    End Function

    ''' <summary>
    ''' The fee notice of every student on the rolls for the month chosen: the months still due up
    ''' to it (MonthAllow), each head due in them with the late fine as of the notice date
    ''' (FeeCalculation), the previous and miscellaneous dues and the total in words (TotalNew),
    ''' one row per student (tblReports) handed to the fee notice report.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            ' The chosen month becomes M2, the end of every student's month range, so printing
            ' cannot go on without it.
            If cboMonth.Text = "" Then
                MsgBox("Please select Month.")
                cboMonth.Focus()
                Exit Sub
            End If
            ' Pay modes are read once from the first tblFeeHead row, and they apply to every
            ' student in the run.
            mytable = getSQLResult("Select * from tblFeeHead", False)
            If mytable.Rows.Count = 0 Then
                MsgBox("Fee Head is not available.")
                Exit Sub
            End If
            PM01 = mytable.Rows(0).Item("PayMode01").ToString
            PM02 = mytable.Rows(0).Item("PayMode02").ToString
            PM03 = mytable.Rows(0).Item("PayMode03").ToString
            PM04 = mytable.Rows(0).Item("PayMode04").ToString
            PM05 = mytable.Rows(0).Item("PayMode05").ToString
            PM06 = mytable.Rows(0).Item("PayMode06").ToString
            PM07 = mytable.Rows(0).Item("PayMode07").ToString
            PM08 = mytable.Rows(0).Item("PayMode08").ToString
            PM09 = mytable.Rows(0).Item("PayMode09").ToString
            PM10 = mytable.Rows(0).Item("PayMode10").ToString
            PM11 = mytable.Rows(0).Item("PayMode11").ToString
            PM12 = mytable.Rows(0).Item("PayMode12").ToString
            PM13 = mytable.Rows(0).Item("PayMode13").ToString
            PM14 = mytable.Rows(0).Item("PayMode14").ToString
            PM15 = mytable.Rows(0).Item("PayMode15").ToString
            PM16 = mytable.Rows(0).Item("PayMode16").ToString
            PM17 = mytable.Rows(0).Item("PayMode17").ToString
            PM18 = mytable.Rows(0).Item("PayMode18").ToString
            PM19 = mytable.Rows(0).Item("PayMode19").ToString
            PM20 = mytable.Rows(0).Item("PayMode20").ToString
            PM21 = mytable.Rows(0).Item("PayMode21").ToString
            PM22 = mytable.Rows(0).Item("PayMode22").ToString
            PM23 = mytable.Rows(0).Item("PayMode23").ToString
            PM24 = mytable.Rows(0).Item("PayMode24").ToString
            PM25 = mytable.Rows(0).Item("PayMode25").ToString
            PM26 = mytable.Rows(0).Item("PayMode26").ToString
            PM27 = mytable.Rows(0).Item("PayMode27").ToString
            PM28 = mytable.Rows(0).Item("PayMode28").ToString
            PM29 = mytable.Rows(0).Item("PayMode29").ToString
            PM30 = mytable.Rows(0).Item("PayMode30").ToString
            ' The report table is emptied first so the report shows only this run. If a later step
            ' fails, the rows written so far stay there.
            getSQLResultReports("Delete from tblReports", False)
            ' Students who have left are skipped, and rows are inserted in the class, section and
            ' roll order given here.
            Dim Students As DataTable = getSQLResult("Select AdmNo,Name,Class,Section1,RollNo,AdmissionStatus,Status from tblAdmission where Status<>'Left School' order by Class,Section1,RollNo", False)
            For Each Student As DataRow In Students.Rows
                AdmNo = Student("AdmNo").ToString
                ' Old Admission selects the Current Session structure, and any other status, blank
                ' included, selects New Session.
                If Student("AdmissionStatus").ToString = "Old Admission" Then Var4 = "Current Session" Else Var4 = "New Session"
                mytable = GetTable("select * from tblFeeStructure where Class=? and Session1=?", Student("Class").ToString, Var4)
                ' A student with no fee structure for that class and session gets no notice row.
                If mytable.Rows.Count = 0 Then Continue For
                Head01 = mytable.Rows(0).Item("Head01").ToString
                Head02 = mytable.Rows(0).Item("Head02").ToString
                Head03 = mytable.Rows(0).Item("Head03").ToString
                Head04 = mytable.Rows(0).Item("Head04").ToString
                Head05 = mytable.Rows(0).Item("Head05").ToString
                Head06 = mytable.Rows(0).Item("Head06").ToString
                Head07 = mytable.Rows(0).Item("Head07").ToString
                Head08 = mytable.Rows(0).Item("Head08").ToString
                Head09 = mytable.Rows(0).Item("Head09").ToString
                Head10 = mytable.Rows(0).Item("Head10").ToString
                Head11 = mytable.Rows(0).Item("Head11").ToString
                Head12 = mytable.Rows(0).Item("Head12").ToString
                Head13 = mytable.Rows(0).Item("Head13").ToString
                Head14 = mytable.Rows(0).Item("Head14").ToString
                Head15 = mytable.Rows(0).Item("Head15").ToString
                Head16 = mytable.Rows(0).Item("Head16").ToString
                Head17 = mytable.Rows(0).Item("Head17").ToString
                Head18 = mytable.Rows(0).Item("Head18").ToString
                Head19 = mytable.Rows(0).Item("Head19").ToString
                Head20 = mytable.Rows(0).Item("Head20").ToString
                Head21 = mytable.Rows(0).Item("Head21").ToString
                Head22 = mytable.Rows(0).Item("Head22").ToString
                Head23 = mytable.Rows(0).Item("Head23").ToString
                Head24 = mytable.Rows(0).Item("Head24").ToString
                Head25 = mytable.Rows(0).Item("Head25").ToString
                Head26 = mytable.Rows(0).Item("Head26").ToString
                Head27 = mytable.Rows(0).Item("Head27").ToString
                Head28 = mytable.Rows(0).Item("Head28").ToString
                Head29 = mytable.Rows(0).Item("Head29").ToString
                Head30 = mytable.Rows(0).Item("Head30").ToString
                ' These fields are shared across students, so they are cleared before each one,
                ' which keeps the previous student's amounts off this notice.
                FHead01 = "" : FHead02 = "" : FHead03 = "" : FHead04 = "" : FHead05 = "" : FHead06 = "" : FHead07 = "" : FHead08 = "" : FHead09 = "" : FHead10 = ""
                FHead11 = "" : FHead12 = "" : FHead13 = "" : FHead14 = "" : FHead15 = "" : FHead16 = "" : FHead17 = "" : FHead18 = "" : FHead19 = "" : FHead20 = ""
                FHead21 = "" : FHead22 = "" : FHead23 = "" : FHead24 = "" : FHead25 = "" : FHead26 = "" : FHead27 = "" : FHead28 = "" : FHead29 = "" : FHead30 = ""
                M1 = FirstDuesMonth()
                M2 = cboMonth.Text
                VarMonth = "0"
                ' Only the exact text "True" selects MonthAllowJulApr, and any other value uses
                ' MonthAllow. The month flags are set here, before FeeCalculation and the
                ' totalling steps run.
                If SessionJulApr = "True" Then MonthAllowJulApr() Else MonthAllow()
                FeeCalculation()
                ' Only students with Free Candidate status pass through TotalFreeCandidate, and it
                ' runs between FeeCalculation and the two totalling steps.
                If Student("Status").ToString = "Free Candidate" Then TotalFreeCandidate()
                TotalPreviousAndMisc()
                TotalNew()
                ' The 24 placeholders are filled in the order the parameters are added below. Only
                ' FHead01 to FHead15 reach the table, as T8 to T22.
                Dim cmd As New OleDbCommand("Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,T8,T9,T10,T11,T12,T13,T14,T15,T16,T17,T18,T19,T20,T21,T22) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", conSoftReports)
                cmd.Parameters.AddWithValue("T1", AdmNo)
                cmd.Parameters.AddWithValue("T2", Student("Name").ToString)
                cmd.Parameters.AddWithValue("T3", Student("Class").ToString)
                cmd.Parameters.AddWithValue("T4", Student("Section1").ToString)
                cmd.Parameters.AddWithValue("T5", Student("RollNo").ToString)
                ' With M1 "Jul" and M2 "Sep", T6 reads "Jul - Sep". When nothing is due, M1 is
                ' blank and T6 is blank too.
                If M1 = "" Then cmd.Parameters.AddWithValue("T6", "") Else cmd.Parameters.AddWithValue("T6", M1 & " - " & M2)
                cmd.Parameters.AddWithValue("T7", InWords)
                ' Val turns the text amounts into numbers and gives 0 for blank or non-numeric
                ' text.
                cmd.Parameters.AddWithValue("C1", Val(Total))
                cmd.Parameters.AddWithValue("C2", Val(BackPay))
                cmd.Parameters.AddWithValue("T8", FHead01)
                cmd.Parameters.AddWithValue("T9", FHead02)
                cmd.Parameters.AddWithValue("T10", FHead03)
                cmd.Parameters.AddWithValue("T11", FHead04)
                cmd.Parameters.AddWithValue("T12", FHead05)
                cmd.Parameters.AddWithValue("T13", FHead06)
                cmd.Parameters.AddWithValue("T14", FHead07)
                cmd.Parameters.AddWithValue("T15", FHead08)
                cmd.Parameters.AddWithValue("T16", FHead09)
                cmd.Parameters.AddWithValue("T17", FHead10)
                cmd.Parameters.AddWithValue("T18", FHead11)
                cmd.Parameters.AddWithValue("T19", FHead12)
                cmd.Parameters.AddWithValue("T20", FHead13)
                cmd.Parameters.AddWithValue("T21", FHead14)
                cmd.Parameters.AddWithValue("T22", FHead15)
                ' The reports connection is opened on first use and stays open for the remaining
                ' students.
                If conSoftReports.State = ConnectionState.Closed Then conSoftReports.Open()
                cmd.ExecuteNonQuery()
                cmd.Dispose()
            Next

            ' The report receives three tables: company details, the fee head row, and this run's
            ' notice rows in SL order.
            Dim ds As New DataSet
            Dim da As New OleDbDataAdapter("SELECT * FROM tblCompany", conSoft)
            da.Fill(ds, "QryCompany")
            da = New OleDbDataAdapter("SELECT * FROM tblFeeHead", conSoft)
            da.Fill(ds, "QryFeeHead")
            da = New OleDbDataAdapter("SELECT * FROM tblReports order by SL", conSoftReports)
            da.Fill(ds, "QryReports")
            da.Dispose()
            Dim rpt As New CryFeeNotice001
            rpt.Database.Tables(0).SetDataSource(ds)
            Dim frm As New frmReport
            frm.CRV1.ReportSource = rpt
            frm.CRV1.RefreshReport()
            ' Show is modeless, so this method returns while the report window stays open.
            frm.Show()
        Catch ex As Exception
            ' Any failure ends here with only a message, whether it comes from a query, a missing
            ' column or the insert. Students processed before the failure keep their rows in
            ' tblReports.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
