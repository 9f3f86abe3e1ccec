' Prepares the jewelry sales entry form when it opens. It fills the lookup combo boxes from master
' tables and applies control settings stored in tblSales2Control. It limits the date picker to the
' financial-year range held on MDIForm2 and sets which search and tax fields are visible from
' global flags. When DisplayLastEntry is "True", it moves to the last record, fills the grid,
' loads that invoice's master row and recalculates tax, in that order. Any exception shows a
' message box and skips the remaining setup.
Imports System.Data.SqlClient
Imports WMPLib
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

#Region " Variable For Function Form_Load "

#End Region


    Private Sub frmSales2Jewelry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' When SecurityAlert is "Yes", sales groups with status 'Hide' are excluded as well.
            If SecurityAlert = "Yes" Then
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
            Else
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")

            End If

            FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' or Groupp='Doctor' order by Name", "Name", "")

            FillCombo(cboGroupp, conSoft, "select Name from tblGeneralMaster where Groupp='Group' order by Name", "Name", "")

            FillCombo(cboComposition, conSoft, "select Name from tblGeneralMaster where Groupp = 'Composition' order by Name", "Name", "")

            FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name", "Name", "")


            ' GST is compared as a string, so only the exact text "True" selects GST plans;
            ' anything else lists sales VAT plans.
            If GST = "True" Then
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where Groupp = 'GST' and Show='True' order by VatPlan ", "VatPlan", "")
            Else
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where For1 = 'Sales' and Show='True' order by VatPlan ", "VatPlan", "")
            End If

            ' Clears any text left in these two combos after filling, so no company or composition
            ' starts selected.
            cboCompany.Text = ""
            cboComposition.Text = ""

            LoadShow("Select * from tblSales2Control where Desc='Show'")

            LoadStop("Select * from tblSales2Control where Desc='Stop'")

            LoadText("Select * from tblSales2Control where Desc='Text'")


            ' SDF gives the default sales group, kept both in DetailsFromSales and in the combo
            ' that later queries read.
            DetailsFromSales = SDF
            cboDetailsFrom.Text = SDF


            FlagcomboAccount = False
            FlagcomboProduct = False

            flagGridClick = False

            lblGroup.Text = ""
            lblCompany.Text = ""
            txtDiscPercent.ReadOnly = False


            DtpDate.MinDate = MDIForm2.dtpFYear1.Value
            DtpDate.MaxDate = MDIForm2.dtpFYear2.Value


            ' Builds a string such as "01-Mar-" plus a two-digit year, which is converted to the
            ' first day of the current month.
            dtpEXP.Value = "01" & "-" & Format(Today, "MMM-yy")


            ' With search disabled, navigation is hidden and the CST, excise and surcharge inputs
            ' are shown instead.
            If SalesSearch = "False" Then
                cmdSearch.Visible = False
                cmdPrev.Visible = False
                cmdNext.Visible = False
                cmdFirst.Visible = False
                cmdLast.Visible = False
                txtSearch.Visible = False

                lblCST.Visible = True
                lblExice.Visible = True
                lblSurcharge.Visible = True

                txtCst.Visible = True
                txtExice.Visible = True
                txtSurcharge.Visible = True

                lblCSTOn.Visible = True
                lblExiceOn.Visible = True
                lblSurchargeOn.Visible = True

                txtCstOn.Visible = True
                txtExiceOn.Visible = True
                txtSurOn.Visible = True

                txtCstAmount.Visible = True
                txtExiceAmount.Visible = True
                txtSurAmount.Visible = True

            End If


            SchemeValue = "0.00"
            SchemeAmt = "0.00"


            If DisplayLastEntry = "True" Then
                MoveLast()
                fillgrid()
                ' The group name and invoice number have single quotes doubled so they stay inside
                ' the SQL literals.
                loadindividualSubmit("select * from tblSalesMaster2  where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'and InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
                TaxCalculation()
            End If


            If CompanyNature = "Jewelry Wholesale / Distributor" Then

                txtDisc3.Visible = False

            End If

            txtFormat()
            LoadPrintingSetting()
            ' Clearing first leaves each combo with exactly one entry.
            cboAdd.Items.Clear()
            cboAdd.Items.Add("Bhaw")
            cboLess.Items.Clear()
            cboLess.Items.Add("Cash Jama")
            cboDetailsFrom.Focus()


        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
End Class
