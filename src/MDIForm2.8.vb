Partial Public Class MDIForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sales / Purchase › Analysis Report: the company-wise and group-wise analysis of sales,
    ''' purchase, notes and stock.
    ''' </summary>
    Private Sub mnuAnalysisReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAnalysisReport.Click
        frmCompanyWiseReports.MdiParent = Me
        frmCompanyWiseReports.Show()
    End Sub

End Class
