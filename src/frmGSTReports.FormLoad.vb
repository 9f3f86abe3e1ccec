' Prepares the GST report form on load: fills the sales group list from tblGroupMaster, sets both
' date pickers to the financial year held on MDIForm2, adds tooltips to the report checkboxes, and
' makes sure a GST Reports folder exists under AppPath.
Imports System.IO
Imports VeldeTra.ModConnectivity
Imports VeldeTra.ModFunction

Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form

    Private Sub frmGSTReports_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' With SecurityAlert set to "Yes", groups with status Hide or No are also left out;
        ' otherwise only Close is excluded.
        If SecurityAlert = "Yes" Then
            Call FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
        Else
            Call FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
        End If
        cboDetailsFrom.Text = "Invoice"
        ' dtpDate2 comes from parsing the text of dtpToday, so it relies on CDate reading that
        ' text in the current culture.
        dtpDate1.Value = My.Forms.MDIForm2.dtpFYear1.Value
        dtpDate2.Value = CDate(My.Forms.MDIForm2.dtpToday.Text)
        ' Both pickers are then limited to the financial year; a value outside it is moved to the
        ' nearer bound.
        dtpDate1.MinDate = My.Forms.MDIForm2.dtpFYear1.Value
        dtpDate1.MaxDate = My.Forms.MDIForm2.dtpFYear2.Value
        dtpDate2.MinDate = My.Forms.MDIForm2.dtpFYear1.Value
        dtpDate2.MaxDate = My.Forms.MDIForm2.dtpFYear2.Value
        ' Help
        Dim toolTip1 As New ToolTip()
        ' Set up the delays for the ToolTip.
        toolTip1.AutoPopDelay = 5000
        ' Tooltip delays are in milliseconds.
        toolTip1.InitialDelay = 1000
        toolTip1.ReshowDelay = 500
        ' Force the ToolTip text to be displayed whether or not the form is active.
        toolTip1.ShowAlways = True
        ' Set up the ToolTip text for the Object.
        toolTip1.SetToolTip(chkGSTR1, "Sales GST Report")
        toolTip1.SetToolTip(chkGSTR2, "Purchase GST Report")
        toolTip1.SetToolTip(chkGSTR3B, "Sales and Purchase GST Summary Report")
        toolTip1.SetToolTip(chkCAEmail, "Send GST Report to CA/Tax Consultant")
        toolTip1.SetToolTip(chkSendToCompany, "Send GST Report to Company")
        dtpDate1.Focus()
        Dim Dir As String
        Dir = AppPath & "\GST Reports"
        ' Created only when missing, so later loads reuse the same folder.
        If Directory.Exists(Dir) Then
        Else
            MkDir(Dir)
        End If
    End Sub

End Class
