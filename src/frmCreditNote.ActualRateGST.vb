' Works out the money figures for the credit-note line being entered from the form's rate, MRP,
' quantity, discount, scheme, bonus and GST fields. The GST rate may be defaulted, the other rate
' fields are derived from it, and the line amount is built. Discounts are then taken off to reach
' a taxable amount. Tax amounts are computed on that base and stored in form-level fields, along
' with the matching GST slab bucket. Net amount, per-unit flat rate and profit come last, using
' the batch's net rate read from tblStockMaster.
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    Private Sub ActualRateGST()
        Dim Diff, DueAmount, NewAddedAmount As Decimal
        Dim CstMark, ExiceMark, SurchargeMark As String
        Dim SchemeRate As String
        Dim TaxableAmount As String
        Diff = 0
        DueAmount = 0
        NewAddedAmount = 0
        Call txtFormat()
        ' Every shared tax, discount and slab field is reset first, so any component that stays
        ' zero on this call can't keep a figure left over from an earlier call.
        CstOn = "0"
        CstValue = "0"
        SurchargeOn = "0"
        SurchargeValue = "0"
        ExiceOn = "0"
        ExiceValue = "0"
        SplDiscOn = "0"
        SplDiscValue = "0"
        DiscValue = "0"
        VatMark = ""
        VatOn = "0"
        VatValue = "0"
        VatOn1 = "0"
        VatValue1 = "0"
        VatOn2 = "0"
        VatValue2 = "0"
        VatOn3 = "0"
        VatValue3 = "0"
        VatOn4 = "0"
        VatValue4 = "0"
        VatOn5 = "0"
        VatValue5 = "0"
        NetRate = "0.00"
        ExiceMark = ""
        SurchargeMark = ""
        CstMark = ""
        DiscMark = ""
        Disc = "0"


        If GSTAuto125 = "True" Then
            If Val(cboVat.Text) = 0 Then
                ' With the automatic option on and no rate entered, a rate above 1000 gets 12%;
                ' anything else, such as 800, gets 5%.
                If Val(txtRate.Text) > 1000 Then
                    cboVat.Text = "12.00"
                Else
                    cboVat.Text = "5.00"
                End If
            End If
        End If

        If CompanyNature = "Textile Retail" Then
            If flagSaveUpdate = True Then
                ' On save/update, txtRate is backed out of a tax-inclusive MRP: MRP 105 at 5%
                ' gives 105*100/105 = 100.00. Otherwise MRP is rebuilt from the rate and rounded
                ' to a whole number by CInt.
                txtRate.Text = Format(CDec(Val(txtMrp.Text) * 100 / (Val(100) + Val(cboVat.Text))), "0.00")
            Else
                Var1 = Val(txtRate.Text) * Val(cboVat.Text) / 100
                txtMrp.Text = Format(CInt(Val(txtRate.Text) + Val(Var1)), "0.00")
            End If
        End If

        ' A value in the first chained discount overrides the single discount, which is cleared
        ' here.
        If Val(txtDisc1.Text) <> 0 Then txtDisc.Text = "0.00"
        If CompositionScheme = "True" Then
            cboVat.Text = "0.00"
            txtCst.Text = "0.00"
            txtExice.Text = "0.00"
            txtSurcharge.Text = "0.00"
        End If

        If cboDetailsFrom.Text = "Challan." And SalesChallanGSTZero = "True" Then
            cboVat.Text = "0.00"
            txtCst.Text = "0.00"
            txtExice.Text = "0.00"
            txtSurcharge.Text = "0.00"
        End If

        If Val(cboVat.Text) <> 0 Then
            ' Interstate puts the whole rate in txtCst. Otherwise the rate is split into two equal
            ' halves, so 18 becomes 9.00 and 9.00.
            If BillingType = "Interstate" Then
                txtCst.Text = cboVat.Text
                txtExice.Text = "0"
                txtSurcharge.Text = "0"
            Else
                txtCst.Text = "0.00"
                txtExice.Text = Format(CDec(Val(cboVat.Text) / 2), "0.00")
                txtSurcharge.Text = Format(CDec(Val(cboVat.Text) / 2), "0.00")
            End If
        Else
            txtCst.Text = "0.00"
            txtExice.Text = "0.00"
            txtSurcharge.Text = "0.00"
        End If

        If MRPDisc = "True" Then
            ' Under MRP discount the rate is MRP less the discount percent: MRP 200 at 10% gives
            ' 200 - 20 = 180.00.
            txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.00")
            txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.00")
        End If

        If SchemeDisc = "Rupees on Qty" Then
            SchemeRate = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        ElseIf SchemeDisc = "Rupees on CB" Then
            Var1 = Val(txtSchemeDisc.Text) / Val(CbPack)
            SchemeRate = Val(txtRate.Text) - Val(Var1)
        ElseIf SchemeDisc = "Rupees on Amount" Then
            SchemeRate = Format(CDec(Val(txtSchemeDisc.Text) / Val(txtQty.Text)), "0.00")
            SchemeRate = Format(CDec(Val(txtRate.Text) - Val(SchemeRate)), "0.00")
        ElseIf SchemeDisc = "Percentage on Qty" Then
            ' Backs the scheme percentage out of the rate, so rate 110 with 10% gives 110*100/110
            ' = 100.00.
            Var1 = Val((Val(txtRate.Text) * 100)) / Val((Val(txtSchemeDisc.Text) + 100))
            SchemeRate = Var1
            SchemeRate = Format(CDec(Val(Var1)), "0.00")
        Else
            SchemeRate = txtRate.Text
        End If
        SchemeRate = Format(CDec(Val(SchemeRate)), "0.00")

        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            ' Bonus quantities scale the scheme rate down by the ratio of the first bonus figure
            ' to the sum of both figures.
            Var1 = Val(SchemeRate) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        ElseIf Val(txtBonus1.Text) <> 0 And Val(txtBonus2.Text) <> 0 Then
            Var1 = Val(SchemeRate) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(SchemeRate) * Val(txtQty.Text)
        End If
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")

        If cboDetailsFrom.Text = "Net Sales" Then
            ' For "Net Sales" the discount comes straight off txtAmount and is not recorded in the
            ' special-discount fields.
            If Val(txtDisc.Text) <> 0 And MRPDisc = "False" Then txtAmount.Text = Val(txtAmount.Text) - Val(CDbl(txtAmount.Text) * Val(txtDisc.Text) / 100)
        Else
            If Val(txtDisc.Text) <> 0 Then
                If MRPDisc = "False" Then
                    SplDiscOn = Val(txtAmount.Text)
                    SplDiscValue = Val(txtAmount.Text) * Val(txtDisc.Text) / 100
                End If
            ElseIf Val(txtDisc1.Text) <> 0 Then
                SplDiscOn = Val(txtAmount.Text)
                Var1 = Val(txtAmount.Text) * Val(txtDisc1.Text) / 100
                DiscMark = txtDisc1.Text
                ' Chained discounts compound, each applying to what is left: on 1000, 10% takes
                ' 100, then 5% of 900 adds 45, giving 145 and DiscMark "10+5".
                If Val(txtDisc2.Text) <> 0 Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(var2) * Val(txtDisc2.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc2.Text
                End If
                If Val(txtDisc3.Text) <> 0 Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(var2) * Val(txtDisc3.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(Var1), "0.00")
            End If
            If Val(txtDiscPercent.Text) <> 0 Then
                ' The percent discount applies to the amount left after the special discount: 1000
                ' less 145 is 855, and 5% of that gives Disc 42.75.
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            Else
                If Val(txtDisc.Text) = 0 Then DiscValue = Val(txtAmount.Text)
            End If
        End If

        If CompanyNature = "Medicine Wholesale / Distributor" Then
            If cboVat.Text = "STF" Then DiscValue = "0"
        End If
        ' Both the special discount and the percent discount come off the line amount to give the
        ' base that every tax below uses.
        TaxableAmount = Val(txtAmount.Text) - Val(Val(SplDiscValue) + Val(Disc))

        If Val(txtCst.Text) <> 0 Then
            CstOn = Val(TaxableAmount)
            CstValue = Val(txtCst.Text) * Val(TaxableAmount) / 100
            CstMark = ""
        End If
        If Val(txtExice.Text) <> 0 Then
            ExiceOn = Val(TaxableAmount)
            ExiceValue = Val(txtExice.Text) * Val(TaxableAmount) / 100
            ExiceMark = ""
        End If
        If Val(txtSurcharge.Text) <> 0 Then
            SurchargeOn = Val(TaxableAmount)
            SurchargeValue = Val(txtSurcharge.Text) * Val(TaxableAmount) / 100
            SurchargeMark = ""
        End If

        If Val(Cess) <> 0 Then
            CessOn = Val(TaxableAmount)
            CessValue = Val(Cess) * Val(TaxableAmount) / 100
        End If
        If Val(Cess2) <> 0 Then
            Cess2On = Val(TaxableAmount)
            ' The second cess is charged per unit of quantity, not as a percentage of the taxable
            ' base.
            Cess2Value = Val(Cess2) * Val(txtQty.Text)
        End If

        ' Only one of CstOn and ExiceOn is non-zero for a given billing type, so the base is
        ' counted once. The value sums all three parts, so 1000 at intrastate 18% gives 90 + 90 =
        ' 180.
        VatOn = Val(CstOn) + Val(ExiceOn)
        VatValue = Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)
        ' Only the 0, 5, 12, 18 and 28 slabs are totalled, 3 sharing the first as in the note's
        ' GST groups. Any other rate lands in no bucket.
        If Val(cboVat.Text) = 0 Or Val(cboVat.Text) = 3 Then
            VatOn1 = VatOn : VatValue1 = VatValue
        ElseIf Val(cboVat.Text) = 5 Then
            VatOn2 = VatOn : VatValue2 = VatValue
        ElseIf Val(cboVat.Text) = 12 Then
            VatOn3 = VatOn : VatValue3 = VatValue
        ElseIf Val(cboVat.Text) = 18 Then
            VatOn4 = VatOn : VatValue4 = VatValue
        ElseIf Val(cboVat.Text) = 28 Then
            VatOn5 = VatOn : VatValue5 = VatValue
        End If
        VatMark = cboVat.Text & "%"

        Dim TotalScheme As Decimal
        TotalScheme = Val(txtQty.Text) + Val(txtFree.Text)
        If Val(TotalScheme) <> 0 Then
            ' With amount 1000, tax 180, special discount 145 and 10 units paid plus 2 free,
            ' NetAmount is 1035.00 and FlatRate is 1035/12 = 86.25.
            NetAmount = Format(CDec(Val(Val(txtAmount.Text) + Val(VatValue)) - Val(SplDiscValue)), "0.00")
            FlatRate = Format(CDec(Val(Val(NetAmount) / Val(TotalScheme))), "0.00")
        Else
            NetAmount = "0" : FlatRate = "0"
        End If

        ' Single quotes in the batch id are doubled before it is placed in the query. NetRate
        ' stays "0.00" when no stock row matches.
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then NetRate = mytable.Rows(0).Item(0).ToString

        ' Profit is the per-unit margin over the stocked net rate, multiplied by all units, free
        ' ones included.
        Profit = Format(CDec(Val(FlatRate) - Val(NetRate)), "0.00")
        Profit = Format(CDec(Val(Profit) * Val(TotalScheme)), "0.00")
    End Sub

End Class
