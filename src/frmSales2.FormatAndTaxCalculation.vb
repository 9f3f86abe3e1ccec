' Normalizes the sales form's numeric text boxes and shared cess strings to two-decimal text,
' looks up the lowest and highest invoice numbers for the selected source, and counts open dues
' and invoice lines. TaxCalculation totals every detail row of the current invoice in one
' aggregate query, fills the form's total and tax fields and shared amount variables, derives the
' whole-number payable amount and its round-off, builds a VAT summary per sales VAT plan, then
' calls GSTDescription. The methods share mytable, mytable1, strQuery and Var1 to Var4, so each
' query result must be read before the next query replaces it. TaxCalculation reads txtAddAmount,
' txtDiscAmount and txtLessAmount as they stand, so those must hold their values before it runs.
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An empty field becomes "0.00", and any other text goes through CDec and is rewritten with
    ''' two decimals, so "12.5" becomes "12.50". There is no Try here, so text CDec cannot convert
    ''' raises an exception to the caller and leaves the later fields untouched.
    ''' </summary>
    Private Sub txtFormat()
        If (txtMrp.Text <> "") Then
            txtMrp.Text = Format(CDec(txtMrp.Text), "0.00")
        Else
            txtMrp.Text = "0.00"
        End If
        If (txtRate.Text <> "") Then
            txtRate.Text = Format(CDec(txtRate.Text), "0.00")
        Else
            txtRate.Text = "0.00"
        End If
        If (txtCst.Text <> "") Then
            txtCst.Text = Format(CDec(txtCst.Text), "0.00")
        Else
            txtCst.Text = "0.00"
        End If
        If (txtExice.Text <> "") Then
            txtExice.Text = Format(CDec(txtExice.Text), "0.00")
        Else
            txtExice.Text = "0.00"
        End If
        If (txtSurcharge.Text <> "") Then
            txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
        Else
            txtSurcharge.Text = "0.00"
        End If
        If (txtAmount.Text <> "") Then
            txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")
        Else
            txtAmount.Text = "0.00"
        End If
        ' Unlike the text boxes, NetPurRate keeps an empty value and is only reformatted when it
        ' has text.
        If (NetPurRate <> "") Then
            NetPurRate = Format(CDec(NetPurRate), "0.00")
        End If
        If (txtSchemeDisc.Text <> "") Then
            txtSchemeDisc.Text = Format(CDec(txtSchemeDisc.Text), "0.00")
        Else
            txtSchemeDisc.Text = "0.00"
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
        ' Plus is decided on the raw txtFree text, before the default below fills it in. An
        ' empty or zero amount clears it.
        If txtFree.Text = "" OrElse Val(txtFree.Text) = 0 Then
            Plus = ""
        Else
            Plus = "+"
        End If
        ' These three boxes default to "0" with no decimals, and text already in them is left as
        ' typed.
        If txtRpl.Text = "" Then
            txtRpl.Text = "0"
        End If
        If txtFree.Text = "" Then
            txtFree.Text = "0"
        End If
        If txtCB.Text = "" Then
            txtCB.Text = "0"
        End If
        ' The shared cess strings follow the same rule as the text boxes: empty becomes "0.00",
        ' and anything else must convert with CDec.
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
    End Sub

    Private Sub MoveLast()
        ' Quotes in the combo text are doubled so the value stays inside the SQL literal. If no
        ' invoice matches, Max yields NULL, whose ToString is empty, so txtInvNo is cleared.
        mytable = getSQLResult("Select Max(InvNo) from tblSalesMaster2 where DetailsFrom= '" & cboDetailsFrom.Text.Replace("'", "''") & "' ", False)
        txtInvNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub

    Private Sub MoveFirst()
        ' Same as MoveLast but takes the smallest InvNo for the selected DetailsFrom.
        mytable = getSQLResult("Select Min(InvNo) from tblSalesMaster2 where DetailsFrom= '" & cboDetailsFrom.Text.Replace("'", "''") & "' ", False)
        txtInvNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub

    Private Sub CountCreditBillQty()
        Try
            ' Counts the account's dues rows still marked FullPaid = 'N'.
            strQuery = "select count(*) from tblDuesMaster where AccountNo ='" & txtAccountNo.Text.Replace("'", "''") & "' and FullPaid  = 'N'  "
            mytable = getSQLResult(strQuery, False)
            CreditBillQty = mytable.Rows(0).Item(0)
        Catch ex As Exception
            ' On failure CreditBillQty keeps whatever value it had before.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CountItem()
        Try
            ' The count of detail rows for the invoice is written as the item count.
            strQuery = "select count(*) from tblSalesDetails2 where InvNo ='" & txtInvNo.Text.Replace("'", "''") & "'  "
            mytable = getSQLResult(strQuery, False)
            txtItems.Text = mytable.Rows(0).Item(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TaxCalculation()
        Try
            Dim gross, MyDisc, NetPayable As String
            ' All 29 sums come back in one row, and each Item index below depends on this column
            ' order, so adding or moving a column means renumbering the reads. With no detail rows
            ' every sum is NULL, its ToString is empty, and Val turns it into 0, so the fields
            ' show "0.00".
            mytable = getSQLResult("select Sum(Amount),Sum(CstOn),Sum(CstValue),Sum(SurchargeOn),Sum(SurchargeValue),Sum(ExiceOn),Sum(ExiceValue),Sum(VatOn) ,Sum(VatValue),Sum(VatOn1),Sum(VatValue1),Sum(VatOn2),Sum(VatValue2),Sum(VatOn3),Sum(VatValue3),Sum(VatOn4),Sum(VatValue4),Sum(VatOn5),Sum(VatValue5),Sum(DiscValue),Sum(SplDiscOn),Sum(SplDiscValue),Sum(Profit),Sum(CB),Sum(Qty),Sum(CessOn),Sum(CessOnValue),Sum(Cess2On),Sum(Cess2Value) from tblSalesDetails2 where InvNo ='" & txtInvNo.Text.Replace("'", "''") & "' ", False)
            txtTotal.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            txtCstOn.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            txtCstAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            txtSurOn.Text = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            txtSurAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(4).ToString)), "0.00")
            txtExiceOn.Text = Format(CDec(Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            txtExiceAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")
            txtVatOn.Text = Format(CDec(Val(mytable.Rows(0).Item(7).ToString)), "0.00")
            txtVatAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(8).ToString)), "0.00")
            VatOnAmt1 = Format(CDec(Val(mytable.Rows(0).Item(9).ToString)), "0.00")
            VatAmt1 = Format(CDec(Val(mytable.Rows(0).Item(10).ToString)), "0.00")
            VatOnAmt2 = Format(CDec(Val(mytable.Rows(0).Item(11).ToString)), "0.00")
            VatAmt2 = Format(CDec(Val(mytable.Rows(0).Item(12).ToString)), "0.00")
            VatOnAmt3 = Format(CDec(Val(mytable.Rows(0).Item(13).ToString)), "0.00")
            VatAmt3 = Format(CDec(Val(mytable.Rows(0).Item(14).ToString)), "0.00")
            VatOnAmt4 = Format(CDec(Val(mytable.Rows(0).Item(15).ToString)), "0.00")
            VatAmt4 = Format(CDec(Val(mytable.Rows(0).Item(16).ToString)), "0.00")
            VatOnAmt5 = Format(CDec(Val(mytable.Rows(0).Item(17).ToString)), "0.00")
            VatAmt5 = Format(CDec(Val(mytable.Rows(0).Item(18).ToString)), "0.00")
            txtDiscOn.Text = Format(CDec(Val(mytable.Rows(0).Item(19).ToString)), "0.00")
            txtSplDiscOn.Text = Format(CDec(Val(mytable.Rows(0).Item(20).ToString)), "0.00")
            txtSplDiscAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(21).ToString)), "0.00")
            ProfitAmount = Format(CDec(Val(mytable.Rows(0).Item(22).ToString)), "0.00")
            ' Unlike the amounts above, the CB and quantity totals are kept as plain numbers
            ' without two-decimal formatting.
            TotalCB = Val(mytable.Rows(0).Item(23).ToString)
            TotalQty = Val(mytable.Rows(0).Item(24).ToString)
            CessOnAmt = Format(CDec(Val(mytable.Rows(0).Item(25).ToString)), "0.00")
            CessAmt = Format(CDec(Val(mytable.Rows(0).Item(26).ToString)), "0.00")
            Cess2OnAmt = Format(CDec(Val(mytable.Rows(0).Item(27).ToString)), "0.00")
            Cess2Amt = Format(CDec(Val(mytable.Rows(0).Item(28).ToString)), "0.00")

            ' GST is compared as the text "True". In GST mode the gross adds the VAT and both cess
            ' amounts, and otherwise it adds CST, surcharge, excise and VAT instead. For example,
            ' a total of 1000, VAT of 50 and add of 10 with no cess gives 1060 in GST mode.
            If GST = "True" Then
                gross = Val(txtTotal.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text) + Val(CessAmt) + Val(Cess2Amt)
            Else
                gross = Val(txtTotal.Text) + Val(txtCstAmount.Text) + Val(txtSurAmount.Text) + Val(txtExiceAmount.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text)
            End If
            ' Special discount, discount and less amounts are all deducted from the gross.
            MyDisc = Val(txtSplDiscAmount.Text) + Val(txtDiscAmount.Text) + Val(txtLessAmount.Text)
            NetPayable = Val(gross) - Val(MyDisc)
            txtPayableAmount.Text = Format(CDec(NetPayable), "0.00")
            ' CInt rounds to the nearest whole number, with halves going to the even neighbour, so
            ' 1234.56 becomes 1235, 100.50 becomes 100 and 101.50 becomes 102.
            txtPayableAmount.Text = Format(CInt(txtPayableAmount.Text), "0")
            ' Round-off is the rounded payable minus the exact net, so 1235 - 1234.56 gives 0.44.
            ' It is positive when rounding went up and negative when it went down.
            RoundOff = Val(txtPayableAmount.Text) - Val(NetPayable)
            RoundOff = Format(CDec(RoundOff), "0.00")

            Dim Var2 As String
            ' Each VAT plan marked for sales is summed separately on this invoice. Its print mark
            ' labels that plan's part of the description.
            mytable1 = getSQLResult("Select VATPlan,PrintMark from tblVATMaster where For1='Sales' ", False)
            VATDescription = ""
            For i = 0 To mytable1.Rows.Count - 1
                Var1 = mytable1.Rows(i).Item(0).ToString
                Var2 = mytable1.Rows(i).Item(1).ToString
                ' This per-plan query replaces mytable, which is fine only because every
                ' invoice-wide total was copied out above.
                mytable = getSQLResult("Select Sum(VatOn),Sum(VatValue) from tblSalesDetails2 where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'  and VAT='" & Var1.Replace("'", "''") & "' ", False)
                Var3 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Var4 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                ' A plan is added only when both its taxable sum and its VAT sum are non-zero.
                ' Parts are joined with " : ", giving, for example, "Mark on 1000.00 VAT 50.00".
                If Val(Var3) <> "0" And Val(Var4) <> "0" Then
                    If VATDescription = "" Then
                        VATDescription = Var2 & " on " & Var3 & " VAT " & Var4
                    Else
                        VATDescription = VATDescription & " : " & Var2 & " on " & Var3 & " VAT " & Var4
                    End If
                End If
            Next
            ' Runs last, after all shared totals and the VAT description are set.
            GSTDescription()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
