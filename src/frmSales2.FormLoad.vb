' Prepares the sales entry form when it loads: it fills the pick lists from master tables, applies
' the stored Show, Stop and Text settings, and sets date limits and default values. It can also
' open the last saved entry. The lists are filled before their default text is set. The
' details-from value is set before the last-entry query reads it. Any error is shown in a message
' box, and the remaining setup steps are skipped.
Imports System.Data.SqlClient
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    Private Sub FrmSales2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' When SecurityAlert is "Yes", groups with Status 'Hide' are also left out of the
            ' details-from list.
            If SecurityAlert = "Yes" Then
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
            Else
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
            End If

            FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' or Groupp='Doctor' order by Name", "Name", "")
            FillCombo(cboGodown, conSoft, "select Name from tblGeneralMaster where Groupp = 'Godown' order by Name", "Name", "")
            FillCombo(cboComposition, conSoft, "select Name from tblGeneralMaster where Groupp = 'Composition' order by Name", "Name", "")
            FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name", "Name", "")

            ' In GST mode the list holds the GST group's plans; otherwise it holds plans marked
            ' For1 = 'Sales'. In both cases only rows with Show='True' are listed.
            If GST = "True" Then
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where Groupp = 'GST' and Show='True' order by VatPlan ", "VatPlan", "")
            Else
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where For1 = 'Sales' and Show='True' order by VatPlan ", "VatPlan", "")
            End If

            ' Blanks these two filters after filling, so they start empty.
            cboCompany.Text = ""
            cboComposition.Text = ""

            LoadShow("Select * from tblSales2Control where Desc='Show'")
            LoadStop("Select * from tblSales2Control where Desc='Stop'")
            LoadText("Select * from tblSales2Control where Desc='Text'")
            DetailsFromSales = SDF
            cboDetailsFrom.Text = ModFunction.SDF
            FlagcomboAccount = False
            FlagcomboProduct = False
            flagGridClick = False
            lblGroup.Text = ""
            lblCompany.Text = ""
            txtDiscPercent.ReadOnly = False
            ' Keeps the entry date inside the range set by the two financial-year pickers on
            ' MDIForm2.
            DtpDate.MinDate = My.Forms.MDIForm2.dtpFYear1.Value
            DtpDate.MaxDate = My.Forms.MDIForm2.dtpFYear2.Value
            ' Builds text of the form 01-MMM-yy from today's month and year, so expiry defaults to
            ' the first day of the current month.
            dtpEXP.Value = CDate("01-" & Format(Today, "MMM-yy"))
            ' With search turned off, the navigation controls are hidden and the CST, excise and
            ' surcharge fields are shown.
            If SalesSearch = "False" Then
                cmdSearch.Visible = False : cmdPrev.Visible = False : cmdNext.Visible = False
                cmdFirst.Visible = False : cmdLast.Visible = False : txtSearch.Visible = False
                lblCST.Visible = True : lblExice.Visible = True : lblSurcharge.Visible = True
                txtCst.Visible = True : txtExice.Visible = True : txtSurcharge.Visible = True
                lblCSTOn.Visible = True : lblExiceOn.Visible = True : lblSurchargeOn.Visible = True
                txtCstOn.Visible = True : txtExiceOn.Visible = True : txtSurOn.Visible = True
                txtCstAmount.Visible = True : txtExiceAmount.Visible = True : txtSurAmount.Visible = True
            End If
            SchemeValue = "0.00"
            SchemeAmt = "0.00"
            If DisplayLastEntry = "True" Then
                MoveLast()
                fillgrid()
                ' Single quotes are doubled so that names containing apostrophes still form valid
                ' SQL. The query reads txtInvNo only after MoveLast and fillgrid have run.
                loadindividualSubmit("select * from tblSalesMaster2  where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'and InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")

            End If
            txtFormat()

            LoadPrintingSetting()

            cboDetailsFrom.Focus()

        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
