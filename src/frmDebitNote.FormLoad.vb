' Prepares the debit note form on load: it reads display settings from tblDebitNoteControl, fills
' the lookup combo boxes from the master tables, resets per-entry flags and labels, and limits the
' entry date to the financial year shown on MDIForm2. It then may open an existing note, either
' the one named by the shared SearchNo or the last entry, by filling the grid before loading the
' master row for txtInvNo. In GST mode it renames the tax fields and shows the IGST, CGST and SGST
' inputs. Any exception shows its message and skips the remaining setup steps.
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    Private Sub FrmDebitNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            LoadShow("Select * from tblDebitNoteControl where Desc='Show'")
            LoadStop("Select * from tblDebitNoteControl where Desc='Stop'")
            LoadText("Select * from tblDebitNoteControl where Desc='Text'")
            ' With SecurityAlert "Yes", groups whose Status is 'Hide' are also left out; otherwise
            ' hidden groups still appear in the list.
            If SecurityAlert = "Yes" Then
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Debit Note' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
            Else
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Debit Note' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
            End If
            FillCombo(cboC1, conSoft, "Select Name from tblGroupMaster where Groupp='Return Mode' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
            FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' or Groupp='Doctor' order by Name", "Name", "")
            FillCombo(cboGodown, conSoft, "select Name from tblGeneralMaster where Groupp = 'Godown' order by Name", "Name", "")
            FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name", "Name", "")
            ' GST mode lists only GST plans; otherwise the plans marked for Purchase are listed.
            If GST = "True" Then
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where Groupp = 'GST' and Show='True' order by VatPlan ", "VatPlan", "")
            Else
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where For1 = 'Purchase' and Show='True' order by VatPlan ", "VatPlan", "")
            End If
            ' The default source is set only after the list is filled.
            cboDetailsFrom.Text = SDF
            FlagcomboAccount = False
            FlagcomboProduct = False
            flagGridClick = False
            lblGroup.Text = ""
            lblCompany.Text = ""
            cboCompany.Text = ""
            txtDiscPercent.ReadOnly = False
            ' MinDate is set before MaxDate; if either bound conflicts with the other, the picker
            ' throws and the Catch block ends the load early.
            DtpDate.MinDate = My.Forms.MDIForm2.dtpFYear1.Value
            DtpDate.MaxDate = My.Forms.MDIForm2.dtpFYear2.Value
            ' Builds the first day of the current month as text and parses it with CDate, so the
            ' result depends on the current culture accepting that format.
            dtpEXP.Value = CDate("01-" & Format(Today, "MMM-yy"))
            If SalesSearch = "False" Then
                cmdSearch.Visible = False
                cmdPrev.Visible = False
                cmdNext.Visible = False
                cmdFirst.Visible = False
                cmdLast.Visible = False
                txtSearch.Visible = False
            End If
            ' A pending SearchNo takes precedence over DisplayLastEntry and is cleared after use,
            ' so a later load does not reopen the same note.
            If SearchNo <> "" Then
                txtInvNo.Text = SearchNo
                fillgrid()
                ' Single quotes in the number are doubled so the SQL string literal stays intact.
                loadindividualSubmit("select * from tblDebitNoteMaster  where InvNo = '" & txtInvNo.Text.Replace("'", "''") & "'  ")
                SearchNo = ""
            ElseIf DisplayLastEntry = "True" Then
                MoveLast()
                fillgrid()
                ' The query uses whatever txtInvNo holds after MoveLast and fillgrid have run.
                loadindividualSubmit("select * from tblDebitNoteMaster  where  InvNo = '" & txtInvNo.Text.Replace("'", "''") & "'  ")
            End If
            dtpAdjDate.Value = Today
            lblInvNo.Text = "DN No."
            If CompanyNature = "Textile Wholesale / Distributor" Then
                lblBatchNo.Location = New Point(133, 112)
                cboBatchNo1.Location = New Point(193, 112)
            End If
            txtFormat()
            LoadPrintingSetting()
            ' Outside GST mode these labels and fields keep their designer text and visibility.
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

            ' Scheme totals restart at zero, kept as strings.
            SchemeValue = "0.00"
            SchemeAmt = "0.00"
            cboDetailsFrom.Focus()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
