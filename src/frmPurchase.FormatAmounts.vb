' Normalizes the purchase form's amount fields and several form-level string values to fixed
' decimal text, and reads purchase numbers and item counts from the database. txtFormat turns each
' empty value into zero and rewrites each non-empty one as decimal text, using two places
' everywhere except the rate, whose places come from ModFunction.PurchaseRateDecimal. MoveLast and
' MoveFirst put the highest or lowest PurNo for the selected cboDF value into txtPurNo. CountItem
' then counts detail rows for whatever txtPurNo holds, so it must run after txtPurNo is set. The
' three query methods share the form's mytable field, and each call overwrites the result of the
' previous one.
Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Most values follow one rule: empty text becomes "0.00", and any other text is parsed with
    ''' CDec and rewritten with Format "0.00". For example, "12.5" becomes "12.50" and "3.456"
    ''' rounds to "3.46". CDec raises an exception on text it cannot parse as a decimal, and this
    ''' method does not catch it, so the exception goes to the caller. The branches do not depend on
    ''' each other, so their order only matters where the Plus check below reads txtFree.
    ''' </summary>
    Private Sub txtFormat()
        If (txtMrp.Text <> "") Then
            txtMrp.Text = Format(CDec(txtMrp.Text), "0.00")
        Else
            txtMrp.Text = "0.00"
        End If
        ' The setting is compared as the string "4", and any other value, including empty, falls
        ' back to two places. For example, "12.3456" stays "12.3456" when the setting is "4" but
        ' becomes "12.35" otherwise.
        If (ModFunction.PurchaseRateDecimal = "4") Then
            If (txtRate.Text <> "") Then
                txtRate.Text = Format(CDec(txtRate.Text), "0.0000")
            Else
                txtRate.Text = "0.0000"
            End If
        Else
            If (txtRate.Text <> "") Then
                txtRate.Text = Format(CDec(txtRate.Text), "0.00")
            Else
                txtRate.Text = "0.00"
            End If
        End If

        If (txtDisc.Text <> "") Then
            txtDisc.Text = Format(CDec(txtDisc.Text), "0.00")
        Else
            txtDisc.Text = "0.00"
        End If
        If (txtCst.Text <> "") Then
            txtCst.Text = Format(CDec(txtCst.Text), "0.00")
        Else
            txtCst.Text = "0.00"
        End If
        If (txtSurcharge.Text <> "") Then
            txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
        Else
            txtSurcharge.Text = "0.00"
        End If
        If (txtExice.Text <> "") Then
            txtExice.Text = Format(CDec(txtExice.Text), "0.00")
        Else
            txtExice.Text = "0.00"
        End If
        If (txtTotal.Text <> "") Then
            txtTotal.Text = Format(CDec(txtTotal.Text), "0.00")
        Else
            txtTotal.Text = "0.00"
        End If

        If (txtCstOn.Text <> "") Then
            txtCstOn.Text = Format(CDec(txtCstOn.Text), "0.00")
        Else
            txtCstOn.Text = "0.00"
        End If
        If (txtCstAmount.Text <> "") Then
            txtCstAmount.Text = Format(CDec(txtCstAmount.Text), "0.00")
        Else
            txtCstAmount.Text = "0.00"
        End If

        If (txtSurOn.Text <> "") Then
            txtSurOn.Text = Format(CDec(txtSurOn.Text), "0.00")
        Else
            txtSurOn.Text = "0.00"
        End If
        If (txtSurAmount.Text <> "") Then
            txtSurAmount.Text = Format(CDec(txtSurAmount.Text), "0.00")
        Else
            txtSurAmount.Text = "0.00"
        End If

        If (txtExiceOn.Text <> "") Then
            txtExiceOn.Text = Format(CDec(txtExiceOn.Text), "0.00")
        Else
            txtExiceOn.Text = "0.00"
        End If
        If (txtExiceAmount.Text <> "") Then
            txtExiceAmount.Text = Format(CDec(txtExiceAmount.Text), "0.00")
        Else
            txtExiceAmount.Text = "0.00"
        End If

        If (txtVatOn.Text <> "") Then
            txtVatOn.Text = Format(CDec(txtVatOn.Text), "0.00")
        Else
            txtVatOn.Text = "0.00"
        End If
        If (txtVatAmount.Text <> "") Then
            txtVatAmount.Text = Format(CDec(txtVatAmount.Text), "0.00")
        Else
            txtVatAmount.Text = "0.00"
        End If

        If (txtSplDiscOn.Text <> "") Then
            txtSplDiscOn.Text = Format(CDec(txtSplDiscOn.Text), "0.00")
        Else
            txtSplDiscOn.Text = "0.00"
        End If
        If (txtSplDiscAmount.Text <> "") Then
            txtSplDiscAmount.Text = Format(CDec(txtSplDiscAmount.Text), "0.00")
        Else
            txtSplDiscAmount.Text = "0.00"
        End If
        If (txtDiscPercent.Text <> "") Then
            txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
        Else
            txtDiscPercent.Text = "0.00"
        End If
        If (txtDiscOn.Text <> "") Then
            txtDiscOn.Text = Format(CDec(txtDiscOn.Text), "0.00")
        Else
            txtDiscOn.Text = "0.00"
        End If

        If (txtDiscAmount.Text <> "") Then
            txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
        Else
            txtDiscAmount.Text = "0.00"
        End If

        If (txtLessAmount.Text <> "") Then
            txtLessAmount.Text = Format(CDec(txtLessAmount.Text), "0.00")
        Else
            txtLessAmount.Text = "0.00"
        End If
        If (txtAddAmount.Text <> "") Then
            txtAddAmount.Text = Format(CDec(txtAddAmount.Text), "0.00")
        Else
            txtAddAmount.Text = "0.00"
        End If
        If (txtPayableAmount.Text <> "") Then
            txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")
        Else
            txtPayableAmount.Text = "0.00"
        End If

        ' These are string values held by the form rather than text boxes. They get the same
        ' empty-to-"0.00" and two-decimal rule, so later code that reads them always finds
        ' parseable two-place text.
        If (CstOn <> "") Then
            CstOn = Format(CDec(CstOn), "0.00")
        Else
            CstOn = "0.00"
        End If
        If (CstValue <> "") Then
            CstValue = Format(CDec(CstValue), "0.00")
        Else
            CstValue = "0.00"
        End If
        If (SurchargeOn <> "") Then
            SurchargeOn = Format(CDec(SurchargeOn), "0.00")
        Else
            SurchargeOn = "0.00"
        End If
        If (SurchargeValue <> "") Then
            SurchargeValue = Format(CDec(SurchargeValue), "0.00")
        Else
            SurchargeValue = "0.00"
        End If
        If (ExiceOn <> "") Then
            ExiceOn = Format(CDec(ExiceOn), "0.00")
        Else
            ExiceOn = "0.00"
        End If
        If (ExiceValue <> "") Then
            ExiceValue = Format(CDec(ExiceValue), "0.00")
        Else
            ExiceValue = "0.00"
        End If
        If (VatOn <> "") Then
            VatOn = Format(CDec(VatOn), "0.00")
        Else
            VatOn = "0.00"
        End If
        If (VatValue <> "") Then
            VatValue = Format(CDec(VatValue), "0.00")
        Else
            VatValue = "0.00"
        End If

        If (DiscValue <> "") Then
            DiscValue = Format(CDec(DiscValue), "0.00")
        Else
            DiscValue = "0.00"
        End If

        If (SplDiscOn <> "") Then
            SplDiscOn = Format(CDec(SplDiscOn), "0.00")
        Else
            SplDiscOn = "0.00"
        End If
        If (SplDiscValue <> "") Then
            SplDiscValue = Format(CDec(SplDiscValue), "0.00")
        Else
            SplDiscValue = "0.00"
        End If
        ' FlatRate is formatted here, separately from txtFlatRate below, so the string value and
        ' the text box are normalized independently.
        If (FlatRate <> "") Then
            FlatRate = Format(CDec(FlatRate), "0.00")
        Else
            FlatRate = "0.00"
        End If

        If (RoundOff <> "") Then
            RoundOff = Format(CDec(RoundOff), "0.00")
        Else
            RoundOff = "0.00"
        End If

        ' This group tests for empty text first rather than non-empty, but each field gets the
        ' same result as the fields above: "0.00" when empty, two-decimal text otherwise.
        If (txtSRateA.Text = "") Then
            txtSRateA.Text = "0.00"
        Else
            txtSRateA.Text = Format(CDec(txtSRateA.Text), "0.00")
        End If
        If (txtSRateB.Text = "") Then
            txtSRateB.Text = "0.00"
        Else
            txtSRateB.Text = Format(CDec(txtSRateB.Text), "0.00")
        End If

        If (txtSRateC.Text = "") Then
            txtSRateC.Text = "0.00"
        Else
            txtSRateC.Text = Format(CDec(txtSRateC.Text), "0.00")
        End If
        If (txtSCst.Text = "") Then
            txtSCst.Text = "0.00"
        Else
            txtSCst.Text = Format(CDec(txtSCst.Text), "0.00")
        End If
        If (txtSSurcharge.Text = "") Then
            txtSSurcharge.Text = "0.00"
        Else
            txtSSurcharge.Text = Format(CDec(txtSSurcharge.Text), "0.00")
        End If

        If (txtSExice.Text = "") Then
            txtSExice.Text = "0.00"
        Else
            txtSExice.Text = Format(CDec(txtSExice.Text), "0.00")
        End If

        If (txtMarzine.Text = "") Then
            txtMarzine.Text = "0.00"
        Else
            txtMarzine.Text = Format(CDec(txtMarzine.Text), "0.00")
        End If

        If (txtFlatRate.Text = "") Then
            txtFlatRate.Text = "0.00"
        Else
            txtFlatRate.Text = Format(CDec(txtFlatRate.Text), "0.00")
        End If

        If (txtSDisc.Text = "") Then
            txtSDisc.Text = "0.00"
        Else
            txtSDisc.Text = Format(CDec(txtSDisc.Text), "0.00")
        End If

        ' Any non-empty, non-zero text in txtFree sets Plus to "+". This check runs before
        ' txtFree is defaulted to "0" below, so an empty field does not set Plus. When the field
        ' is empty or zero, Plus is cleared.
        If (txtFree.Text <> "" AndAlso Val(txtFree.Text) <> 0) Then
            Plus = "+"
        Else
            Plus = ""
        End If

        ' txtRpl and txtFree default to "0" with no decimal places, and non-empty values are left
        ' exactly as typed, not reformatted. txtFree is defaulted only after the Plus check above
        ' has read it.
        If (txtRpl.Text = "") Then
            txtRpl.Text = "0"
        End If
        If (txtFree.Text = "") Then
            txtFree.Text = "0"
        End If

        ' Both cess groups, Cess and Cess2 with their On, Value, OnAmt and Amt values, use the
        ' two-decimal rule. A value that is already formatted passes through unchanged, for
        ' example "5.00" stays "5.00".
        If (Cess <> "") Then
            Cess = Format(CDec(Cess), "0.00")
        Else
            Cess = "0.00"
        End If
        If (CessOn <> "") Then
            CessOn = Format(CDec(CessOn), "0.00")
        Else
            CessOn = "0.00"
        End If
        If (CessValue <> "") Then
            CessValue = Format(CDec(CessValue), "0.00")
        Else
            CessValue = "0.00"
        End If

        If (CessOnAmt <> "") Then
            CessOnAmt = Format(CDec(CessOnAmt), "0.00")
        Else
            CessOnAmt = "0.00"
        End If
        If (CessAmt <> "") Then
            CessAmt = Format(CDec(CessAmt), "0.00")
        Else
            CessAmt = "0.00"
        End If

        If (Cess2 <> "") Then
            Cess2 = Format(CDec(Cess2), "0.00")
        Else
            Cess2 = "0.00"
        End If
        If (Cess2On <> "") Then
            Cess2On = Format(CDec(Cess2On), "0.00")
        Else
            Cess2On = "0.00"
        End If
        If (Cess2Value <> "") Then
            Cess2Value = Format(CDec(Cess2Value), "0.00")
        Else
            Cess2Value = "0.00"
        End If

        If (Cess2OnAmt <> "") Then
            Cess2OnAmt = Format(CDec(Cess2OnAmt), "0.00")
        Else
            Cess2OnAmt = "0.00"
        End If

        If (Cess2Amt <> "") Then
            Cess2Amt = Format(CDec(Cess2Amt), "0.00")
        Else
            Cess2Amt = "0.00"
        End If

        If (txtCessAmt.Text <> "") Then
            txtCessAmt.Text = Format(CDec(txtCessAmt.Text), "0.00")
        Else
            txtCessAmt.Text = "0.00"
        End If

        ' txtCB and NetRateWithoutGST only get a "0" default when empty. Non-empty values are left
        ' as they are, so they may hold any number of decimal places.
        If (txtCB.Text = "") Then
            txtCB.Text = "0"
        End If

        If (NetRateWithoutGST = "") Then
            NetRateWithoutGST = "0"
        End If

    End Sub

    ''' <summary>
    ''' Doubling single quotes keeps cboDF's text inside the SQL string literal. An aggregate query
    ''' with no GROUP BY returns exactly one row, so Rows(0) exists even when no purchase matches.
    ''' In that case Max yields NULL, DBNull's ToString gives an empty string, and txtPurNo ends up
    ''' blank. The returned value is the same text just written to txtPurNo.
    ''' </summary>
    Private Function MoveLast() As String
        mytable = ModFunction.getSQLResult("Select Max(PurNo) from tblPurchaseMaster where DF= '" + cboDF.Text.Replace("'", "''") + "' ", False)
        txtPurNo.Text = mytable.Rows(0).Item(0).ToString
        Return txtPurNo.Text
    End Function

    ''' <summary>
    ''' This mirrors MoveLast but uses Min, so it returns the lowest PurNo for the selected cboDF
    ''' value. It also leaves txtPurNo blank when no rows match. Neither method catches database
    ''' errors, so exceptions reach the caller.
    ''' </summary>
    Private Function MoveFirst() As String
        mytable = ModFunction.getSQLResult("Select Min(PurNo) from tblPurchaseMaster where DF= '" + cboDF.Text.Replace("'", "''") + "' ", False)
        txtPurNo.Text = mytable.Rows(0).Item(0).ToString
        Return txtPurNo.Text
    End Function

    ''' <summary>
    ''' The count reflects whatever txtPurNo holds when this method is called, so callers should
    ''' update txtPurNo first, for example through MoveLast or MoveFirst. Any exception is shown in
    ''' a message box and txtItems keeps its previous text.
    ''' </summary>
    Private Sub CountItem()
        Try
            ' The query is built in the shared strQuery field, which overwrites any earlier query
            ' text held there. Quotes in txtPurNo are doubled so the value stays inside the SQL
            ' literal.
            strQuery = "select count(*) from tblPurchaseDetails where PurNo ='" + txtPurNo.Text.Replace("'", "''") + "'  "
            mytable = ModFunction.getSQLResult(strQuery, False)
            txtItems.Text = mytable.Rows(0).Item(0).ToString
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
