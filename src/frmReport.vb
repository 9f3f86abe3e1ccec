''' <summary>
''' The report window: every print and preview hands its report to CRV1 (ReportSource, RefreshReport,
''' PrintReport) and shows this form.
''' </summary>
Public Class frmReport

End Class
