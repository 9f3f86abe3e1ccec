' Finds the earliest month still marked 'Dues' for the student in txtAdmNo and shows that month in
' both cboM1 and cboM2. Each of the two private methods checks the PaidXxx columns of tblFeeStatus
' in a fixed month order. It sends one query per month to isidexist and stops at the first month
' where isidexist returns True. The two methods differ only in the starting month: MonthStatus
' begins at Apr, while MonthStatusJulApr begins at Jul and checks Apr last. If no month is 'Dues',
' both combo texts stay as they were.
Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks months from Apr through Mar. For example, if PaidApr is not 'Dues' and PaidMay is
    ''' 'Dues', both combos become "May" and the Jun to Mar queries never run.
    ''' </summary>
    Private Sub MonthStatus()
        ' Doubles each single quote so that an admission number containing ' stays inside the
        ' quoted SQL literal that every query below builds.
        Dim admNo As String = txtAdmNo.Text.Replace("'", "''")
        ' The order of the ElseIf chain sets the priority, so an earlier month wins even when
        ' later months are also 'Dues'.
        If isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidApr='Dues' ") = True Then
            cboM1.Text = "Apr"
            cboM2.Text = "Apr"
        ElseIf isidexist("select count(PaidMay) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidMay='Dues' ") = True Then
            cboM1.Text = "May"
            cboM2.Text = "May"
        ElseIf isidexist("select count(PaidJun) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidJun='Dues' ") = True Then
            cboM1.Text = "Jun"
            cboM2.Text = "Jun"
        ElseIf isidexist("select count(PaidJul) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidJul='Dues' ") = True Then
            cboM1.Text = "Jul"
            cboM2.Text = "Jul"
        ElseIf isidexist("select count(PaidAug) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidAug='Dues' ") = True Then
            cboM1.Text = "Aug"
            cboM2.Text = "Aug"
        ElseIf isidexist("select count(PaidSep) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidSep='Dues' ") = True Then
            cboM1.Text = "Sep"
            cboM2.Text = "Sep"
        ElseIf isidexist("select count(PaidOct) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidOct='Dues' ") = True Then
            cboM1.Text = "Oct"
            cboM2.Text = "Oct"
        ElseIf isidexist("select count(PaidNov) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidNov='Dues' ") = True Then
            cboM1.Text = "Nov"
            cboM2.Text = "Nov"
        ElseIf isidexist("select count(PaidDec) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidDec='Dues' ") = True Then
            cboM1.Text = "Dec"
            cboM2.Text = "Dec"
        ElseIf isidexist("select count(PaidJan) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidJan='Dues' ") = True Then
            cboM1.Text = "Jan"
            cboM2.Text = "Jan"
        ElseIf isidexist("select count(PaidFeb) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidFeb='Dues' ") = True Then
            cboM1.Text = "Feb"
            cboM2.Text = "Feb"
        ElseIf isidexist("select count(PaidMar) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidMar='Dues' ") = True Then
            cboM1.Text = "Mar"
            cboM2.Text = "Mar"
        End If
    End Sub

    ''' <summary>
    ''' Runs the same search but starts at Jul. For example, if only PaidApr is 'Dues', the nine Jul
    ''' to Mar queries all fail and both combos become "Apr".
    ''' </summary>
    Private Sub MonthStatusJulApr()
        Dim admNo As String = txtAdmNo.Text.Replace("'", "''")
        If isidexist("select count(PaidJul) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidJul='Dues' ") = True Then
            cboM1.Text = "Jul"
            cboM2.Text = "Jul"
        ElseIf isidexist("select count(PaidAug) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidAug='Dues' ") = True Then
            cboM1.Text = "Aug"
            cboM2.Text = "Aug"
        ElseIf isidexist("select count(PaidSep) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidSep='Dues' ") = True Then
            cboM1.Text = "Sep"
            cboM2.Text = "Sep"
        ElseIf isidexist("select count(PaidOct) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidOct='Dues' ") = True Then
            cboM1.Text = "Oct"
            cboM2.Text = "Oct"
        ElseIf isidexist("select count(PaidNov) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidNov='Dues' ") = True Then
            cboM1.Text = "Nov"
            cboM2.Text = "Nov"
        ElseIf isidexist("select count(PaidDec) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidDec='Dues' ") = True Then
            cboM1.Text = "Dec"
            cboM2.Text = "Dec"
        ElseIf isidexist("select count(PaidJan) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidJan='Dues' ") = True Then
            cboM1.Text = "Jan"
            cboM2.Text = "Jan"
        ElseIf isidexist("select count(PaidFeb) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidFeb='Dues' ") = True Then
            cboM1.Text = "Feb"
            cboM2.Text = "Feb"
        ElseIf isidexist("select count(PaidMar) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidMar='Dues' ") = True Then
            cboM1.Text = "Mar"
            cboM2.Text = "Mar"
        ElseIf isidexist("select count(PaidApr) from tblFeeStatus where  AdmNo = '" & admNo & "'  and PaidApr='Dues' ") = True Then
            cboM1.Text = "Apr"
            cboM2.Text = "Apr"
        End If
    End Sub

End Class
