' Prepares the third sales entry form when it opens. It reads the 'Show', 'Stop' and 'Text'
' settings from tblSalesControl and fills the drop-down lists from the group, general and VAT
' master tables. It then resets entry state, limits the bill date to the financial year held on
' MDIForm2, and may open an invoice before adjusting captions and layout for GST and
' CompanyNature. The lists must be filled before cboDetailsFrom.Text is set, and MoveLast must run
' before fillgrid and loadindividualSubmit, because both read txtInvNo.
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

#Region "Form Events"
    Private Sub FrmSales3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception shows its message and skips every later step, so an early failure leaves
        ' the remaining controls unset.
        Try

            LoadShow("Select * from tblSalesControl where Desc='Show'")
            LoadStop("Select * from tblSalesControl where Desc='Stop'")
            LoadText("Select * from tblSalesControl where Desc='Text'")

            ' When SecurityAlert is "Yes", groups with Status 'Hide' are also left out; otherwise
            ' only 'Close' and 'No' are excluded. Both group combos always get the same list.
            If SecurityAlert = "Yes" Then
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
                FillCombo(cboDetailsFrom2, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
            Else
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
                FillCombo(cboDetailsFrom2, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
            End If

            FillCombo(cboGodown, conSoft, "select Name from tblGeneralMaster where Groupp = 'Godown' order by Name", "Name", "")
            FillCombo(cboInsurance, conSoft, "select Name from tblGeneralMaster where Groupp = 'Insurance' order by Name", "Name", "")
            FillCombo(cboHypothecation, conSoft, "select Name from tblGeneralMaster where Groupp = 'Hypothecation' order by Name", "Name", "")
            FillCombo(cboComposition, conSoft, "select Name from tblGeneralMaster where Groupp = 'Composition' order by Name", "Name", "")
            FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name", "Name", "")
            ' Both branches list only plans with Show='True'. The GST branch picks the GST group,
            ' and the other branch picks plans whose For1 is 'Sales'.
            If GST = "True" Then
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where Groupp = 'GST' and Show='True' order by VatPlan ", "VatPlan", "")
            Else
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where For1 = 'Sales' and Show='True' order by VatPlan ", "VatPlan", "")
            End If

            ' The default group comes from SDF and is assigned only after the list is filled.
            DetailsFromSales = SDF
            cboDetailsFrom.Text = SDF
            FlagcomboAccount = False
            FlagcomboProduct = False

            flagGridClick = False
            lblGroup.Text = ""
            lblCompany.Text = ""
            cboCompany.Text = ""
            cboComposition.Text = ""

            txtDiscPercent.ReadOnly = False

            DtpDate.MinDate = MDIForm2.dtpFYear1.Value
            DtpDate.MaxDate = MDIForm2.dtpFYear2.Value
            ' Joins "01-" with today's abbreviated month and two-digit year, so CDate yields the
            ' first day of the current month, read with the current culture's date rules.
            dtpEXP.Value = CDate("01-" & Format(Today, "MMM-yy"))
            txtTotal.Text = "0.00"

            ' Hides navigation and search when SalesSearch is "False".
            If SalesSearch = "False" Then
                cmdSearch.Visible = False
                cmdPrev.Visible = False
                cmdNext.Visible = False
                cmdFirst.Visible = False
                cmdLast.Visible = False
                txtSearch.Visible = False
            End If
            ' A pending SearchNo wins over DisplayLastEntry and is cleared afterwards, so a later
            ' load does not reopen it. Single quotes are doubled so the number stays a valid SQL
            ' literal.
            If SearchNo <> "" Then
                txtInvNo.Text = SearchNo
                fillgrid()
                loadindividualSubmit("select * from tblSalesMaster3  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
                SearchNo = ""
            ElseIf DisplayLastEntry = "True" Then
                MoveLast()
                fillgrid()
                loadindividualSubmit("select * from tblSalesMaster3  where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'and InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            End If
            txtFormat()


            LoadPrintingSetting()

            ' GST mode renames the four tax captions to GST, IGST, CGST and SGST and shows the
            ' three extra tax rows. Otherwise their visibility is left as designed.
            If GST = "True" Then
                lblVAT.Text = "GST"
                lblCST.Text = "IGST"
                lblExice.Text = "CGST"
                lblSurcharge.Text = "SGST"

                lblVATOn.Text = "GST On"
                lblCSTOn.Text = "IGST On"
                lblExiceOn.Text = "CGST On"
                lblSurchargeOn.Text = "SGST On"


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

            ' Textile wholesale moves the batch fields. Textile retail moves rate and quantity and
            ' hides current quantity. Jewellery retail adds an "Exchange" addition.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                lblBatchNo.Location = New Point(133, 112)
                cboBatchNo1.Location = New Point(193, 112)
            ElseIf CompanyNature = "Textile Retail" Then
                lblRate.Location = New Point(525, 5)
                txtRate.Location = New Point(500, 26)
                lblQty.Location = New Point(440, 5)
                txtQty.Location = New Point(418, 26)
                lblCurrentQty.Visible = False
                txtCurrentQty.Visible = False
            ElseIf CompanyNature = "Jewellery Retail" Then
                cboAdd.Items.Add("Exchange")
            End If
            If CompanyNature = "Automobiles Sales" Then
                cboMode.Items.Add("D.D.")
                cboMode.Items.Add("D.O.")
            End If
            ' Rice Meal shows the LR and permit fields and adds freight entries to the addition
            ' and deduction lists.
            If CompanyNature = "Rice Meal" Then
                lblLRNo.Visible = True
                lblLRDate.Visible = True
                lblPermitNo.Visible = True
                txtLrNo.Visible = True
                txtLrDate.Visible = True
                txtPermitNo.Visible = True
                cboAdd.Items.Add("Ex-Mill Freight")
                cboLess.Items.Add("FOR Freight")
            End If
            ' Leaves input focus on the group combo.
            cboDetailsFrom.Focus()
        Catch : MsgBox(Err.Description) : End Try
    End Sub

#End Region

End Class
