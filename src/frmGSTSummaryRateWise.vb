' Builds a rate-wise GST summary for a chosen date range, splitting taxable value, IGST, CGST,
' SGST and cess into six rows for the 0, 3, 5, 12, 18 and 28 rate slabs. The Go button runs one of
' four fill routines, picked by the Sales, Purchase, Credit Note or Debit Note radio button. Each
' routine runs one aggregate query per slab, writes the rounded sums into that slab's text boxes,
' then reads those boxes back to build the column totals and the GST and cess labels. Print copies
' the six rows and the totals into the report tables and shows the summary in a report viewer.
Imports System.Data.OleDb
Public Class frmGSTSummaryRateWise
    Dim reportdaStudent As System.Data.OleDb.OleDbDataAdapter

    Dim AccountNo As String
    Dim AccountName As String
    Dim Address As String
    Dim TIN As String
    Dim Vaton14 As String
    Dim Vaton5 As String
    Dim VATAmt5 As String
    Dim VATAmt14 As String
    Dim Payable As String
    Dim TaxFree As String

    Dim GSTIN As String
    Dim InvNo As String
    Dim Dated As String
    Dim StateCode As String
    Dim StateAndStateCode As String
    Dim Value As String
    Dim HSNCode As String
    Dim TaxableValue As String
    Dim IGSTRate As String
    Dim IGSTOn As String
    Dim IGSTAmt As String

    Dim CGSTRate As String
    Dim CGSTOn As String
    Dim CGSTAmt As String

    Dim SGSTRate As String
    Dim SGSTOn As String
    Dim SGSTAmt As String

    Dim CessOn As String
    Dim CessAmt As String
    Dim VATValue As String
    Dim Category As String
    Dim GST As String
    Dim PurNo As String

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal: a'b becomes a''b,
    ''' which the database reads back as a'b.
    ''' </summary>
    Private Function SqlText(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

    ''' <summary>
    ''' Fills the details-from list and limits the date pickers to the financial year held on
    ''' MDIForm2. Only the Sales group is loaded here, matching the Sales choice shown first.
    ''' </summary>
    Private Sub frmGSTSummaryRateWise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SecurityAlert = "Yes" Then
            ' When SecurityAlert is "Yes", groups whose Status is Hide or No are also left out.
            ' Closed groups are excluded in both branches.
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")

        End If

        ' Sets the combo text to Invoice, so a first Go runs with a concrete filter rather than
        ' "All".
        cboDetailsFrom.Text = "Invoice"

        ' Both pickers start at the span from the financial-year start to today. MinDate and
        ' MaxDate then keep the user inside the same financial year.
        DtpDate1.Value = MDIForm2.dtpFYear1.Value
        dtpDate2.Value = CDate(MDIForm2.dtpToday.Text)
        DtpDate1.MinDate = MDIForm2.dtpFYear1.Value
        dtpDate2.MaxDate = MDIForm2.dtpFYear2.Value

        ' Shows zero totals until the first Go fills real figures.
        lblTotalGST.Text = "0.00"
        lblTotalCess.Text = "0.00"

    End Sub

    ''' <summary>
    ''' Runs exactly one fill routine. If no radio button is checked, no routine runs and the boxes
    ''' keep their previous values.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Try
            If rdoSales.Checked = True Then
                FillSales()
            ElseIf rdoPurchase.Checked = True Then
                FillPurchase()
            ElseIf rdoCreditNote.Checked = True Then
                FillCreditNote()
            ElseIf rdoDebitNote.Checked = True Then
                FillDebitNote()

            End If
            ' The result panels appear only after a fill attempt. The fill routines catch their
            ' own errors, so the panels are shown even if a query failed partway.
            Panel1.Visible = True
            Panel6.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sales summary. Every slab is summed across two tables, tblSalesDetails and then
    ''' tblSalesDetails3. The second result is added to the value already in each box, so the order
    ''' within each slab matters. The shared Where text limits both tables to the chosen DetailsFrom
    ''' group.
    ''' </summary>
    Private Sub FillSales()
        Try
            ' Choosing "All" leaves the group filter empty, so every DetailsFrom value is counted.
            ' Any other choice is quoted through SqlText and appended to each query below.
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DetailsFrom ='" & SqlText(cboDetailsFrom.Text) & "'"
            End If
            ' An aggregate query with no GROUP BY returns exactly one row, so Rows(0) is always
            ' present. If no rows match, each sum is Null, its ToString gives an empty string, and
            ' Val turns that into 0.
            mytable = getSQLResult("Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='0.00'" & Where, False)

            ' The zero-rate row's taxable value is gross amount minus special discount. For
            ' example, Sum(Amount)=1000 and Sum(SplDiscValue)=50 give "950.00".
            txtTaxable1.Text = Format(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString), "0.00")
            ' The zero-rate slab carries no tax, so its four tax boxes are fixed at zero instead
            ' of being queried.
            txtIGST1.Text = "0.00"
            txtCGST1.Text = "0.00"
            txtSGST1.Text = "0.00"
            txtCess1.Text = "0.00"

            ' Same zero-rate query against the second sales table. The result is added on top of
            ' the first table's figure.
            mytable = getSQLResult("Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='0.00'" & Where, False)

            ' Adds onto the rounded text already in the box. Continuing the example, 950.00 plus
            ' Amount 200 and discount 0 from tblSalesDetails3 gives "1150.00".
            txtTaxable1.Text = Format(Val(txtTaxable1.Text) + Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString), "0.00")

            ' For taxed slabs the columns map in order: VatOn to taxable, CSTValue to IGST,
            ' ExiceValue to CGST, SurchargeValue to SGST, and CessOnValue plus Cess2Value to cess.
            ' Row 2 of the grid holds the 3.00 slab.
            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='3.00'" & Where, False)
            txtTaxable2.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST2.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST2.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST2.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            ' The two cess columns are combined into one figure. For example, 12.5 and 7.5 show as
            ' "20.00".
            txtCess2.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")


            ' Second-table pass for the 3.00 slab. Every box is read back with Val and the new sum
            ' is added to it.
            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='3.00'" & Where, False)
            ' Format "0.00" writes no thousands separators, so Val can read the whole figure back.
            ' A separator would make Val stop at the comma and drop the rest.
            txtTaxable2.Text = Format(Val(txtTaxable2.Text) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST2.Text = Format(Val(txtIGST2.Text) + Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST2.Text = Format(Val(txtCGST2.Text) + Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST2.Text = Format(Val(txtSGST2.Text) + Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess2.Text = Format(Val(txtCess2.Text) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            ' Row 3 holds the 5.00 slab, using the same column mapping and two-table sum as row 2.
            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='5.00'" & Where, False)
            txtTaxable3.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST3.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST3.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST3.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess3.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")


            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='5.00'" & Where, False)
            txtTaxable3.Text = Format(Val(txtTaxable3.Text) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST3.Text = Format(Val(txtIGST3.Text) + Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST3.Text = Format(Val(txtCGST3.Text) + Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST3.Text = Format(Val(txtSGST3.Text) + Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess3.Text = Format(Val(txtCess3.Text) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")


            ' Row 4 holds the 12.00 slab.
            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='12.00'" & Where, False)
            txtTaxable4.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST4.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST4.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST4.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess4.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='12.00'" & Where, False)
            txtTaxable4.Text = Format(Val(txtTaxable4.Text) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST4.Text = Format(Val(txtIGST4.Text) + Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST4.Text = Format(Val(txtCGST4.Text) + Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST4.Text = Format(Val(txtSGST4.Text) + Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess4.Text = Format(Val(txtCess4.Text) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")


            ' Row 5 holds the 18.00 slab.
            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='18.00'" & Where, False)
            txtTaxable5.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST5.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST5.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST5.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess5.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='18.00'" & Where, False)
            txtTaxable5.Text = Format(Val(txtTaxable5.Text) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST5.Text = Format(Val(txtIGST5.Text) + Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST5.Text = Format(Val(txtCGST5.Text) + Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST5.Text = Format(Val(txtSGST5.Text) + Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess5.Text = Format(Val(txtCess5.Text) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")


            ' Row 6 holds the 28.00 slab, the last one filled before the totals.
            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='28.00'" & Where, False)
            txtTaxable6.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST6.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST6.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST6.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess6.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='28.00'" & Where, False)
            txtTaxable6.Text = Format(Val(txtTaxable6.Text) + Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST6.Text = Format(Val(txtIGST6.Text) + Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST6.Text = Format(Val(txtCGST6.Text) + Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST6.Text = Format(Val(txtSGST6.Text) + Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess6.Text = Format(Val(txtCess6.Text) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")


            ' Column totals add the six already-rounded boxes, so they match the visible rows
            ' exactly. For example, taxable rows of 1150.00, 0, 200.00, 0, 500.00 and 0 total
            ' "1850.00". The outer Val adds nothing to the sum.
            txtTotalTaxable.Text = Format(Val((Val(txtTaxable1.Text) + Val(txtTaxable2.Text) + Val(txtTaxable3.Text) + Val(txtTaxable4.Text) + Val(txtTaxable5.Text) + Val(txtTaxable6.Text))), "0.00")
            txtTotalIGST.Text = Format(Val((Val(txtIGST1.Text) + Val(txtIGST2.Text) + Val(txtIGST3.Text) + Val(txtIGST4.Text) + Val(txtIGST5.Text) + Val(txtIGST6.Text))), "0.00")
            txtTotalCGST.Text = Format(Val((Val(txtCGST1.Text) + Val(txtCGST2.Text) + Val(txtCGST3.Text) + Val(txtCGST4.Text) + Val(txtCGST5.Text) + Val(txtCGST6.Text))), "0.00")
            txtTotalSGST.Text = Format(Val((Val(txtSGST1.Text) + Val(txtSGST2.Text) + Val(txtSGST3.Text) + Val(txtSGST4.Text) + Val(txtSGST5.Text) + Val(txtSGST6.Text))), "0.00")
            txtTotalCess.Text = Format(Val((Val(txtCess1.Text) + Val(txtCess2.Text) + Val(txtCess3.Text) + Val(txtCess4.Text) + Val(txtCess5.Text) + Val(txtCess6.Text))), "0.00")

            ' Total GST is IGST plus CGST plus SGST. Cess stays separate in its own label. For
            ' example, 10.00 + 45.00 + 45.00 gives "100.00".
            lblTotalGST.Text = Format(Val(txtTotalIGST.Text) + Val(txtTotalCGST.Text) + Val(txtTotalSGST.Text), "0.00")
            ' Reformats the cess total for the label that Print later writes into the report
            ' header.
            lblTotalCess.Text = Format(Val(txtTotalCess.Text), "0.00")


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Purchase summary. It reads only tblPurchaseDetails and runs one query per slab, so each box
    ''' is set directly, with no second pass adding to it.
    ''' </summary>
    Private Sub FillPurchase()
        Try
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                ' Purchase rows are filtered on the DF column rather than DetailsFrom. "All" again
                ' removes the filter.
                Where = " and DF ='" & SqlText(cboDetailsFrom.Text) & "'"
            End If
            ' Zero-rate taxable is again Sum(Amount) minus Sum(SplDiscValue). Because an aggregate
            ' always returns one row, Rows(0) exists even when no purchase matches.
            mytable = getSQLResult("Select Sum(Amount),Sum(SplDiscValue) from tblPurchaseDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='0.00'" & Where, False)

            ' Example: Amount 800 and discount 0 give "800.00". The tax boxes on this row are then
            ' forced to zero.
            txtTaxable1.Text = Format(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtIGST1.Text = "0.00"
            txtCGST1.Text = "0.00"
            txtSGST1.Text = "0.00"
            txtCess1.Text = "0.00"

            ' Purchase cess comes from CessValue plus Cess2Value, where sales used CessOnValue.
            ' The IGST, CGST and SGST mapping is unchanged.
            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblPurchaseDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='3.00'" & Where, False)
            txtTaxable2.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST2.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST2.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST2.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess2.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblPurchaseDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='5.00'" & Where, False)
            txtTaxable3.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST3.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST3.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST3.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess3.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblPurchaseDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='12.00'" & Where, False)
            txtTaxable4.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST4.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST4.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST4.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess4.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblPurchaseDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='18.00'" & Where, False)
            txtTaxable5.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST5.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST5.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST5.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess5.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblPurchaseDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='28.00'" & Where, False)
            txtTaxable6.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST6.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST6.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST6.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess6.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            ' Totals are built from the displayed boxes exactly as in the sales routine. A total
            ' therefore equals the sum of the six rounded row values shown.
            txtTotalTaxable.Text = Format(Val((Val(txtTaxable1.Text) + Val(txtTaxable2.Text) + Val(txtTaxable3.Text) + Val(txtTaxable4.Text) + Val(txtTaxable5.Text) + Val(txtTaxable6.Text))), "0.00")
            txtTotalIGST.Text = Format(Val((Val(txtIGST1.Text) + Val(txtIGST2.Text) + Val(txtIGST3.Text) + Val(txtIGST4.Text) + Val(txtIGST5.Text) + Val(txtIGST6.Text))), "0.00")
            txtTotalCGST.Text = Format(Val((Val(txtCGST1.Text) + Val(txtCGST2.Text) + Val(txtCGST3.Text) + Val(txtCGST4.Text) + Val(txtCGST5.Text) + Val(txtCGST6.Text))), "0.00")
            txtTotalSGST.Text = Format(Val((Val(txtSGST1.Text) + Val(txtSGST2.Text) + Val(txtSGST3.Text) + Val(txtSGST4.Text) + Val(txtSGST5.Text) + Val(txtSGST6.Text))), "0.00")
            txtTotalCess.Text = Format(Val((Val(txtCess1.Text) + Val(txtCess2.Text) + Val(txtCess3.Text) + Val(txtCess4.Text) + Val(txtCess5.Text) + Val(txtCess6.Text))), "0.00")

            ' GST label equals the sum of the three tax totals, and the cess label mirrors the
            ' cess total.
            lblTotalGST.Text = Format(Val(txtTotalIGST.Text) + Val(txtTotalCGST.Text) + Val(txtTotalSGST.Text), "0.00")
            lblTotalCess.Text = Format(Val(txtTotalCess.Text), "0.00")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Credit-note summary from tblCreditNoteDetails, laid out like the purchase routine with one
    ''' query per slab and the same cess columns.
    ''' </summary>
    Private Sub FillCreditNote()
        Try
            ' The filter is fixed to DetailsFrom 'Invoice', so whatever the combo shows has no
            ' effect on credit-note figures.
            Where = " and DetailsFrom ='Invoice'"
            ' Zero-rate credit-note taxable value is amount less special discount, with the same
            ' Null-to-zero handling through Val.
            mytable = getSQLResult("Select Sum(Amount),Sum(SplDiscValue) from tblCreditNoteDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='0.00'" & Where, False)

            txtTaxable1.Text = Format(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtIGST1.Text = "0.00"
            txtCGST1.Text = "0.00"
            txtSGST1.Text = "0.00"
            txtCess1.Text = "0.00"

            ' Row 2 holds the 3.00 slab. The credit-note rows for rates 5.00 through 28.00 follow
            ' in rows 3 to 6.
            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblCreditNoteDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='3.00'" & Where, False)
            txtTaxable2.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST2.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST2.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST2.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess2.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblCreditNoteDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='5.00'" & Where, False)
            txtTaxable3.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST3.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST3.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST3.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess3.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblCreditNoteDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='12.00'" & Where, False)
            txtTaxable4.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST4.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST4.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST4.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess4.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblCreditNoteDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='18.00'" & Where, False)
            txtTaxable5.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST5.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST5.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST5.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess5.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")


            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblCreditNoteDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='28.00'" & Where, False)
            txtTaxable6.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST6.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST6.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST6.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess6.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            ' Each total is recomputed only from what this routine just wrote, so values left over
            ' from an earlier report type never leak in.
            txtTotalTaxable.Text = Format(Val((Val(txtTaxable1.Text) + Val(txtTaxable2.Text) + Val(txtTaxable3.Text) + Val(txtTaxable4.Text) + Val(txtTaxable5.Text) + Val(txtTaxable6.Text))), "0.00")
            txtTotalIGST.Text = Format(Val((Val(txtIGST1.Text) + Val(txtIGST2.Text) + Val(txtIGST3.Text) + Val(txtIGST4.Text) + Val(txtIGST5.Text) + Val(txtIGST6.Text))), "0.00")
            txtTotalCGST.Text = Format(Val((Val(txtCGST1.Text) + Val(txtCGST2.Text) + Val(txtCGST3.Text) + Val(txtCGST4.Text) + Val(txtCGST5.Text) + Val(txtCGST6.Text))), "0.00")
            txtTotalSGST.Text = Format(Val((Val(txtSGST1.Text) + Val(txtSGST2.Text) + Val(txtSGST3.Text) + Val(txtSGST4.Text) + Val(txtSGST5.Text) + Val(txtSGST6.Text))), "0.00")
            txtTotalCess.Text = Format(Val((Val(txtCess1.Text) + Val(txtCess2.Text) + Val(txtCess3.Text) + Val(txtCess4.Text) + Val(txtCess5.Text) + Val(txtCess6.Text))), "0.00")

            ' Total GST again joins the three tax columns, and cess stays apart.
            lblTotalGST.Text = Format(Val(txtTotalIGST.Text) + Val(txtTotalCGST.Text) + Val(txtTotalSGST.Text), "0.00")
            lblTotalCess.Text = Format(Val(txtTotalCess.Text), "0.00")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Debit-note summary from tblDebitNoteDetails. The layout, column mapping and fixed Invoice
    ''' filter are the same as the credit-note routine.
    ''' </summary>
    Private Sub FillDebitNote()
        Try
            ' Fixed to Invoice, just like credit notes. The combo selection is not consulted.
            Where = " and DetailsFrom ='Invoice'"
            ' Zero-rate debit-note taxable value: for example, Amount 300 and discount 20 give
            ' "280.00".
            mytable = getSQLResult("Select Sum(Amount),Sum(SplDiscValue) from tblDebitNoteDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='0.00'" & Where, False)

            txtTaxable1.Text = Format(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtIGST1.Text = "0.00"
            txtCGST1.Text = "0.00"
            txtSGST1.Text = "0.00"
            txtCess1.Text = "0.00"

            ' Taxed slabs use VatOn, CSTValue, ExiceValue, SurchargeValue, CessValue and
            ' Cess2Value in the same order as the other routines.
            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblDebitNoteDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and  VAT='3.00'" & Where, False)
            txtTaxable2.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST2.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST2.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST2.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess2.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblDebitNoteDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='5.00'" & Where, False)
            txtTaxable3.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST3.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST3.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST3.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess3.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblDebitNoteDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='12.00'" & Where, False)
            txtTaxable4.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST4.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST4.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST4.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess4.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblDebitNoteDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='18.00'" & Where, False)
            txtTaxable5.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST5.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST5.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST5.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess5.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            mytable = getSQLResult("Select Sum(VatOn), Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblDebitNoteDetails where  Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and VAT='28.00'" & Where, False)
            txtTaxable6.Text = Format(Val(mytable.Rows(0).Item(0).ToString), "0.00")
            txtIGST6.Text = Format(Val(mytable.Rows(0).Item(1).ToString), "0.00")
            txtCGST6.Text = Format(Val(mytable.Rows(0).Item(2).ToString), "0.00")
            txtSGST6.Text = Format(Val(mytable.Rows(0).Item(3).ToString), "0.00")
            txtCess6.Text = Format(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString), "0.00")

            ' Totals are added from the displayed, rounded row values.
            txtTotalTaxable.Text = Format(Val((Val(txtTaxable1.Text) + Val(txtTaxable2.Text) + Val(txtTaxable3.Text) + Val(txtTaxable4.Text) + Val(txtTaxable5.Text) + Val(txtTaxable6.Text))), "0.00")
            txtTotalIGST.Text = Format(Val((Val(txtIGST1.Text) + Val(txtIGST2.Text) + Val(txtIGST3.Text) + Val(txtIGST4.Text) + Val(txtIGST5.Text) + Val(txtIGST6.Text))), "0.00")
            txtTotalCGST.Text = Format(Val((Val(txtCGST1.Text) + Val(txtCGST2.Text) + Val(txtCGST3.Text) + Val(txtCGST4.Text) + Val(txtCGST5.Text) + Val(txtCGST6.Text))), "0.00")
            txtTotalSGST.Text = Format(Val((Val(txtSGST1.Text) + Val(txtSGST2.Text) + Val(txtSGST3.Text) + Val(txtSGST4.Text) + Val(txtSGST5.Text) + Val(txtSGST6.Text))), "0.00")
            txtTotalCess.Text = Format(Val((Val(txtCess1.Text) + Val(txtCess2.Text) + Val(txtCess3.Text) + Val(txtCess4.Text) + Val(txtCess5.Text) + Val(txtCess6.Text))), "0.00")

            ' Fills the two labels that Print writes into the report header.
            lblTotalGST.Text = Format(Val(txtTotalIGST.Text) + Val(txtTotalCGST.Text) + Val(txtTotalSGST.Text), "0.00")
            lblTotalCess.Text = Format(Val(txtTotalCess.Text), "0.00")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' With ExitAlert "True", the form closes only when MsgExitWindow leaves Answer set to Yes.
    ''' Otherwise it closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                ' Dispose follows Close, so the instance cannot be reopened. A new form must be
                ' created to show the report again.
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the report tables from whatever the grid currently shows, then displays and prints
    ''' the summary. Run Go first, or the report carries the previous or zero values.
    ''' </summary>
    Private Sub Print()
        Try

            ' Clears earlier report rows so only the six rows inserted next appear.
            getSQLResultReports("Delete from tblReports", False)

            ' Inserts one row per slab: T1 holds the rate text and C1 to C5 hold taxable, IGST,
            ' CGST, SGST and cess. Each value goes through SqlText.
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3,C4,C5) values('" & SqlText(txtRate1.Text) & "','" & SqlText(txtTaxable1.Text) & "','" & SqlText(txtIGST1.Text) & "','" & SqlText(txtCGST1.Text) & "','" & SqlText(txtSGST1.Text) & "','" & SqlText(txtCess1.Text) & "')", False)
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3,C4,C5) values('" & SqlText(txtRate2.Text) & "','" & SqlText(txtTaxable2.Text) & "','" & SqlText(txtIGST2.Text) & "','" & SqlText(txtCGST2.Text) & "','" & SqlText(txtSGST2.Text) & "','" & SqlText(txtCess2.Text) & "')", False)
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3,C4,C5) values('" & SqlText(txtRate3.Text) & "','" & SqlText(txtTaxable3.Text) & "','" & SqlText(txtIGST3.Text) & "','" & SqlText(txtCGST3.Text) & "','" & SqlText(txtSGST3.Text) & "','" & SqlText(txtCess3.Text) & "')", False)
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3,C4,C5) values('" & SqlText(txtRate4.Text) & "','" & SqlText(txtTaxable4.Text) & "','" & SqlText(txtIGST4.Text) & "','" & SqlText(txtCGST4.Text) & "','" & SqlText(txtSGST4.Text) & "','" & SqlText(txtCess4.Text) & "')", False)
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3,C4,C5) values('" & SqlText(txtRate5.Text) & "','" & SqlText(txtTaxable5.Text) & "','" & SqlText(txtIGST5.Text) & "','" & SqlText(txtCGST5.Text) & "','" & SqlText(txtSGST5.Text) & "','" & SqlText(txtCess5.Text) & "')", False)
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3,C4,C5) values('" & SqlText(txtRate6.Text) & "','" & SqlText(txtTaxable6.Text) & "','" & SqlText(txtIGST6.Text) & "','" & SqlText(txtCGST6.Text) & "','" & SqlText(txtSGST6.Text) & "','" & SqlText(txtCess6.Text) & "')", False)

            ' Builds the report heading from the picker texts, for example "Period from <start> to
            ' <end>".
            Var1 = "Period from " & DtpDate1.Text & " to " & dtpDate2.Text & ""

            ' Prefixes the heading with the report type. If no radio button is checked, the
            ' heading keeps only the period.
            If rdoSales.Checked = True Then
                Var1 = "Sales - " & Var1
            ElseIf rdoPurchase.Checked = True Then
                Var1 = "Purchase - " & Var1
            ElseIf rdoCreditNote.Checked = True Then
                Var1 = "Credit Note - " & Var1
            ElseIf rdoDebitNote.Checked = True Then
                Var1 = "Debit Note - " & Var1

            End If

            ' The UPDATE has no WHERE clause, so every tblCompany row gets the firm details. FH1
            ' receives the heading, FH2 the GST total, FH3 the cess total, and FH4 the firm GSTIN.
            getSQLResultReports("Update tblCompany set FirmName='" & SqlText(FirmName) & "',FAddress1='" & SqlText(ModConnectivity.FAddress1) & "',FCity='" & SqlText(FirmCity) & "',FH1='" & SqlText(Var1) & "',FH2='" & SqlText(lblTotalGST.Text) & "',FH3='" & SqlText(lblTotalCess.Text) & "',FH4='" & SqlText(FGSTIN) & "'", False)

            ' CryGSTSummary001 is the report layout bound below, and frmReport hosts the viewer
            ' control CRV1.
            Dim rptReports As New CryGSTSummary001
            Dim FRM As New frmReport

            ' The first query lists two tables with no join condition, so it returns every company
            ' row paired with every report row. With a single company row that gives six rows, one
            ' per slab.
            strQuery1 = "SELECT * FROM tblCompany, tblReports "
            strQuery2 = "SELECT * FROM tblCompany"

            Dim ds As New DataSet()

            ' Loads the combined rows into the QryReports table of the dataset and the company row
            ' into QryCompany, both read through the reports connection.
            report1 = New OleDbDataAdapter(strQuery1, ModConnectivity.conSoftReports)
            report1.Fill(ds, "QryReports")
            report1.Dispose()

            report2 = New OleDbDataAdapter(strQuery2, ModConnectivity.conSoftReports)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()

            ds.Dispose()

            ' Binds the dataset to the report's first table and refreshes the viewer so it
            ' reflects the rows just written.
            rptReports.Database.Tables(0).SetDataSource(ds)
            FRM.CRV1.ReportSource = rptReports
            FRM.CRV1.RefreshReport()
            ' The viewer form is shown first and then printed, so the user sees the same report
            ' that goes to the printer.
            FRM.Show()
            FRM.CRV1.PrintReport()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the Sales group list when Sales is picked, applying the same Hide and No filtering
    ''' as form load when SecurityAlert is "Yes".
    ''' </summary>
    Private Sub rdoSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSales.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
            ' After the non-secure reload, the combo text is set back to Invoice.
            cboDetailsFrom.Text = "Invoice"
        End If
    End Sub

    ''' <summary>
    ''' Switches the list to Purchase groups. The text is reset to Invoice in both branches, so the
    ''' DF filter starts at Invoice.
    ''' </summary>
    Private Sub rdoPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPurchase.Click
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and Status<>'Hide'and Status<>'No'  order by Name ", "Name", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close'   order by Name ", "Name", "")

        End If
        cboDetailsFrom.Text = "Invoice"
    End Sub

    ''' <summary>
    ''' Opens the drop-down as soon as the combo gets focus, so the group list shows without an
    ''' extra click.
    ''' </summary>
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        cboDetailsFrom.DroppedDown = True
    End Sub


    ''' <summary>
    ''' Runs the shared Print routine, which reports on the figures currently on screen.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Print()
    End Sub
End Class
