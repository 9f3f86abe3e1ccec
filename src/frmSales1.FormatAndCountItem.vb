' Normalizes the sales form's numeric fields into fixed-decimal text, and runs small SQL lookups
' that fill invoice and count fields. The formatting routine rewrites each text box and
' module-level string value (rate, taxes, cess, discounts, finance and accessory charges) in
' place, so later arithmetic and display see a consistent number of decimals. The lookup routines
' share the form-level mytable and strQuery. They build SQL by doubling single quotes in the
' user's text, call getSQLResult, and read the first cell of the result into a text box or
' CreditBillQty.
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each non-empty value goes through CDec and is rewritten with Format. Each empty value
    ''' becomes "0.00". There is no Try here, so text CDec cannot parse raises an exception to the
    ''' caller, and fields after it stay unformatted.
    ''' </summary>
    Private Sub txtFormat()
        ' Example: "12.5" becomes "12.50" and "7" becomes "7.00". Format rounds extra places, so
        ' "3.456" becomes "3.46".
        If txtMrp.Text <> "" Then txtMrp.Text = Format(CDec(txtMrp.Text), "0.00") Else txtMrp.Text = "0.00"
        If txtRate.Text <> "" Then
            ' SalesRateDecimal sets the rate's precision: "4" gives four places, "3" gives three,
            ' and any other value gives two. With "3", "7.12345" becomes "7.123". An empty rate is
            ' always set to "0.00", whatever the setting.
            If SalesRateDecimal = "4" Then
                txtRate.Text = Format(CDec(txtRate.Text), "0.0000")
            ElseIf SalesRateDecimal = "3" Then
                txtRate.Text = Format(CDec(txtRate.Text), "0.000")
            Else
                txtRate.Text = Format(CDec(txtRate.Text), "0.00")
            End If
        Else : txtRate.Text = "0.00"
        End If
        If txtCst.Text <> "" Then txtCst.Text = Format(CDec(txtCst.Text), "0.00") Else txtCst.Text = "0.00"
        If txtExice.Text <> "" Then txtExice.Text = Format(CDec(txtExice.Text), "0.00") Else txtExice.Text = "0.00"
        If txtSurcharge.Text <> "" Then txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00") Else txtSurcharge.Text = "0.00"
        If txtAmount.Text <> "" Then txtAmount.Text = Format(CDec(txtAmount.Text), "0.00") Else txtAmount.Text = "0.00"
        ' Unlike the fields around it, an empty NetPurRate has no else branch and stays empty
        ' rather than becoming "0.00".
        If NetPurRate <> "" Then NetPurRate = Format(CDec(NetPurRate), "0.00")

        If txtSchemeDisc.Text <> "" Then txtSchemeDisc.Text = Format(CDec(txtSchemeDisc.Text), "0.00") Else txtSchemeDisc.Text = "0.00"
        If txtDisc.Text <> "" Then txtDisc.Text = Format(CDec(txtDisc.Text), "0.00") Else txtDisc.Text = "0.00"
        ' Running Format again on a value already written with "0.00" gives the same text, so this
        ' line and the two below it leave their fields as they are.
        If txtCst.Text <> "" Then txtCst.Text = Format(CDec(txtCst.Text), "0.00") Else txtCst.Text = "0.00"
        If txtSurcharge.Text <> "" Then txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00") Else txtSurcharge.Text = "0.00"
        If txtExice.Text <> "" Then txtExice.Text = Format(CDec(txtExice.Text), "0.00") Else txtExice.Text = "0.00"
        If txtTotal.Text <> "" Then txtTotal.Text = Format(CDec(txtTotal.Text), "0.00") Else txtTotal.Text = "0.00"

        If txtCstOn.Text <> "" Then txtCstOn.Text = Format(CDec(txtCstOn.Text), "0.00") Else txtCstOn.Text = "0.00"
        If txtCstAmount.Text <> "" Then txtCstAmount.Text = Format(CDec(txtCstAmount.Text), "0.00") Else txtCstAmount.Text = "0.00"
        If txtSurOn.Text <> "" Then txtSurOn.Text = Format(CDec(txtSurOn.Text), "0.00") Else txtSurOn.Text = "0.00"
        If txtSurAmount.Text <> "" Then txtSurAmount.Text = Format(CDec(txtSurAmount.Text), "0.00") Else txtSurAmount.Text = "0.00"
        If txtExiceOn.Text <> "" Then txtExiceOn.Text = Format(CDec(txtExiceOn.Text), "0.00") Else txtExiceOn.Text = "0.00"
        If txtExiceAmount.Text <> "" Then txtExiceAmount.Text = Format(CDec(txtExiceAmount.Text), "0.00") Else txtExiceAmount.Text = "0.00"

        If txtVatOn.Text <> "" Then txtVatOn.Text = Format(CDec(txtVatOn.Text), "0.00") Else txtVatOn.Text = "0.00"
        If txtVatAmount.Text <> "" Then txtVatAmount.Text = Format(CDec(txtVatAmount.Text), "0.00") Else txtVatAmount.Text = "0.00"

        If txtSplDiscOn.Text <> "" Then txtSplDiscOn.Text = Format(CDec(txtSplDiscOn.Text), "0.00") Else txtSplDiscOn.Text = "0.00"
        If txtSplDiscAmount.Text <> "" Then txtSplDiscAmount.Text = Format(CDec(txtSplDiscAmount.Text), "0.00") Else txtSplDiscAmount.Text = "0.00"
        If txtDiscPercent.Text <> "" Then txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00") Else txtDiscPercent.Text = "0.00"
        If txtDiscOn.Text <> "" Then txtDiscOn.Text = Format(CDec(txtDiscOn.Text), "0.00") Else txtDiscOn.Text = "0.00"
        If txtDiscAmount.Text <> "" Then txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00") Else txtDiscAmount.Text = "0.00"

        If txtLessAmount.Text <> "" Then txtLessAmount.Text = Format(CDec(txtLessAmount.Text), "0.00") Else txtLessAmount.Text = "0.00"
        If txtAddAmount.Text <> "" Then txtAddAmount.Text = Format(CDec(txtAddAmount.Text), "0.00") Else txtAddAmount.Text = "0.00"
        If txtPayableAmount.Text <> "" Then txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00") Else txtPayableAmount.Text = "0.00"

        If IsNumeric(txtFree.Text) AndAlso CDec(txtFree.Text) = 0 Then
            Plus = ""
        ElseIf txtFree.Text <> "" Then
            Plus = "+"
        End If

        ' Replacement and free quantities default to the integer "0", not "0.00", because they are
        ' counts and are not formatted as money.
        If txtRpl.Text = "" Then txtRpl.Text = "0"
        If txtFree.Text = "" Then txtFree.Text = "0"

        ' These cess values are module-level strings, not controls. They follow the same rule:
        ' empty becomes "0.00", anything else is parsed and formatted to two places.
        If Cess <> "" Then Cess = Format(CDec(Cess), "0.00") Else Cess = "0.00"
        If CessOn <> "" Then CessOn = Format(CDec(CessOn), "0.00") Else CessOn = "0.00"
        If CessValue <> "" Then CessValue = Format(CDec(CessValue), "0.00") Else CessValue = "0.00"
        If CessOnAmt <> "" Then CessOnAmt = Format(CDec(CessOnAmt), "0.00") Else CessOnAmt = "0.00"
        If CessAmt <> "" Then CessAmt = Format(CDec(CessAmt), "0.00") Else CessAmt = "0.00"

        If Cess2 <> "" Then Cess2 = Format(CDec(Cess2), "0.00") Else Cess2 = "0.00"
        If Cess2On <> "" Then Cess2On = Format(CDec(Cess2On), "0.00") Else Cess2On = "0.00"
        If Cess2Value <> "" Then Cess2Value = Format(CDec(Cess2Value), "0.00") Else Cess2Value = "0.00"
        If Cess2OnAmt <> "" Then Cess2OnAmt = Format(CDec(Cess2OnAmt), "0.00") Else Cess2OnAmt = "0.00"
        If Cess2Amt <> "" Then Cess2Amt = Format(CDec(Cess2Amt), "0.00") Else Cess2Amt = "0.00"

        ' Only the on-screen cess total is formatted here. The per-level cess strings above are
        ' not summed into it.
        If txtCessAmt.Text <> "" Then txtCessAmt.Text = Format(CDec(txtCessAmt.Text), "0.00") Else txtCessAmt.Text = "0.00"

        ' Finance, commission, insurance and accessory fields use the same two-place rule. A
        ' non-numeric entry in any of them throws, as above.
        If txtFinanceAmount.Text <> "" Then txtFinanceAmount.Text = Format(CDec(txtFinanceAmount.Text), "0.00") Else txtFinanceAmount.Text = "0.00"
        If txtDOAmount.Text <> "" Then txtDOAmount.Text = Format(CDec(txtDOAmount.Text), "0.00") Else txtDOAmount.Text = "0.00"
        If txtDOPercentage.Text <> "" Then txtDOPercentage.Text = Format(CDec(txtDOPercentage.Text), "0.00") Else txtDOPercentage.Text = "0.00"
        If txtDOCommission.Text <> "" Then txtDOCommission.Text = Format(CDec(txtDOCommission.Text), "0.00") Else txtDOCommission.Text = "0.00"
        If txtDOPayoutValue.Text <> "" Then txtDOPayoutValue.Text = Format(CDec(txtDOPayoutValue.Text), "0.00") Else txtDOPayoutValue.Text = "0.00"
        If txtPremium.Text <> "" Then txtPremium.Text = Format(CDec(txtPremium.Text), "0.00") Else txtPremium.Text = "0.00"
        If txtOD.Text <> "" Then txtOD.Text = Format(CDec(txtOD.Text), "0.00") Else txtOD.Text = "0.00"
        If txtInsuranceCommission.Text <> "" Then txtInsuranceCommission.Text = Format(CDec(txtInsuranceCommission.Text), "0.00") Else txtInsuranceCommission.Text = "0.00"

        If txtShield.Text <> "" Then txtShield.Text = Format(CDec(txtShield.Text), "0.00") Else txtShield.Text = "0.00"
        If txtTaflon.Text <> "" Then txtTaflon.Text = Format(CDec(txtTaflon.Text), "0.00") Else txtTaflon.Text = "0.00"
        If txtRemodling.Text <> "" Then txtRemodling.Text = Format(CDec(txtRemodling.Text), "0.00") Else txtRemodling.Text = "0.00"
        If txtPaidAccessories.Text <> "" Then txtPaidAccessories.Text = Format(CDec(txtPaidAccessories.Text), "0.00") Else txtPaidAccessories.Text = "0.00"
        If txtFreeAccessories.Text <> "" Then txtFreeAccessories.Text = Format(CDec(txtFreeAccessories.Text), "0.00") Else txtFreeAccessories.Text = "0.00"

        If txtRegistration.Text <> "" Then txtRegistration.Text = Format(CDec(txtRegistration.Text), "0.00") Else txtRegistration.Text = "0.00"
        If txtLoyalti.Text <> "" Then txtLoyalti.Text = Format(CDec(txtLoyalti.Text), "0.00") Else txtLoyalti.Text = "0.00"

        If txtExchange.Text <> "" Then txtExchange.Text = Format(CDec(txtExchange.Text), "0.00") Else txtExchange.Text = "0.00"
        If txtTCS.Text <> "" Then txtTCS.Text = Format(CDec(txtTCS.Text), "0.00") Else txtTCS.Text = "0.00"
        If txtRSA.Text <> "" Then txtRSA.Text = Format(CDec(txtRSA.Text), "0.00") Else txtRSA.Text = "0.00"

    End Sub
    ''' <summary>
    ''' Puts the highest invoice number for the selected source into txtInvNo. Quotes in
    ''' cboDetailsFrom are doubled, so "O'Neil" is sent as 'O''Neil'. If no rows match, Max returns
    ''' NULL and the box ends up blank.
    ''' </summary>
    Private Sub MoveLast()
        mytable = getSQLResult("Select Max(InvNo) from tblSalesMaster where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        txtInvNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub
    ''' <summary>
    ''' Works the same way as MoveLast, but uses Min to get the first invoice number for the
    ''' selected source.
    ''' </summary>
    Private Sub MoveFirst()
        mytable = getSQLResult("Select Min(InvNo) from tblSalesMaster where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        txtInvNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub
    ''' <summary>
    ''' Counts the account's dues rows still marked FullPaid = 'N' and stores the number as text in
    ''' CreditBillQty. A query error is shown in a message box and leaves CreditBillQty unchanged.
    ''' </summary>
    Private Sub CountCreditBillQty()
        Try
            strQuery = "select count(*) from tblDuesMaster where AccountNo ='" & Replace(txtAccountNo.Text, "'", "''") & "' and FullPaid  = 'N'  "
            mytable = getSQLResult(strQuery, False)
            CreditBillQty = CStr(mytable.Rows(0).Item(0))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the detail rows for the invoice number in txtInvNo and shows the count in txtItems.
    ''' The filter uses InvNo only, with no DetailsFrom condition, so matching lines from every
    ''' source are counted. On an error, a message box appears and txtItems is left as it was.
    ''' </summary>
    Private Sub CountItem()
        Try
            strQuery = "select count(*) from tblSalesDetails where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "'  "
            mytable = getSQLResult(strQuery, False)
            txtItems.Text = CStr(mytable.Rows(0).Item(0))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
