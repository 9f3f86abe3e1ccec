' Sets up the sales entry form when it loads. It reads which fields to show from the `Show` row of
' tblSalesControl, then fills the pick lists from the master tables. It then chooses an opening
' invoice, either a pending search number or the last entry. After that it adjusts labels,
' positions and list items for GST mode and for the business type in CompanyNature. The layout
' steps come after LoadShow, so they can override the visibility that LoadShow set from the
' database. Any exception is shown in a message box, and the steps after the failing one do not
' run.
Imports System.Data
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.IO
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the form's Load event. Because all of its steps share one Try block, one failure
    ''' stops the rest, for example the GST relabelling or the final focus.
    ''' </summary>
    Private Sub FrmSales1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The three control rows are read first, so that the combo filling and layout code
            ' below work on controls whose visibility has already been set from the database.
            LoadShow("Select * from tblSalesControl where Desc='Show'")
            LoadStop("Select * from tblSalesControl where Desc='Stop'")
            LoadText("Select * from tblSalesControl where Desc='Text'")
            ' When SecurityAlert is "Yes", groups with status 'Hide' are also left out of both
            ' lists. Otherwise only 'Close' and 'No' are excluded, and the two combos are taken
            ' out of the Tab order.
            If SecurityAlert = "Yes" Then
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
                FillCombo(cboDetailsFrom2, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
            Else
                cboDetailsFrom.TabStop = False
                cboDetailsFrom2.TabStop = False
                FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
                FillCombo(cboDetailsFrom2, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
            End If
            ' For the two firm names listed here, the godown combo lists 'Sales Man' entries
            ' instead of 'Godown' entries. Both branches also add 'Purity' entries.
            If FirmName = "SAMPLE TRADERS" Or FirmName = "EXAMPLE EMPORIUM" Then
                FillCombo(cboGodown, conSoft, "select Name from tblGeneralMaster where Groupp = 'Sales Man' or Groupp = 'Purity'  order by Name", "Name", "")
            Else
                FillCombo(cboGodown, conSoft, "select Name from tblGeneralMaster where Groupp = 'Godown' or Groupp = 'Purity'  order by Name", "Name", "")
            End If
            FillCombo(cboInsurance, conSoft, "select Name from tblGeneralMaster where Groupp = 'Insurance' order by Name", "Name", "")
            FillCombo(cboHypothecation, conSoft, "select Name from tblGeneralMaster where Groupp = 'Hypothecation' order by Name", "Name", "")
            FillCombo(cboComposition, conSoft, "select Name from tblGeneralMaster where Groupp = 'Composition' order by Name", "Name", "")
            FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name", "Name", "")
            ' In GST mode the tax plan list is filtered by the GST group. Otherwise it takes plans
            ' meant for sales. In both cases only plans flagged Show='True' are listed.
            If GST = "True" Then
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where Groupp = 'GST' and Show='True' order by VatPlan ", "VatPlan", "")
            Else
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where For1 = 'Sales' and Show='True' order by VatPlan ", "VatPlan", "")
            End If
            ToolTip.SetToolTip(txtRate, "F2(Sales, Single, Current) F3(Sales,Single,Prev) F4(Sales, All, Current) F5(Sales, All, Prev) F7(Purchase, current), F9(Purchase, Prev)")
            ToolTip.SetToolTip(txtQty, "F2(Sales, Single, Current) F3(Sales,Single,Prev) F4(Sales, All, Current) F5(Sales, All, Prev) F7(Purchase, current), F9(Purchase, Prev)")

            ' The default detail source SDF is put both in DetailsFromSales and in the combo text.
            ' The DisplayLastEntry branch below reads that combo text when it builds its query.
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
            ' MinDate is set before MaxDate, so the new MinDate must not be later than the
            ' picker's current MaxDate, or the setter throws.
            DtpDate.MinDate = MDIForm2.dtpFYear1.Value
            DtpDate.MaxDate = MDIForm2.dtpFYear2.Value
            ' Builds a text such as "01-Mar-" followed by the two-digit year, which converts
            ' implicitly to the first day of the current month.
            dtpEXP.Value = "01-" & Format(Today, "MMM-yy")
            txtTotal.Text = "0.00"
            ' The SalesSearch setting is a string, and only the exact value "False" hides the
            ' navigation and search controls.
            If SalesSearch = "False" Then
                cmdSearch.Visible = False
                cmdPrev.Visible = False
                cmdNext.Visible = False
                cmdFirst.Visible = False
                cmdLast.Visible = False
                txtSearch.Visible = False
            End If
            ' A pending SearchNo takes priority over DisplayLastEntry. It is cleared after
            ' loading, so the same invoice is opened only once.
            If SearchNo <> "" Then
                txtInvNo.Text = SearchNo
                fillgrid()
                ' Replace doubles each apostrophe so the invoice number stays inside the SQL
                ' string literal. For example, A'1 becomes A''1.
                loadindividualSubmit("select * from tblSalesMaster  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
                SearchNo = ""
            ElseIf DisplayLastEntry = "True" Then
                MoveLast()
                fillgrid()
                ' This query uses the combo text and invoice number as they stand after MoveLast
                ' and fillgrid have run, so it matches on both the detail source and the invoice
                ' number.
                loadindividualSubmit("select * from tblSalesMaster  where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'and InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            End If
            txtFormat()
            LoadPrintingSetting()
            ' This runs after LoadShow, so in GST mode the IGST, CGST and SGST fields are shown
            ' even if the control row hid the CST, Exice and Surcharge fields. The old tax
            ' controls are reused under the GST captions.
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
            ' The scheme values start as the text "0.00", not as numbers.
            SchemeValue = "0.00"
            SchemeAmt = "0.00"
            ' Business-specific layout. The three branches of this If are exclusive. The later
            ' single If blocks are checked on their own, but each one compares CompanyNature with
            ' a different value, so only one layout takes effect.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                lblBatchNo.Location = New Point(133, 112)
                cboBatchNo1.Location = New Point(193, 112)
            ElseIf CompanyNature = "Textile Retail" Then
                lblRate.Location = New Point(525, 5)
                txtRate.Location = New Point(500, 26)
                lblQty.Location = New Point(440, 5)
                txtQty.Location = New Point(418, 26)
                ' For Textile Retail the current quantity pair is hidden after LoadShow has run,
                ' so this overrides the CurrentQty column of the control row.
                lblCurrentQty.Visible = False
                txtCurrentQty.Visible = False
            ElseIf CompanyNature = "Jewellery Retail" Then
                cboAdd.Items.Add("Exchange")
            End If
            If CompanyNature = "Automobiles Sales" Then
                cboMode.Items.Add("D.D.")
                cboMode.Items.Add("D.O.")
            End If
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
            If CompanyNature = "Watch Retail" Then
                cmdStatus.Visible = True
            End If
            ' The sales audio file is only assigned to the player when it exists under the
            ' Files\Audio folder of the startup path. A missing file is skipped silently.
            If BackgroundMusic = "True" Then
                Var1 = AppStartupPath & "\Files\Audio\Sales.mp3"
                If File.Exists(Var1) Then
                    frmVideo.VideoPlayer.settings.volume = 100
                    frmVideo.VideoPlayer.URL = Var1
                End If
            End If
            ' Stone Chips reuses the size and CB fields as gross, tyre and net weight, and reuses
            ' the LR and permit fields as permit number, permit quantity and rate. The Size
            ' properties are given Point values, which convert to Size with the same width and
            ' height.
            If CompanyNature = "Stone Chips" Then
                lblSize.Text = "Gross Weight"
                lblSizePlus.Text = "Tyre Weight"
                lblCB.Text = "Net Weight"
                lblSize.Location = New Point(133, 115)
                txtSize1.Location = New Point(243, 112)
                txtSize1.Size = New Point(100, 22)
                lblSizePlus.Location = New Point(343, 115)
                txtSize2.Size = New Point(100, 22)
                txtSize2.Location = New Point(443, 112)
                lblCB.Location = New Point(543, 115)
                txtCB.Location = New Point(643, 112)
                txtCB.Size = New Point(100, 22)
                lblSizePlus.ForeColor = Color.Green
                lblLRDate.Visible = True
                txtLrDate.Visible = True
                lblLRNo.Visible = True
                lblPermitNo.Visible = True
                txtLrNo.Visible = True
                txtPermitNo.Visible = True
                lblLRNo.Text = "Permit No"
                lblPermitNo.Text = "Permit Qty"
                cboAdd.Items.Add("Ex-Mill Freight")
                cboLess.Items.Add("FOR Freight")
                lblLRDate.Text = "Rate"
            End If
            If CompanyNature = "Packaging Industries" Then
                lblPermitNo.Visible = True
                txtPermitNo.Visible = True
                lblPermitNo.Text = "Vehicle No."
            End If
            ' The detail-source combo gets the focus last, after all visibility changes are done.
            cboDetailsFrom.Focus()
        Catch ex As Exception
            ' Err.Description holds the message of the exception caught here, so the user sees the
            ' cause and the form stays open with whatever was set before the failure.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first row of the control table returned by strsql. It uses each column, such as
    ''' "True" or "False", as the Visible flag of the matching label and input. If the query returns
    ''' no rows, nothing changes and the designer defaults stay.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Dim ds As New DataSet
        Dim dr As DataRow
        ds.Clear()
        Dim da As OleDbDataAdapter
        Try
            ' The control table is read through conSoft1, while the combo lists in the Load
            ' handler use conSoft.
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblSalesControl")
            ' Only row 0 is used, so if several rows match 'Show' the extra rows are ignored.
            If ds.Tables("tblSalesControl").Rows.Count > 0 Then
                dr = ds.Tables("tblSalesControl").Rows(0)
                ' Each Visible assignment converts the column text to Boolean. "True" and "False"
                ' convert, and numeric text such as "0" gives False. Text that cannot convert
                ' throws, and the Catch then reports it, so the controls after that column keep
                ' their previous visibility.
                lblAcName.Visible = dr.Item("AccountName").ToString
                lblMode.Visible = dr.Item("Mode").ToString
                lblSalesMan.Visible = dr.Item("SalesMan").ToString
                lblCurrentBalance.Visible = dr.Item("CurrentBalance").ToString
                lblTransport.Visible = dr.Item("Transport").ToString
                ' Besides setting visibility, the raw A1 to A5 text is kept in the SalesStop
                ' variables for use elsewhere.
                SalesStopA1 = dr.Item("A1").ToString
                SalesStopA2 = dr.Item("A2").ToString
                SalesStopA3 = dr.Item("A3").ToString
                SalesStopA4 = dr.Item("A4").ToString
                SalesStopA5 = dr.Item("A5").ToString
                lblA1.Visible = dr.Item("A1").ToString
                lblA2.Visible = dr.Item("A2").ToString
                lblA3.Visible = dr.Item("A3").ToString
                lblA4.Visible = dr.Item("A4").ToString
                lblA5.Visible = dr.Item("A5").ToString
                lblCompany2.Visible = dr.Item("Company").ToString
                lblComposition.Visible = dr.Item("Composition").ToString
                lblCode.Visible = dr.Item("Code").ToString
                lblProductName.Visible = dr.Item("ProductName").ToString
                lblMRP.Visible = dr.Item("Mrp").ToString
                lblRate.Visible = dr.Item("Rate").ToString
                lblQty.Visible = dr.Item("Qty").ToString
                lblFree.Visible = dr.Item("Free").ToString
                ' Some columns drive more than one control. Free drives both Free labels, and
                ' Bonus drives four bonus labels.
                lblLSFree.Visible = dr.Item("Free").ToString
                lblDisc.Visible = dr.Item("Disc").ToString
                lblSchemeDisc.Visible = dr.Item("SchemeDisc").ToString
                lblSize.Visible = dr.Item("Size1").ToString
                ' Both size labels follow the Size1 column.
                lblSizePlus.Visible = dr.Item("Size1").ToString
                lblCB.Visible = dr.Item("CB").ToString
                lblBonus.Visible = dr.Item("Bonus").ToString
                lblBonusPlus.Visible = dr.Item("Bonus").ToString
                lblLSBonus.Visible = dr.Item("Bonus").ToString
                lblLSBonusPlus.Visible = dr.Item("Bonus").ToString
                lblCurrentQty.Visible = dr.Item("CurrentQty").ToString
                lblC1.Visible = dr.Item("C1").ToString
                lblC2.Visible = dr.Item("C2").ToString
                lblC3.Visible = dr.Item("C3").ToString
                lblC4.Visible = dr.Item("C4").ToString
                lblC5.Visible = dr.Item("C5").ToString
                lblBatchNo.Visible = dr.Item("BatchNo1").ToString
                lblExpiry.Visible = dr.Item("Expiry").ToString
                lblVAT.Visible = dr.Item("VAT").ToString
                lblVATOn.Visible = dr.Item("VAT").ToString
                lblGodown.Visible = dr.Item("Godown").ToString
                lblCST.Visible = dr.Item("CST").ToString
                lblCSTOn.Visible = dr.Item("CST").ToString
                lblExice.Visible = dr.Item("Exice").ToString
                lblExiceOn.Visible = dr.Item("Exice").ToString
                lblSurcharge.Visible = dr.Item("Surcharge").ToString
                lblSurchargeOn.Visible = dr.Item("Surcharge").ToString
                lblCess.Visible = dr.Item("Cess").ToString
                lblRemarks.Visible = dr.Item("Remarks").ToString
                lblStepDisc.Visible = dr.Item("StepDisc").ToString
                ' Second pass, for the input controls. Each one follows the same column as its
                ' label, so a label and its field are shown or hidden together.
                cboAccountName.Visible = dr.Item("AccountName").ToString
                cboMode.Visible = dr.Item("Mode").ToString
                cboSalesMan.Visible = dr.Item("SalesMan").ToString
                txtCurrentBalance.Visible = dr.Item("CurrentBalance").ToString
                txtTransport.Visible = dr.Item("Transport").ToString
                txtA1.Visible = dr.Item("A1").ToString
                txtA2.Visible = dr.Item("A2").ToString
                txtA3.Visible = dr.Item("A3").ToString
                txtA4.Visible = dr.Item("A4").ToString
                txtA5.Visible = dr.Item("A5").ToString
                cboCompany.Visible = dr.Item("Company").ToString
                cboComposition.Visible = dr.Item("Composition").ToString
                txtCode.Visible = dr.Item("Code").ToString
                cboProductName.Visible = dr.Item("ProductName").ToString
                txtMrp.Visible = dr.Item("MRP").ToString
                txtRate.Visible = dr.Item("Rate").ToString
                txtQty.Visible = dr.Item("Qty").ToString
                txtFree.Visible = dr.Item("Free").ToString
                txtLSFree.Visible = dr.Item("Free").ToString
                txtDisc.Visible = dr.Item("Disc").ToString
                txtSchemeDisc.Visible = dr.Item("SchemeDisc").ToString
                txtSize1.Visible = dr.Item("Size1").ToString
                ' The second size box also follows Size1, not a column of its own.
                txtSize2.Visible = dr.Item("Size1").ToString
                txtCB.Visible = dr.Item("CB").ToString
                txtBonus1.Visible = dr.Item("Bonus").ToString
                txtBonus2.Visible = dr.Item("Bonus").ToString
                txtLSBonus1.Visible = dr.Item("Bonus").ToString
                txtLSBonus2.Visible = dr.Item("Bonus").ToString
                txtCurrentQty.Visible = dr.Item("CurrentQty").ToString
                txtC1.Visible = dr.Item("C1").ToString
                txtC2.Visible = dr.Item("C2").ToString
                txtC3.Visible = dr.Item("C3").ToString
                txtC4.Visible = dr.Item("C4").ToString
                txtC5.Visible = dr.Item("C5").ToString
                ' The two batch combos use separate columns, while lblBatchNo follows BatchNo1
                ' only. With BatchNo1 off and BatchNo2 on, cboBatchNo2 shows without the label.
                cboBatchNo1.Visible = dr.Item("BatchNo1").ToString
                cboBatchNo2.Visible = dr.Item("BatchNo2").ToString
                dtpEXP.Visible = dr.Item("Expiry").ToString
                ' One tax column controls the rate, taxable amount and tax amount fields as a set.
                ' CST, Exice and Surcharge below follow the same pattern.
                cboVat.Visible = dr.Item("VAT").ToString
                txtVatOn.Visible = dr.Item("VAT").ToString
                txtVatAmount.Visible = dr.Item("VAT").ToString
                cboGodown.Visible = dr.Item("Godown").ToString
                txtCst.Visible = dr.Item("CST").ToString
                txtCstOn.Visible = dr.Item("CST").ToString
                txtCstAmount.Visible = dr.Item("CST").ToString
                txtExice.Visible = dr.Item("Exice").ToString
                txtExiceOn.Visible = dr.Item("Exice").ToString
                txtExiceAmount.Visible = dr.Item("Exice").ToString
                txtSurcharge.Visible = dr.Item("Surcharge").ToString
                txtSurOn.Visible = dr.Item("Surcharge").ToString
                txtSurAmount.Visible = dr.Item("Surcharge").ToString
                txtCessAmt.Visible = dr.Item("Cess").ToString
                txtRemarks.Visible = dr.Item("Remarks").ToString
                ' The single StepDisc column shows or hides all three step discount boxes
                ' together.
                txtDisc1.Visible = dr.Item("StepDisc").ToString
                txtDisc2.Visible = dr.Item("StepDisc").ToString
                txtDisc3.Visible = dr.Item("StepDisc").ToString
                ' The adapter and dataset are disposed inside the row check, after the last
                ' control has been updated.
                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' A failure while reading or converting is shown as a message. The Load handler still
            ' goes on with LoadStop and the steps after it.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
