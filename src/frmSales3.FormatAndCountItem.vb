' Brings the sales form's numeric text boxes and cess variables into fixed decimal form, and loads
' invoice numbers and counts from the database. txtFormat rewrites each field in place. Non-empty
' text is parsed with CDec and re-rendered with a fixed pattern, and empty text becomes a zero
' string, so later code that reads these fields sees a uniform shape. MoveFirst and MoveLast put a
' boundary invoice number into txtInvNo. CountItem and CountCreditBillQty run count queries keyed
' on txtInvNo and txtAccountNo. All four query methods reuse the form-level mytable as the result
' holder from getSQLResult, and CountItem counts for whatever invoice txtInvNo holds when it runs.
Imports System.Drawing.Printing
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites every amount field on the form as text with a fixed number of decimals. It has no
    ''' Try block, so a field holding non-numeric text makes CDec throw and stops the remaining
    ''' fields from being formatted. The exception goes back to the caller.
    ''' </summary>
    Private Sub txtFormat()
        If txtMrp.Text <> "" Then
            ' Format with "0.00" pads and rounds to two places, so "7" becomes "7.00" and "12.3"
            ' becomes "12.30". The decimal separator follows the current culture.
            txtMrp.Text = Format(CDec(txtMrp.Text), "0.00")
        Else
            txtMrp.Text = "0.00"
        End If
        If txtRate.Text <> "" Then
            ' SalesRateDecimal is compared as a string, so only "4" and "3" widen the rate. Any
            ' other value, including an empty one, falls to two places. For example, with "4" a
            ' rate of 12.5 becomes "12.5000".
            If SalesRateDecimal = "4" Then
                txtRate.Text = Format(CDec(txtRate.Text), "0.0000")
            ElseIf SalesRateDecimal = "3" Then
                txtRate.Text = Format(CDec(txtRate.Text), "0.000")
            Else
                txtRate.Text = Format(CDec(txtRate.Text), "0.00")
            End If
        Else
            ' An empty rate always gets two decimals, even when SalesRateDecimal asks for three or
            ' four.
            txtRate.Text = "0.00"
        End If
        If txtCst.Text <> "" Then
            txtCst.Text = Format(CDec(txtCst.Text), "0.00")
        Else
            txtCst.Text = "0.00"
        End If
        If txtExice.Text <> "" Then
            txtExice.Text = Format(CDec(txtExice.Text), "0.00")
        Else
            txtExice.Text = "0.00"
        End If
        If txtSurcharge.Text <> "" Then
            txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
        Else
            txtSurcharge.Text = "0.00"
        End If
        If txtAmount.Text <> "" Then
            txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")
        Else
            txtAmount.Text = "0.00"
        End If
        ' NetPurRate is a form-level string, not a text box. Unlike the other fields, an empty
        ' value is left empty here rather than set to "0.00".
        If NetPurRate <> "" Then
            NetPurRate = Format(CDec(NetPurRate), "0.00")
        End If
        If txtSchemeDisc.Text <> "" Then
            txtSchemeDisc.Text = Format(CDec(txtSchemeDisc.Text), "0.00")
        Else
            txtSchemeDisc.Text = "0.00"
        End If
        If txtDisc.Text <> "" Then
            txtDisc.Text = Format(CDec(txtDisc.Text), "0.00")
        Else
            txtDisc.Text = "0.00"
        End If
        ' txtCst, txtSurcharge and txtExice were already formatted above. Formatting "0.00" text
        ' again yields the same text, so these repeats do not change the result.
        If txtCst.Text <> "" Then
            txtCst.Text = Format(CDec(txtCst.Text), "0.00")
        Else
            txtCst.Text = "0.00"
        End If
        If txtSurcharge.Text <> "" Then
            txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
        Else
            txtSurcharge.Text = "0.00"
        End If
        If txtExice.Text <> "" Then
            txtExice.Text = Format(CDec(txtExice.Text), "0.00")
        Else
            txtExice.Text = "0.00"
        End If
        If txtTotal.Text <> "" Then
            txtTotal.Text = Format(CDec(txtTotal.Text), "0.00")
        Else
            txtTotal.Text = "0.00"
        End If
        If txtCstOn.Text <> "" Then
            txtCstOn.Text = Format(CDec(txtCstOn.Text), "0.00")
        Else
            txtCstOn.Text = "0.00"
        End If
        If txtCstAmount.Text <> "" Then
            txtCstAmount.Text = Format(CDec(txtCstAmount.Text), "0.00")
        Else
            txtCstAmount.Text = "0.00"
        End If
        If txtSurOn.Text <> "" Then
            txtSurOn.Text = Format(CDec(txtSurOn.Text), "0.00")
        Else
            txtSurOn.Text = "0.00"
        End If
        If txtSurAmount.Text <> "" Then
            txtSurAmount.Text = Format(CDec(txtSurAmount.Text), "0.00")
        Else
            txtSurAmount.Text = "0.00"
        End If
        If txtExiceOn.Text <> "" Then
            txtExiceOn.Text = Format(CDec(txtExiceOn.Text), "0.00")
        Else
            txtExiceOn.Text = "0.00"
        End If
        If txtExiceAmount.Text <> "" Then
            txtExiceAmount.Text = Format(CDec(txtExiceAmount.Text), "0.00")
        Else
            txtExiceAmount.Text = "0.00"
        End If
        If txtVatOn.Text <> "" Then
            txtVatOn.Text = Format(CDec(txtVatOn.Text), "0.00")
        Else
            txtVatOn.Text = "0.00"
        End If
        If txtVatAmount.Text <> "" Then
            txtVatAmount.Text = Format(CDec(txtVatAmount.Text), "0.00")
        Else
            txtVatAmount.Text = "0.00"
        End If
        If txtSplDiscOn.Text <> "" Then
            txtSplDiscOn.Text = Format(CDec(txtSplDiscOn.Text), "0.00")
        Else
            txtSplDiscOn.Text = "0.00"
        End If
        If txtSplDiscAmount.Text <> "" Then
            txtSplDiscAmount.Text = Format(CDec(txtSplDiscAmount.Text), "0.00")
        Else
            txtSplDiscAmount.Text = "0.00"
        End If
        If txtDiscPercent.Text <> "" Then
            txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
        Else
            txtDiscPercent.Text = "0.00"
        End If
        If txtDiscOn.Text <> "" Then
            txtDiscOn.Text = Format(CDec(txtDiscOn.Text), "0.00")
        Else
            txtDiscOn.Text = "0.00"
        End If
        If txtDiscAmount.Text <> "" Then
            txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
        Else
            txtDiscAmount.Text = "0.00"
        End If
        If txtLessAmount.Text <> "" Then
            txtLessAmount.Text = Format(CDec(txtLessAmount.Text), "0.00")
        Else
            txtLessAmount.Text = "0.00"
        End If
        If txtAddAmount.Text <> "" Then
            txtAddAmount.Text = Format(CDec(txtAddAmount.Text), "0.00")
        Else
            txtAddAmount.Text = "0.00"
        End If
        If txtPayableAmount.Text <> "" Then
            txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")
        Else
            txtPayableAmount.Text = "0.00"
        End If
        ' Plus becomes "" for a numeric zero free quantity and "+" for any other non-empty text,
        ' including non-numeric text. This check runs before txtFree is defaulted below, so an
        ' empty txtFree leaves Plus as it was before the call.
        If IsNumeric(txtFree.Text) AndAlso CDec(txtFree.Text) = 0 Then
            Plus = ""
        ElseIf txtFree.Text <> "" Then
            Plus = "+"
        End If
        ' Unlike the amount fields, txtRpl and txtFree default to "0" with no decimals. When they
        ' are non-empty they are not reformatted at all.
        If txtRpl.Text = "" Then
            txtRpl.Text = "0"
        End If
        If txtFree.Text = "" Then
            txtFree.Text = "0"
        End If
        ' Cess and the fields that follow through Cess2Amt are form-level strings, not controls.
        ' They get the same rule: parse and render with two decimals, or "0.00" when empty.
        If Cess <> "" Then
            Cess = Format(CDec(Cess), "0.00")
        Else
            Cess = "0.00"
        End If
        If CessOn <> "" Then
            CessOn = Format(CDec(CessOn), "0.00")
        Else
            CessOn = "0.00"
        End If
        If CessValue <> "" Then
            CessValue = Format(CDec(CessValue), "0.00")
        Else
            CessValue = "0.00"
        End If
        If CessOnAmt <> "" Then
            CessOnAmt = Format(CDec(CessOnAmt), "0.00")
        Else
            CessOnAmt = "0.00"
        End If
        If CessAmt <> "" Then
            CessAmt = Format(CDec(CessAmt), "0.00")
        Else
            CessAmt = "0.00"
        End If
        If Cess2 <> "" Then
            Cess2 = Format(CDec(Cess2), "0.00")
        Else
            Cess2 = "0.00"
        End If
        If Cess2On <> "" Then
            Cess2On = Format(CDec(Cess2On), "0.00")
        Else
            Cess2On = "0.00"
        End If
        If Cess2Value <> "" Then
            Cess2Value = Format(CDec(Cess2Value), "0.00")
        Else
            Cess2Value = "0.00"
        End If
        If Cess2OnAmt <> "" Then
            Cess2OnAmt = Format(CDec(Cess2OnAmt), "0.00")
        Else
            Cess2OnAmt = "0.00"
        End If
        If Cess2Amt <> "" Then
            Cess2Amt = Format(CDec(Cess2Amt), "0.00")
        Else
            Cess2Amt = "0.00"
        End If
        ' From here to the end, each text box follows the same empty-to-"0.00" or reformat rule.
        ' This includes the finance, DO, insurance, accessory, exchange, TCS and RSA fields.
        If txtCessAmt.Text <> "" Then
            txtCessAmt.Text = Format(CDec(txtCessAmt.Text), "0.00")
        Else
            txtCessAmt.Text = "0.00"
        End If
        If txtFinanceAmount.Text <> "" Then
            txtFinanceAmount.Text = Format(CDec(txtFinanceAmount.Text), "0.00")
        Else
            txtFinanceAmount.Text = "0.00"
        End If
        If txtDOAmount.Text <> "" Then
            txtDOAmount.Text = Format(CDec(txtDOAmount.Text), "0.00")
        Else
            txtDOAmount.Text = "0.00"
        End If
        If txtDOPercentage.Text <> "" Then
            txtDOPercentage.Text = Format(CDec(txtDOPercentage.Text), "0.00")
        Else
            txtDOPercentage.Text = "0.00"
        End If
        If txtDOCommission.Text <> "" Then
            txtDOCommission.Text = Format(CDec(txtDOCommission.Text), "0.00")
        Else
            txtDOCommission.Text = "0.00"
        End If
        If txtDOPayoutValue.Text <> "" Then
            txtDOPayoutValue.Text = Format(CDec(txtDOPayoutValue.Text), "0.00")
        Else
            txtDOPayoutValue.Text = "0.00"
        End If
        If txtPremium.Text <> "" Then
            txtPremium.Text = Format(CDec(txtPremium.Text), "0.00")
        Else
            txtPremium.Text = "0.00"
        End If
        If txtOD.Text <> "" Then
            txtOD.Text = Format(CDec(txtOD.Text), "0.00")
        Else
            txtOD.Text = "0.00"
        End If
        If txtInsuranceCommission.Text <> "" Then
            txtInsuranceCommission.Text = Format(CDec(txtInsuranceCommission.Text), "0.00")
        Else
            txtInsuranceCommission.Text = "0.00"
        End If
        If txtShield.Text <> "" Then
            txtShield.Text = Format(CDec(txtShield.Text), "0.00")
        Else
            txtShield.Text = "0.00"
        End If
        If txtTaflon.Text <> "" Then
            txtTaflon.Text = Format(CDec(txtTaflon.Text), "0.00")
        Else
            txtTaflon.Text = "0.00"
        End If
        If txtRemodling.Text <> "" Then
            txtRemodling.Text = Format(CDec(txtRemodling.Text), "0.00")
        Else
            txtRemodling.Text = "0.00"
        End If
        If txtPaidAccessories.Text <> "" Then
            txtPaidAccessories.Text = Format(CDec(txtPaidAccessories.Text), "0.00")
        Else
            txtPaidAccessories.Text = "0.00"
        End If
        If txtFreeAccessories.Text <> "" Then
            txtFreeAccessories.Text = Format(CDec(txtFreeAccessories.Text), "0.00")
        Else
            txtFreeAccessories.Text = "0.00"
        End If
        If txtRegistration.Text <> "" Then
            txtRegistration.Text = Format(CDec(txtRegistration.Text), "0.00")
        Else
            txtRegistration.Text = "0.00"
        End If
        If txtLoyalti.Text <> "" Then
            txtLoyalti.Text = Format(CDec(txtLoyalti.Text), "0.00")
        Else
            txtLoyalti.Text = "0.00"
        End If
        If txtExchange.Text <> "" Then
            txtExchange.Text = Format(CDec(txtExchange.Text), "0.00")
        Else
            txtExchange.Text = "0.00"
        End If
        If txtTCS.Text <> "" Then
            txtTCS.Text = Format(CDec(txtTCS.Text), "0.00")
        Else
            txtTCS.Text = "0.00"
        End If
        If txtRSA.Text <> "" Then
            txtRSA.Text = Format(CDec(txtRSA.Text), "0.00")
        Else
            txtRSA.Text = "0.00"
        End If
    End Sub
    ''' <summary>
    ''' Loads the highest InvNo for the source chosen in cboDetailsFrom. Single quotes in the combo
    ''' text are doubled so that the text can sit inside the SQL literal.
    ''' </summary>
    Private Sub MoveLast()
        mytable = getSQLResult("Select Max(InvNo) from tblSalesMaster3 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        ' An aggregate query returns one row even when nothing matches. In that case the cell is
        ' DBNull, whose ToString gives an empty string, so txtInvNo ends up blank. There is no Try
        ' block, so a query failure goes to the caller.
        txtInvNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub
    ''' <summary>
    ''' Mirrors MoveLast but takes Min(InvNo), so it selects the first invoice for the same
    ''' DetailsFrom filter.
    ''' </summary>
    Private Sub MoveFirst()
        mytable = getSQLResult("Select Min(InvNo) from tblSalesMaster3 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        txtInvNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub
    ''' <summary>
    ''' Counts the dues rows for the current account whose FullPaid flag is 'N' and stores the count
    ''' as text in CreditBillQty.
    ''' </summary>
    Private Sub CountCreditBillQty()
        Try
            strQuery = "select count(*) from tblDuesMaster where AccountNo ='" & Replace(txtAccountNo.Text, "'", "''") & "' and FullPaid  = 'N'  "
            mytable = getSQLResult(strQuery, False)
            ' count(*) always returns one non-null row, so Rows(0) exists whenever the query
            ' succeeds. On any exception the message is shown and CreditBillQty keeps its previous
            ' value.
            CreditBillQty = CStr(mytable.Rows(0).Item(0))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Counts the detail rows for the invoice number in txtInvNo and shows the count in txtItems.
    ''' The number is matched as a quoted string with quotes doubled. If txtInvNo is blank, the
    ''' query matches only rows whose InvNo equals that text.
    ''' </summary>
    Private Sub CountItem()
        Try
            strQuery = "select count(*) from tblSalesDetails3 where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "'  "
            mytable = getSQLResult(strQuery, False)
            ' On failure the message box is shown and txtItems keeps whatever it held before, so a
            ' stale count can remain on screen.
            txtItems.Text = CStr(mytable.Rows(0).Item(0))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
