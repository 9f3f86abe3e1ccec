' Works out one sales line's amount, discounts, GST split and profit from the form's rate,
' quantity, discount and tax boxes, and stores the results in form-level string fields. First it
' fills a missing GST rate and turns a tax-inclusive rate into a pre-tax one. It then splits the
' rate into the CST, excise and surcharge boxes, applies scheme and bonus adjustments to get the
' amount, and takes the discounts off. Finally it computes tax per head and per rate slab, the net
' amount, a per-unit flat rate, and profit against the stock batch's net rate.
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    Private Sub ActualRateGST()

        Dim Temp1 As String
        Dim ActRate As String
        Dim TotalQty As Decimal
        txtFormat()
        ' Every tax and discount accumulator is reset first, so values from a previous line never
        ' carry over when a branch below leaves them unset.
        CstOn = "0" : CstValue = "0" : SurchargeOn = "0" : SurchargeValue = "0" : ExiceOn = "0" : ExiceValue = "0" : SplDiscOn = "0" : SplDiscValue = "0"
        VatMark = "" : VatOn = "0" : VatValue = "0" : VatOn1 = "0" : VatValue1 = "0" : VatOn2 = "0" : VatValue2 = "0"
        VatOn3 = "0" : VatValue3 = "0" : VatOn4 = "0" : VatValue4 = "0" : VatOn5 = "0" : VatValue5 = "0"
        NetRate = "0.00" : Dim CgstOn As String = "" : Dim SgstOn As String = "" : Dim ECessOn As String = "" : DiscMark = ""
        CessOn = "0" : CessValue = "0" : Cess2On = "0" : Cess2Value = "0" : Disc = "0" : DiscValue = "0"
        ActRate = "0"
        ' With automatic GST on, a zero rate is filled from the unit rate. Above 2500 gets 18%,
        ' otherwise 5%: rate 3000 gives 18.00 and rate 2500 gives 5.00.
        If CompanyNature = "Footwear Retail" And GSTAuto125 = "True" Then
            If Val(cboVat.Text) = 0 Then
                If Val(txtRate.Text) > 2500 Then
                    cboVat.Text = "18.00"
                Else
                    cboVat.Text = "5.00"
                End If
            End If
        ElseIf GSTAuto125 = "True" Then
            If Val(cboVat.Text) = 0 Then
                If Val(txtRate.Text) > 2500 Then
                    cboVat.Text = "18.00"
                Else
                    cboVat.Text = "5.00"
                End If
            End If
        End If
        ' Textile retail treats the entered rate as tax-inclusive. On a new save, the rounded rate
        ' becomes the MRP and the rate is reduced to its pre-tax value: 105 at 5% becomes
        ' 105*100/105 = 100.00.
        If CompanyNature = "Textile Retail" Then
            If flagSave = True Then
                txtMrp.Text = Format(CInt(Val(txtRate.Text)), "0.00")
                txtRate.Text = Format(Val(txtRate.Text) * 100 / (Val(100) + Val(cboVat.Text)), "0.00")
            ElseIf flagSaveUpdate = True Then
                ' On update, the MRP is rebuilt from the rate plus tax. The rate is converted
                ' again only when that differs from the MRP box, so a rate that is already pre-tax
                ' is not divided twice.
                Var1 = Val(txtRate.Text) * Val(cboVat.Text) / 100
                Var1 = Format(CInt(Val(txtRate.Text) + Val(Var1)), "0.00")
                If txtMrp.Text <> Var1 Then
                    txtMrp.Text = Format(CInt(Val(txtRate.Text)), "0.00")
                    txtRate.Text = Format(Val(txtRate.Text) * 100 / (Val(100) + Val(cboVat.Text)), "0.00")
                End If
            Else
                txtRate.Text = Format(Val(txtRate.Text) * 100 / (Val(100) + Val(cboVat.Text)), "0.00")
            End If
        ElseIf GSTInclusive = "True" And flagSave = True Then
            txtMrp.Text = Format(Val(txtRate.Text), "0.00")
            txtRate.Text = Format(Val(txtRate.Text) * 100 / (Val(100) + Val(cboVat.Text)), "0.00")
        End If
        ' A first chained discount clears the single discount, so the two discount paths below
        ' never both apply.
        If Val(txtDisc1.Text) <> 0 Then
            txtDisc.Text = "0.00"
        End If
        ' Composition scheme and, when the setting is on, challan-sourced lines both force every
        ' tax rate to zero.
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
        ' Interstate bills put the whole rate in the CST box. Otherwise it is halved into the
        ' excise and surcharge boxes, so 18 gives 9.00 and 9.00.
        If Val(cboVat.Text) <> 0 Then
            If BillingType = "Interstate" Then
                txtCst.Text = cboVat.Text
                txtExice.Text = "0"
                txtSurcharge.Text = "0"
            Else
                txtCst.Text = "0.00"
                txtExice.Text = Format(Val(cboVat.Text) / 2, "0.00")
                txtSurcharge.Text = Format(Val(cboVat.Text) / 2, "0.00")
            End If
        Else
            txtCst.Text = "0.00"
            txtExice.Text = "0.00"
            txtSurcharge.Text = "0.00"
        End If

        ' With MRP discount on, the rate becomes MRP less the discount percent at the configured
        ' decimals. Only the two-decimal path also strips GST out: MRP 200 with 10% and 5% GST
        ' gives 180, then 171.43.
        If MRPDisc = "True" Then
            If SalesRateDecimal = "4" Then
                txtRate.Text = Format(Val(txtMrp.Text) * Val(txtDisc.Text) / 100, "0.0000")
                txtRate.Text = Format(Val(txtMrp.Text) - Val(txtRate.Text), "0.0000")
            ElseIf SalesRateDecimal = "3" Then
                txtRate.Text = Format(Val(txtMrp.Text) * Val(txtDisc.Text) / 100, "0.000")
                txtRate.Text = Format(Val(txtMrp.Text) - Val(txtRate.Text), "0.000")
            Else
                txtRate.Text = Format(Val(txtMrp.Text) * Val(txtDisc.Text) / 100, "0.00")
                txtRate.Text = Format(Val(txtMrp.Text) - Val(txtRate.Text), "0.00")
                txtRate.Text = Format(Val(txtRate.Text) * 100 / (Val(100) + Val(cboVat.Text)), "0.00")
            End If
        End If

        ' ActRate is the per-unit rate after the scheme. Amount-based schemes spread the scheme
        ' over the quantity: 50 on quantity 10 is 5.00000 per unit.
        If SchemeDisc = "Rupees on Qty" Then
            ActRate = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        ElseIf SchemeDisc = "Rupees on CB" Then
            Var1 = Val(txtSchemeDisc.Text) / Val(CbPack)
            ActRate = Val(txtRate.Text) - Val(Var1)
        ElseIf SchemeDisc = "Rupees on Amount" Then
            ActRate = Format(Val(txtSchemeDisc.Text) / Val(txtQty.Text), "0.00000")
            ActRate = Format(Val(txtRate.Text) - Val(ActRate), "0.0000")
        ElseIf SchemeDisc = "Percentage on Qty" Then
            ' The scheme percent is backed out like an inclusive percentage, so rate 110 with 10
            ' gives 100.0000, not 99.
            Var1 = Val(Val(txtRate.Text) * 100) / Val(Val(txtSchemeDisc.Text) + 100)
            ActRate = Var1
            ActRate = Format(Val(Var1), "0.0000")
        ElseIf SchemeDisc = "Percentage on Qty Flat" Then
            Var1 = Format(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100, "0.00")
            ActRate = Format(Val(txtRate.Text) - Val(Var1), "0.00")
        ElseIf SchemeDisc = "Add Rupees on Qty" Then
            ActRate = Format(Val(txtRate.Text) + Val(txtSchemeDisc.Text), "0.00")
        ElseIf SchemeDisc = "Add Rupees on Amount" Then
            ActRate = Format(Val(txtSchemeDisc.Text) / Val(txtQty.Text), "0.00000")
            ActRate = Format(Val(txtRate.Text) + Val(ActRate), "0.0000")
        ElseIf SchemeDisc = "Add Percentage on Qty" Then
            Var1 = Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100
            ActRate = Format(Val(txtRate.Text) + Val(Var1), "0.0000")
        Else
            ActRate = Format(Val(txtRate.Text), "0.00")
        End If
        ActRate = Format(Val(ActRate), "0.0000")
        ' When bonus figures are present, the rate is scaled by the bonus ratio before multiplying
        ' by quantity; otherwise the amount is rate times quantity.
        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            Var1 = Val(ActRate) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        ElseIf Val(txtBonus1.Text) <> 0 And Val(txtBonus2.Text) <> 0 Then
            Var1 = Val(ActRate) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(ActRate) * Val(txtQty.Text)
        End If
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")

        ' For Net Sales, the percent discount comes straight off the amount. Other sources record
        ' it separately in SplDiscOn and SplDiscValue, and tax is taken on the amount less that
        ' value.
        If cboDetailsFrom.Text = "Net Sales" Then
            If Val(txtDisc.Text) <> 0 And MRPDisc = "False" Then
                txtAmount.Text = Val(txtAmount.Text) - Val(txtAmount.Text * Val(txtDisc.Text) / 100)
            End If
        Else
            If Val(txtDisc.Text) <> 0 Then
                ' Automobile sales treat the discount as rupees off the rate, setting the amount
                ' directly and recording no special discount.
                If CompanyNature = "Automobiles Sales" Then
                    txtAmount.Text = Format(Val(ActRate) - Val(txtDisc.Text), "0.00")
                    SplDiscOn = "0"
                    SplDiscValue = "0"
                ElseIf MRPDisc = "False" Then
                    SplDiscOn = Val(txtAmount.Text)
                    SplDiscValue = Val(txtAmount.Text) * Val(txtDisc.Text) / 100
                End If
            ElseIf Val(txtDisc1.Text) <> 0 Then
                ' Chained discounts compound, each later percent applying to what remains. Amount
                ' 1000 with 10 then 5 gives 100 + 900*5% = 145, and DiscMark becomes 10+5.
                SplDiscOn = Val(txtAmount.Text)
                Var1 = Val(txtAmount.Text) * Val(txtDisc1.Text) / 100
                DiscMark = txtDisc1.Text
                If Val(txtDisc2.Text) <> 0 Then
                    Var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(Var2) * Val(txtDisc2.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc2.Text
                End If
                If Val(txtDisc3.Text) <> 0 Then
                    Var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(Var2) * Val(txtDisc3.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(Var1), "0.00")
            End If

            ' The extra percent discount is taken on the amount left after the special discount,
            ' and DiscValue keeps that base.
            If Val(txtDiscPercent.Text) <> 0 Then
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            ElseIf Val(txtDisc.Text) = 0 Then
                DiscValue = Val(txtAmount.Text)
            End If
        End If

        If CompanyNature = "Medicine Wholesale / Distributor" Then
            If cboVat.Text = "STF" Then
                DiscValue = "0"
            End If
        End If
        ' Temp1 is the taxable value, the amount less both discounts, and is the base for every
        ' percentage tax below.
        Temp1 = Val(txtAmount.Text) - Val(Val(SplDiscValue) + Val(Disc))
        If Val(txtCst.Text) <> 0 Then
            CstOn = Val(Temp1)
            CstValue = Val(txtCst.Text) * Val(Temp1) / 100
            CgstOn = ""
        End If
        If Val(txtExice.Text) <> 0 Then
            ExiceOn = Val(Temp1)
            ExiceValue = Val(txtExice.Text) * Val(Temp1) / 100
            SgstOn = ""
        End If
        If Val(txtSurcharge.Text) <> 0 Then
            SurchargeOn = Val(Temp1)
            SurchargeValue = Val(txtSurcharge.Text) * Val(Temp1) / 100
            ECessOn = ""
        End If
        If Val(Cess) <> 0 Then
            CessOn = Val(Temp1)
            CessValue = Val(Cess) * Val(Temp1) / 100
        End If
        ' The second cess is per unit, multiplied by quantity rather than taken as a percent of
        ' the taxable value.
        If Val(Cess2) <> 0 Then
            Cess2On = Val(Temp1)
            Cess2Value = Val(Cess2) * Val(txtQty.Text)
        End If
        ' VatValue sums all three tax heads, so an interstate line and a split line both carry the
        ' full GST.
        VatOn = Val(CstOn) + Val(ExiceOn)
        VatValue = Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)
        ' Tax is posted to one of five slabs by rate: zero, 5, 12, 18 or 28. Any other rate fills
        ' no slab.
        If Val(cboVat.Text) = 0 Then
            VatOn1 = Temp1
            VatValue1 = VatValue
        ElseIf Val(cboVat.Text) = 5 Then
            VatOn2 = VatOn
            VatValue2 = VatValue
        ElseIf Val(cboVat.Text) = 12 Then
            VatOn3 = VatOn
            VatValue3 = VatValue
        ElseIf Val(cboVat.Text) = 18 Then
            VatOn4 = VatOn
            VatValue4 = VatValue
        ElseIf Val(cboVat.Text) = 28 Then
            VatOn5 = VatOn
            VatValue5 = VatValue
        End If

        VatMark = cboVat.Text & "%"
        ' Free units count in the divisor, so FlatRate spreads the net amount over paid and free
        ' units: net 1050 on 10 paid plus 4 free gives 75.00.
        TotalQty = Val(txtQty.Text) + Val(txtFree.Text)
        If Val(TotalQty) <> 0 Then
            ' Net amount adds tax and both cesses to the amount and subtracts only the special
            ' discount.
            NetAmount = Format(Val(Val(txtAmount.Text) + Val(VatValue) + Val(CessValue) + Val(Cess2Value)) - Val(SplDiscValue), "0.00")
            FlatRate = Format(Val(Val(NetAmount) / Val(TotalQty)), "0.00")
        Else
            NetAmount = "0"
            FlatRate = "0"
        End If
        ' NetRate comes from the stock batch. With no matching row it stays 0.00, and profit is
        ' then the flat rate times total quantity.
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            NetRate = mytable.Rows(0).Item(0).ToString
        End If
        ' Profit is the per-unit margin of FlatRate over NetRate, multiplied by total quantity
        ' including free units.
        Profit = Format(Val(FlatRate) - Val(NetRate), "0.00")
        Profit = Format(Val(Profit) * Val(TotalQty), "0.00")
    End Sub

End Class
