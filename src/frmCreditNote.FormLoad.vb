' Load-time setup for a credit note form. It reads control settings from tblCreditNoteControl,
' fills the dropdowns from master tables, and configures dates, search buttons and tax fields
' according to global flags. The SecurityAlert and GST flags decide which query fills the
' detail-source and tax-plan lists. A pending SearchNo opens that note; otherwise, if
' DisplayLastEntry is "True", the last entry is opened. Any exception is shown in a message box,
' and the remaining setup steps are skipped.
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form


    Private Sub FrmCreditNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadShow("Select * from tblCreditNoteControl where Desc='Show'")
            LoadStop("Select * from tblCreditNoteControl where Desc='Stop'")
            LoadText("Select * from tblCreditNoteControl where Desc='Text'")

            ' When SecurityAlert is "Yes", groups with Status 'Hide' are also excluded; otherwise
            ' hidden groups still appear in the list.
            If SecurityAlert = "Yes" Then
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Credit Note' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
            Else
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Credit Note' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
            End If
            FillCombo(cboC1, conSoft, "Select Name from tblGroupMaster where Groupp='Return Mode' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")


            ' Sales men and doctors share one list, sorted together by name.
            FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' or Groupp='Doctor' order by Name", "Name", "")
            FillCombo(cboGodown, conSoft, "select Name from tblGeneralMaster where Groupp = 'Godown' order by Name", "Name", "")
            FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name", "Name", "")
            ' In GST mode only plans in the GST group are listed; otherwise plans whose For1 is
            ' 'Sales' are listed.
            If GST = "True" Then
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where Groupp = 'GST' and Show='True' order by VatPlan ", "VatPlan", "")
            Else
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where For1 = 'Sales' and Show='True' order by VatPlan ", "VatPlan", "")
            End If


            ' The default detail source is set after the list is filled.
            cboDetailsFrom.Text = SDF

            FlagcomboAccount = False
            FlagcomboProduct = False

            flagGridClick = False
            cboCompany.Text = ""
            lblGroup.Text = ""
            lblCompany.Text = ""
            txtDiscPercent.ReadOnly = False
            ' The voucher date is limited to the financial-year range held by MDIForm2's two
            ' pickers.
            DtpDate.MinDate = MDIForm2.dtpFYear1.Value
            DtpDate.MaxDate = MDIForm2.dtpFYear2.Value
            ' Builds a string of "01-" plus the abbreviated month and two-digit year, so expiry
            ' defaults to the first day of the current month.
            dtpEXP.Value = CDate("01-" & Format(Today, "MMM-yy"))
            If SalesSearch = "False" Then
                cmdSearch.Visible = False
                cmdPrev.Visible = False
                cmdNext.Visible = False
                cmdFirst.Visible = False
                cmdLast.Visible = False
                txtSearch.Visible = False
            End If
            ' SearchNo is cleared after use, so a later load of the form does not reopen the same
            ' note.
            If SearchNo <> "" Then
                txtInvNo.Text = SearchNo
                fillgrid()
                ' Single quotes are doubled so the number can sit inside the SQL string literal.
                loadindividualSubmit("select * from tblCreditNoteMaster  where InvNo = '" & txtInvNo.Text.Replace("'", "''") & "'  ")
                SearchNo = ""
            ElseIf DisplayLastEntry = "True" Then
                MoveLast()
                fillgrid()
                ' This query uses whatever txtInvNo holds after MoveLast.
                loadindividualSubmit("select * from tblCreditNoteMaster  where InvNo = '" & txtInvNo.Text.Replace("'", "''") & "'  ")
            End If
            ' Only this business type moves the batch label and combo to fixed positions.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                lblBatchNo.Location = New Point(133, 112)
                cboBatchNo1.Location = New Point(193, 112)
            End If
            lblInvNo.Text = "CN No."
            dtpAdjDate.Value = Today
            txtFormat()

            LoadPrintingSetting()
            ' GST mode renames the four tax labels and shows the IGST, CGST and SGST fields;
            ' otherwise their visibility is left unchanged.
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

            cboDetailsFrom.Focus()
        Catch ex As Exception
            ' Reports the error text, and setup stops at the failing step.
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
