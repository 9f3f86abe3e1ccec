' Stand-in for CrystalDecisions.Windows.Forms (SAP Crystal Reports for .NET), which no registry serves
' here. CrystalReportViewer shows the report it is given as it stands: each table handed to the report
' in a plain read-only grid, one tab per table. PrintReport sends nothing anywhere: there is no printer.
Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private mReportSource As Object
        Private ReadOnly lblReport As New Label
        Private ReadOnly tabTables As New TabControl

        Public Sub New()
            lblReport.Dock = DockStyle.Top
            lblReport.AutoSize = False
            lblReport.Height = 20
            tabTables.Dock = DockStyle.Fill
            Me.Controls.Add(tabTables)
            Me.Controls.Add(lblReport)
        End Sub

        ''' <summary>The report shown: a ReportDocument, or an ICachedReport that makes one.</summary>
        Public Property ReportSource As Object
            Get
                Return mReportSource
            End Get
            Set(ByVal value As Object)
                mReportSource = value
                ShowReport()
            End Set
        End Property

        Public Sub RefreshReport()
            ShowReport()
        End Sub

        ''' <summary>No printer is at hand: nothing is sent anywhere.</summary>
        Public Sub PrintReport()
        End Sub

        Private Sub ShowReport()
            Dim doc As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
            If TypeOf mReportSource Is CrystalDecisions.CrystalReports.Engine.ReportDocument Then
                doc = DirectCast(mReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            ElseIf TypeOf mReportSource Is CrystalDecisions.ReportSource.ICachedReport Then
                doc = DirectCast(mReportSource, CrystalDecisions.ReportSource.ICachedReport).CreateReport()
                mReportSource = doc
            End If
            For Each p As TabPage In tabTables.TabPages
                For Each c As Control In p.Controls
                    c.Dispose()
                Next
            Next
            tabTables.TabPages.Clear()
            If doc Is Nothing Then
                lblReport.Text = ""
                Return
            End If
            lblReport.Text = doc.ResourceName
            For Each dt As DataTable In doc.HandedTables()
                Dim grid As New DataGridView
                grid.Dock = DockStyle.Fill
                grid.ReadOnly = True
                grid.AllowUserToAddRows = False
                grid.AllowUserToDeleteRows = False
                grid.DataSource = dt
                Dim page As New TabPage(dt.TableName)
                page.Name = dt.TableName
                page.Controls.Add(grid)
                tabTables.TabPages.Add(page)
            Next
        End Sub
    End Class

End Namespace
