' Works out the money figures for one sales line on a GST invoice. It reads the rate, tax and
' discount text boxes and writes to form-level fields and boxes: the adjusted rate, the tax rate
' split, the amount, the discounts, the tax bases and values, the slab buckets, the net amount,
' the flat rate and the profit. Steps run in a fixed order. Rate adjustments come first, then the
' tax split, then the per-unit value and amount, then the discounts, then the taxes on the
' discounted total, and last the profit against the batch's stored net rate.
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    Private Sub ActualRateGST()
        Dim TAmount As Decimal
        Dim Struct2, Struct3 As String
        Dim Free As Decimal
        Dim Struct34, Struct4 As String
        Dim Var3 As Decimal
        Dim Total As String
        Dim TotalAmount As Decimal
        TotalAmount = 0
        TAmount = 0
        txtFormat()
        ' Every accumulated figure is reset before the calculation so that any branch that does
        ' not run leaves zero rather than the previous line's value. Later sums such as VatValue
        ' read all of these fields unconditionally.
        CstOn = "0"
        CstValue = "0"
        SurchargeOn = "0"
        SurchargeValue = "0"
        ExiceOn = "0"
        ExiceValue = "0"
        SplDiscOn = "0"
        SplDiscValue = "0"
        DiscValue = "0"
        Disc = "0"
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
        Struct3 = ""
        Struct4 = ""
        Struct2 = ""
        DiscMark = ""
        Total = "0"
        ' This auto slab applies only when no rate is set. For example, a rate of 1200 gets 12.00
        ' and a rate of 800 gets 5.00.
        If GSTAuto125 = "True" Then
            If Val(cboVat.Text) = 0 Then
                If Val(txtRate.Text) > 1000 Then
                    cboVat.Text = "12.00"
                Else
                    cboVat.Text = "5.00"
                End If
            End If
        End If
        ' This removes the tax from a tax-inclusive rate. For example, 105 at 5% gives 105*100/105
        ' = 100.00.
        If GSTInclusive = "True" And flagSave = True Then
            txtRate.Text = Format(CDec(Val(txtRate.Text) * 100 / (100 + Val(cboVat.Text))), "0.00")
        End If

        ' When saving, the rate is derived back from the MRP. Otherwise the MRP is rebuilt as rate
        ' plus tax, rounded to a whole number by CInt. For example, a rate of 100 at 5% gives an
        ' MRP of 105.00.
        If CompanyNature = "Textile Retail" Then
            If flagSaveUpdate = True Then
                txtRate.Text = Format(CDec(Val(txtMrp.Text) * 100 / (100 + Val(cboVat.Text))), "0.00")
            Else
                Var1 = Val(txtRate.Text) * Val(cboVat.Text) / 100
                txtMrp.Text = Format(CInt(Val(txtRate.Text) + Val(Var1)), "0.00")
            End If
        End If

        ' A cascaded first discount clears the single discount, so the discount block below takes
        ' only one of its two paths.
        If Val(txtDisc1.Text) <> "0" Then
            txtDisc.Text = "0.00"
        End If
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
        ' Interstate lines carry the full rate in txtCst. Other lines split the rate into two
        ' equal halves, so 18 becomes 9.00 and 9.00.
        If Val(cboVat.Text) <> "0" Then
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

        ' The rate becomes the MRP less the discount percentage. For example, an MRP of 200 with a
        ' 10% discount gives 180.00.
        If MRPDisc = "True" Then
            txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.00")
            txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.00")
        End If

        ' Each scheme mode turns the rate into a per-unit value in Total. "Percentage on Qty"
        ' backs the percentage out, so 110 with 10 gives 100. The flat mode deducts it, so 110
        ' with 10 gives 99. If SchemeDisc matches none of the modes, Total keeps its initial "0".
        If SchemeDisc = "Rupees on Qty" Then
            Total = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        Else
            If SchemeDisc = "Rupees on CB" Then
                Var1 = Val(txtSchemeDisc.Text) / Val(CbPack)
                Total = Val(txtRate.Text) - Val(Var1)
            Else
                If SchemeDisc = "Rupees on Amount" Then
                    Total = Format(CDec(Val(txtSchemeDisc.Text) / Val(txtQty.Text)), "0.00")
                    Total = Format(CDec(Val(txtRate.Text) - Val(Total)), "0.00")
                Else
                    If SchemeDisc = "Percentage on Qty" Then
                        Var1 = Val(Val(txtRate.Text) * 100) / Val(Val(txtSchemeDisc.Text) + 100)
                        Total = Var1
                        Total = Format(CDec(Val(Var1)), "0.00")
                    Else
                        If SchemeDisc = "Percentage on Qty Flat" Then
                            Var1 = Format(CDec(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100), "0.00")
                            Total = Format(CDec(Val(txtRate.Text) - Val(Var1)), "0.00")
                        End If
                    End If
                End If
            End If
        End If
        Total = Format(CDec(Val(Total)), "0.0000")
        ' Bonus terms scale the unit value by bonus1 over bonus1 plus bonus2. For example, a value
        ' of 100 with bonus terms 10 and 2 gives 100*10/12 = 83.33 per unit, which is then
        ' multiplied by the quantity.
        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            Var1 = Val(Total) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        ElseIf Val(txtBonus1.Text) <> "0" And Val(txtBonus2.Text) <> "0" Then
            Var1 = Val(Total) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(Total) * Val(txtQty.Text)
        End If


        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")

        ' On "Net Sales" the discount comes straight off txtAmount. Elsewhere the amount stays
        ' gross, and the discount is held in SplDiscOn and SplDiscValue for the tax base below.
        If cboDetailsFrom.Text = "Net Sales" Then
            If Val(txtDisc.Text) <> "0" And MRPDisc <> "True" Then
                txtAmount.Text = Val(txtAmount.Text) - Val(txtAmount.Text * Val(txtDisc.Text) / 100)
            End If
        Else
            If Val(txtDisc.Text) <> "0" Then
                If MRPDisc = "False" Then
                    SplDiscOn = Val(txtAmount.Text)
                    SplDiscValue = Val(txtAmount.Text) * Val(txtDisc.Text) / 100
                End If
            ElseIf Val(txtDisc1.Text) <> "0" Then
                SplDiscOn = Val(txtAmount.Text)
                Var1 = Val(txtAmount.Text) * Val(txtDisc1.Text) / 100
                DiscMark = txtDisc1.Text
                If Val(txtDisc2.Text) <> "0" Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(var2) * Val(txtDisc2.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc2.Text
                End If
                If Val(txtDisc3.Text) <> "0" Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(var2) * Val(txtDisc3.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(Var1), "0.00")
            End If
            ' The percentage discount is taken on the amount after the special discount. With no
            ' discount of either kind, the whole amount is the discount base.
            If Val(txtDiscPercent.Text) <> "0" Then
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            ElseIf Val(txtDisc.Text) = "0" Then
                DiscValue = Val(txtAmount.Text)
            End If
        End If

        If CompanyNature = "Medicine Wholesale / Distributor" Then
            If cboVat.Text = "STF" Then
                DiscValue = "0"
            End If
        End If
        ' Taxes are charged on the amount less both discounts. CstOn, ExiceOn and SurchargeOn each
        ' hold this same base whenever their rate is nonzero.
        Total = Val(txtAmount.Text) - Val(Val(SplDiscValue) + Val(Disc))
        If Val(txtCst.Text) <> "0" Then
            CstOn = Val(Total)
            CstValue = Val(txtCst.Text) * Val(Total) / 100
            Struct2 = ""
        End If
        If Val(txtExice.Text) <> "0" Then
            ExiceOn = Val(Total)
            ExiceValue = Val(txtExice.Text) * Val(Total) / 100
            Struct3 = ""
        End If
        If Val(txtSurcharge.Text) <> "0" Then
            SurchargeOn = Val(Total)
            SurchargeValue = Val(txtSurcharge.Text) * Val(Total) / 100
            Struct4 = ""
        End If
        If Val(Cess) <> "0" Then
            CessOn = Val(Total)
            CessValue = Val(Cess) * Val(Total) / 100
        End If
        ' Unlike the other cess, Cess2 is a fixed charge per unit of quantity, not a percentage.
        If Val(Cess2) <> "0" Then
            Cess2On = Val(Total)
            Cess2Value = Val(Cess2) * Val(txtQty.Text)
        End If
        ' Only one of the txtCst and txtExice rates is nonzero after the split above. So VatOn
        ' equals the taxable total once, not twice, while VatValue adds all three tax values.
        VatOn = Val(CstOn) + Val(ExiceOn)
        VatValue = Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)

        ' Only the 0, 5, 12, 18 and 28 slabs get a bucket, 3 sharing the first as in the invoice's
        ' GST groups. Any other rate fills none of them.
        If Val(cboVat.Text) = "0" Or Val(cboVat.Text) = "3" Then
            VatOn1 = VatOn
            VatValue1 = VatValue
        ElseIf Val(cboVat.Text) = "5" Then
            VatOn2 = VatOn
            VatValue2 = VatValue
        ElseIf Val(cboVat.Text) = "12" Then
            VatOn3 = VatOn
            VatValue3 = VatValue
        ElseIf Val(cboVat.Text) = "18" Then
            VatOn4 = VatOn
            VatValue4 = VatValue
        ElseIf Val(cboVat.Text) = "28" Then
            VatOn5 = VatOn
            VatValue5 = VatValue
        End If
        VatMark = cboVat.Text & "%"

        ' Free units are counted in the divisor, so the flat rate spreads the net cost over every
        ' unit handed out. For example, an amount of 1000 plus tax of 50 over 10 paid and 2 free
        ' gives 87.50.
        Var3 = Val(txtQty.Text) + Val(txtFree.Text)
        If Val(Var3) <> "0" Then
            NetAmount = Format(CDec(Val(Val(txtAmount.Text) + Val(VatValue)) - Val(SplDiscValue)), "0.00")
            FlatRate = Format(CDec(Val(NetAmount) / Val(Var3)), "0.00")
        Else
            NetRate = "0"
            FlatRate = "0"
        End If
        ' The batch's stored NetRate replaces the default only when a stock row is found. The
        ' BatchId has its quotes doubled before it goes into the SQL text.
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(CStr(BatchId), "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            NetRate = mytable.Rows(0)(0).ToString
        End If
        ' Profit is the per-unit margin times all units. For example, (87.50 - 80.00) * 12 gives
        ' 90.00.
        Profit = Format(CDec(Val(FlatRate) - Val(NetRate)), "0.00")
        Profit = Format(CDec(Val(Profit) * Val(Var3)), "0.00")
    End Sub
End Class
