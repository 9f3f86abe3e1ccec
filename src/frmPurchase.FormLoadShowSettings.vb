' Prepares the purchase entry form when it opens: it reads field settings from tblPurchaseControl,
' fills the lookup combo boxes from master tables, optionally loads a purchase record, and then
' adapts labels and layout to the global flags. The load handler calls LoadShow first, and the
' later GST block forces some tax controls visible and hides others, so it overrides what LoadShow
' set. Global string flags such as SecurityAlert, GST, PurchaseSearch, DisplayLastEntry and
' CompanyNature are compared to exact texts like "Yes" or "True", so any other value falls into
' the default branch. LoadShow copies the first matching control row into the Visible property of
' every paired label and input.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Microsoft.Office.Interop

Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once as the form opens. Any exception jumps to the single Catch, so every step after
    ''' the failing one is skipped, including the GST relabelling, the layout changes and the focus.
    ''' </summary>
    Private Sub frmPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            'To load Show
            LoadShow("Select * from tblPurchaseControl where Desc='Show'")

            'To load Stop
            LoadStop("Select * from tblPurchaseControl where Desc='Stop'")

            'To load Text
            LoadText("Select * from tblPurchaseControl where Desc='Text'")

            ' Ends with a backslash so a file name can be appended directly to form a full path
            ' under the application folder.
            BarCodePath = Application.StartupPath & "\Files\BarCode\"

            ' When SecurityAlert is "Yes", groups whose Status is 'Hide' are also left out.
            ' Otherwise hidden groups are still offered. Closed and 'No' groups are excluded in
            ' both branches, and both combos always get the same list.
            If SecurityAlert = "Yes" Then

                FillCombo(cboDF, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
                FillCombo(cboDetailsFrom2, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
            Else


                FillCombo(cboDF, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
                FillCombo(cboDetailsFrom2, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
            End If


            ' The salesman list merges two groups, so doctors and sales men appear together,
            ' sorted by name.
            FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' or Groupp='Doctor' order by Name", "Name", "")
            FillCombo(cboGodown, conSoft, "select Name from tblGeneralMaster where Groupp = 'Godown' order by Name", "Name", "")
            FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name", "Name", "")

            ' The company box starts blank whatever text filling the list left behind.
            cboCompany.Text = ""
            ' With GST on, tax plans come from the GST group. Otherwise they come from plans
            ' marked for purchase. Either way, only plans whose Show is 'True' appear.
            If GST = "True" Then
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where Groupp = 'GST' and Show='True' order by VatPlan ", "VatPlan", "")
            Else
                FillCombo(cboVat, conSoft, "select VatPlan from tblVatMaster where For1 = 'Purchase' and Show='True' order by VatPlan ", "VatPlan", "")
            End If


            ToolTip1.SetToolTip(txtRate, "F2(Single, Current) F3(Single,Prev) F4(All, Current) F5(All, Prev)")
            ToolTip1.SetToolTip(txtQty, "F2(Single, Current) F3(Single,Prev) F4(All, Current) F5(All, Prev)")

            ' Both are set from PDF after cboDF is filled, so the default purchase group is
            ' preselected in the combo.
            DetailsFromPurchase = PDF

            cboDF.Text = PDF
            FlagcomboAccount = False
            FlagcomboProduct = False
            flagGridClick = False
            ReadOnlyPanel1(True)
            EnabledTruePanel1(False)

            ' Format yields the month abbreviation and two-digit year, so CDate receives
            ' "01-MMM-yy". The expiry picker therefore defaults to the first day of the current
            ' month, parsed under the current culture.
            dtpEXP.Value = CDate("01" & "-" & Format(Today, "MMM-yy"))

            ' Keeps the bill date from going past the date held on the MDI form's financial year
            ' picker.
            dtpBDate.MaxDate = My.Forms.MDIForm2.dtpFYear2.Value

            ' Only the exact text "False" hides the search and record-navigation controls. Any
            ' other value leaves them as designed.
            If PurchaseSearch = "False" Then
                cmdSearch.Visible = False
                cmdPrev.Visible = False
                cmdNext.Visible = False
                cmdFirst.Visible = False
                cmdLast.Visible = False
                txtSearch.Visible = False
            End If

            ' A pending SearchNo takes precedence over DisplayLastEntry. It is cleared after use,
            ' so the next opening of the form does not reload the same purchase. Apostrophes are
            ' doubled so a number containing a quote still gives valid SQL.
            If SearchNo <> "" Then
                txtPurNo.Text = SearchNo
                fillgrid()
                loadindividualSubmit("select * from tblPurchaseMaster  where PurNo = '" & txtPurNo.Text.Replace("'", "''") & "'  ")
                SearchNo = ""
            ElseIf DisplayLastEntry = "True" Then
                ' The header query below reads txtPurNo and cboDF after MoveLast and fillgrid have
                ' run, so it uses whatever those calls leave in them. Unlike the search branch, it
                ' also filters on the purchase group.
                MoveLast()
                OnlyRead(True)
                fillgrid()
                loadindividualSubmit("select * from tblPurchaseMaster  where DF= '" & cboDF.Text.Replace("'", "''") & "'and PurNo = '" & txtPurNo.Text.Replace("'", "''") & "'  ")
            End If

            txtFormat()
            ' Barcode controls are only ever made visible here and are never hidden, so their
            ' designer state applies when the facility is off.
            If BarCodeFacility = "True" Then
                cmdBarCode.Visible = True
                cboBarCode.Visible = True
            End If


            ' Under GST the four tax slots are renamed: VAT becomes GST, CST becomes IGST, Exice
            ' becomes CGST and Surcharge becomes SGST. The last three, with their base and amount
            ' boxes, are forced visible whatever LoadShow read. The sales-side CST, Exice and
            ' Surcharge fields are hidden. The VAT controls keep the visibility set by LoadShow.
            If GST = "True" Then
                lblVAT.Text = "GST"
                lblCST.Text = "IGST"
                lblExice.Text = "CGST"
                lblSurcharge.Text = "SGST"

                lblVATOn.Text = "GST On"
                lblCSTOn.Text = "IGST On"
                lblExiceOn.Text = "CGST On"
                lblSurchargeOn.Text = "SGST On"

                lblSCST.Visible = False
                lblSExice.Visible = False
                lblSSurcharge.Visible = False
                txtSCst.Visible = False
                txtSExice.Visible = False
                txtSSurcharge.Visible = False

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

            ' Scheme values are reset as two-decimal strings rather than numbers.
            SchemeValue = "0.00"
            SchemeAmt = "0.00"

            lblPacking.Text = ""

            ' For this business type, the two size boxes and the CB box are reused as gross, tyre
            ' and net weight. They are laid out in one row 100 pixels apart: labels at 133, 343
            ' and 543, and boxes at 243, 443 and 643. Labels sit at y 115 against the boxes' 112
            ' so the text lines up with the box contents.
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
                lblCases.Text = "Rate"
            End If
            ' Focus is placed last so the user starts on the purchase group combo.
            cboDF.Focus()
        Catch ex As Exception

            ' Err.Description carries the message of the caught exception. The form still opens
            ' with whatever was set before the failure.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first row returned by strsql through conSoft1, which is a different connection
    ''' from the conSoft used for the combos. If no row matches, every control keeps its designer
    ''' visibility. Each column's text is converted implicitly to Boolean, so "True" or "False" in
    ''' any case works. A null column becomes an empty string, and that or any other non-Boolean
    ''' text throws. The Catch then reports it, and the remaining assignments are skipped.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try

            Dim objData As New DataSet
            objData.Clear()

            Dim daData As New OleDb.OleDbDataAdapter(strsql, conSoft1)
            daData.Fill(objData, "tblPurchaseControl")

            If objData.Tables("tblPurchaseControl").Rows.Count > 0 Then

                Dim drRow As DataRow = objData.Tables("tblPurchaseControl").Rows(0)

                ' Some columns drive several controls. Size1 sets both size labels, Bonus sets
                ' four bonus labels, and VAT, CST, Exice and Surcharge each set their label and
                ' "On" label together.
                lblAcName.Visible = drRow("AccountName").ToString
                lblMode.Visible = drRow("Mode").ToString
                lblSalesMan.Visible = drRow("SalesMan").ToString
                lblCurrentBalance.Visible = drRow("CurrentBalance").ToString

                lblTransport.Visible = drRow("Transport").ToString
                lblLRNo.Visible = drRow("LRNo").ToString
                lblLRDate.Visible = drRow("LRDate").ToString
                lblCases.Visible = drRow("Cases").ToString
                lblA1.Visible = drRow("A1").ToString
                lblA2.Visible = drRow("A2").ToString
                lblA3.Visible = drRow("A3").ToString
                lblA4.Visible = drRow("A4").ToString
                lblA5.Visible = drRow("A5").ToString
                lblCompany2.Visible = drRow("Company").ToString
                lblCode.Visible = drRow("Code").ToString
                lblProductName.Visible = drRow("ProductName").ToString
                lblMRP.Visible = drRow("Mrp").ToString
                lblRate.Visible = drRow("Rate").ToString
                lblQty.Visible = drRow("Qty").ToString
                lblFree.Visible = drRow("Free").ToString
                lblDisc.Visible = drRow("Disc").ToString
                lblSchemeDisc.Visible = drRow("SchemeDisc").ToString
                ' Size1 also controls the second size label. There is no separate column for it.
                lblSize.Visible = drRow("Size1").ToString
                lblSizePlus.Visible = drRow("Size1").ToString
                lblCB.Visible = drRow("CB").ToString
                lblBonus.Visible = drRow("Bonus").ToString
                lblBonusPlus.Visible = drRow("Bonus").ToString
                lblLSBonus.Visible = drRow("Bonus").ToString
                lblLSBonusPlus.Visible = drRow("Bonus").ToString
                lblCurrentQty.Visible = drRow("CurrentQty").ToString
                lblC1.Visible = drRow("C1").ToString
                lblC2.Visible = drRow("C2").ToString
                lblC3.Visible = drRow("C3").ToString
                lblC4.Visible = drRow("C4").ToString
                lblC5.Visible = drRow("C5").ToString
                lblBatchNo.Visible = drRow("BatchNo1").ToString
                lblExpiry.Visible = drRow("Expiry").ToString
                lblVAT.Visible = drRow("VAT").ToString
                lblVATOn.Visible = drRow("VAT").ToString

                lblGodown.Visible = drRow("Godown").ToString


                lblCST.Visible = drRow("CST").ToString
                lblCSTOn.Visible = drRow("CST").ToString
                lblExice.Visible = drRow("Exice").ToString
                lblExiceOn.Visible = drRow("Exice").ToString
                lblSurcharge.Visible = drRow("Surcharge").ToString
                lblSurchargeOn.Visible = drRow("Surcharge").ToString
                lblCess.Visible = drRow("Cess").ToString
                lblRemarks.Visible = drRow("Remarks").ToString

                lblStepDisc.Visible = drRow("StepDisc").ToString

                lblSRateA.Visible = drRow("SSRateA").ToString
                lblSRateB.Visible = drRow("SSRateB").ToString
                lblSRateC.Visible = drRow("SSRateC").ToString
                lblSDisc.Visible = drRow("SDisc").ToString
                lblSCST.Visible = drRow("SCST").ToString
                lblSExice.Visible = drRow("SExice").ToString
                lblSSurcharge.Visible = drRow("SSurcharge").ToString
                lblSBonus.Visible = drRow("SBonus").ToString
                lblSBatchInInv.Visible = drRow("SBatchInInv").ToString



                ' Input controls are set from the same columns as their labels, so a field and its
                ' caption appear or disappear together. For example, a row with Rate = "False"
                ' hides both lblRate and txtRate.
                cboAccountName.Visible = drRow("AccountName").ToString
                cboMode.Visible = drRow("Mode").ToString
                cboSalesMan.Visible = drRow("SalesMan").ToString
                txtCurrentBalance.Visible = drRow("CurrentBalance").ToString

                txtTransport.Visible = drRow("Transport").ToString
                txtLRNo.Visible = drRow("LRNo").ToString
                txtLrDate.Visible = drRow("LRDate").ToString
                txtCases.Visible = drRow("Cases").ToString
                txtA1.Visible = drRow("A1").ToString
                txtA2.Visible = drRow("A2").ToString
                txtA3.Visible = drRow("A3").ToString
                txtA4.Visible = drRow("A4").ToString
                txtA5.Visible = drRow("A5").ToString
                cboCompany.Visible = drRow("Company").ToString
                txtCode.Visible = drRow("Code").ToString
                cboProductName.Visible = drRow("ProductName").ToString
                txtMrp.Visible = drRow("MRP").ToString
                txtRate.Visible = drRow("Rate").ToString
                txtQty.Visible = drRow("Qty").ToString
                txtFree.Visible = drRow("Free").ToString
                txtDisc.Visible = drRow("Disc").ToString
                txtSchemeDisc.Visible = drRow("SchemeDisc").ToString
                txtSize1.Visible = drRow("Size1").ToString
                ' txtSize2 also follows Size1, matching its label above.
                txtSize2.Visible = drRow("Size1").ToString
                txtCB.Visible = drRow("CB").ToString
                ' One Bonus column toggles all four bonus boxes, including the LS pair.
                txtBonus1.Visible = drRow("Bonus").ToString
                txtBonus2.Visible = drRow("Bonus").ToString
                txtLSBonus1.Visible = drRow("Bonus").ToString
                txtLSbonus2.Visible = drRow("Bonus").ToString
                txtCurrentQty.Visible = drRow("CurrentQty").ToString
                txtC1.Visible = drRow("C1").ToString
                txtC2.Visible = drRow("C2").ToString
                txtC3.Visible = drRow("C3").ToString
                txtC4.Visible = drRow("C4").ToString
                txtC5.Visible = drRow("C5").ToString
                ' The batch label follows BatchNo1 only, but the second batch combo has its own
                ' BatchNo2 column and can be shown or hidden independently of its label.
                cboBatchNo1.Visible = drRow("BatchNo1").ToString
                cboBatchNo2.Visible = drRow("BatchNo2").ToString
                dtpEXP.Visible = drRow("Expiry").ToString
                ' This is the only column kept as raw text rather than turned into visibility. It
                ' stays available after loading through the Expiry variable.
                Expiry = drRow("Expiry").ToString
                ' VAT controls the plan combo, its base and its amount box. The GST block in the
                ' load handler leaves these as set here.
                cboVat.Visible = drRow("VAT").ToString
                txtVatOn.Visible = drRow("VAT").ToString
                txtVatAmount.Visible = drRow("VAT").ToString

                cboGodown.Visible = drRow("Godown").ToString

                txtCst.Visible = drRow("CST").ToString
                txtCstOn.Visible = drRow("CST").ToString
                txtCstAmount.Visible = drRow("CST").ToString
                txtExice.Visible = drRow("Exice").ToString
                txtExiceOn.Visible = drRow("Exice").ToString
                txtExiceAmount.Visible = drRow("Exice").ToString
                txtSurcharge.Visible = drRow("Surcharge").ToString
                txtSurOn.Visible = drRow("Surcharge").ToString
                txtSurAmount.Visible = drRow("Surcharge").ToString
                txtCessAmt.Visible = drRow("Cess").ToString
                txtRemarks.Visible = drRow("Remarks").ToString

                ' A single StepDisc column shows or hides all three step discount boxes.
                txtDisc1.Visible = drRow("StepDisc").ToString
                txtDisc2.Visible = drRow("StepDisc").ToString
                txtDisc3.Visible = drRow("StepDisc").ToString

                txtSRateA.Visible = drRow("SSRateA").ToString
                txtSRateB.Visible = drRow("SSRateB").ToString
                txtSRateC.Visible = drRow("SSRateC").ToString
                txtSDisc.Visible = drRow("SDisc").ToString
                txtSCst.Visible = drRow("SCST").ToString
                txtSExice.Visible = drRow("SExice").ToString
                txtSSurcharge.Visible = drRow("SSurcharge").ToString
                ' Both sales bonus boxes follow the one SBonus column, just as the purchase bonus
                ' boxes follow Bonus.
                txtSBonus1.Visible = drRow("SBonus").ToString
                txtSBonus2.Visible = drRow("SBonus").ToString
                txtSBatchInInv.Visible = drRow("SBatchInInv").ToString

                ' Disposal happens only inside the branch where a row was found.
                daData.Dispose()
                objData.Dispose()


            End If

        Catch ex As Exception
            ' A failed conversion or a missing column lands here after the controls before it have
            ' already been changed, so the form can show a mix of configured and designer
            ' visibility.
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
