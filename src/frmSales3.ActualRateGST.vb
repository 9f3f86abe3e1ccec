' Numbers invoice detail lines and prices one sales line for GST. AutoCodeSl reads the highest Sl
' stored for the invoice in txtInvNo and returns the next one, zero-padded below 10. ActualRateGST
' makes a single pass over the form's text boxes. It resets the shared tax accumulators, turns
' tax-inclusive prices into base rates and splits the GST rate, then applies scheme, bonus and
' discount rules to reach the line amount. It taxes what remains, files the tax into a slab bucket
' and sets NetAmount, FlatRate and Profit in module-level variables, using the open conSoft
' connection and the current BatchId.
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    Function AutoCodeSl() As String
        strQuery = "Select max(Sl) from tblSalesDetails3 where InvNo=? "
        Dim daFind As OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmdFind As OleDb.OleDbCommand
        cmdFind = New OleDb.OleDbCommand(strQuery, conSoft)
        cmdFind.Parameters.AddWithValue("?", txtInvNo.Text & " ")
        daFind = New OleDb.OleDbDataAdapter(cmdFind)
        daFind.Fill(ds)
        ' ExecuteScalar gives DBNull when the invoice has no detail rows yet, so numbering starts
        ' at 1; otherwise the maximum is raised by one, e.g. a stored 07 yields 8.
        Var = IIf(IsDBNull(cmdFind.ExecuteScalar), "", cmdFind.ExecuteScalar)
        If Var = "" Then
            Var = "1"
        Else
            Var = Var + 1
        End If
        ' Values below 10 are padded to two digits, so 1 becomes "01" and 8 becomes "08"; 10 and
        ' above come back unpadded.
        If Var < 10 Then Var = Var.PadLeft(2, "0")
        daFind.Dispose()
        ds.Dispose()
        cmdFind.Dispose()
        Return Var
    End Function
    ''' <summary>
    ''' Every input is read through Val, so blank or non-numeric boxes count as 0, and a rate of STF
    ''' behaves as a zero rate.
    ''' </summary>
    Private Sub ActualRateGST()
        Dim Amount As Decimal = 0
        Dim MrpVar As Decimal = 0
        Dim MrpVar1 As Decimal = 0

        txtFormat()


        ' All shared accumulators are cleared first so values from the previously priced line
        ' never carry into this one; any branch skipped below leaves its pair at 0.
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
        Dim Exice As String = ""
        Dim Surcharge As String = ""
        Dim Cst As String = ""
        DiscMark = ""
        CessOn = "0"
        CessValue = "0"
        Cess2On = "0"
        Cess2Value = "0"
        Dim NewScheme As String = "0"

        ' With GSTAuto125 on, a line with no rate gets 12% when txtRate exceeds 1000 and 5%
        ' otherwise, e.g. 1200 gives 12.00 and 800 gives 5.00.
        If GSTAuto125 = "True" Then
            If Val(cboVat.Text) = "0" Then
                If Val(txtRate.Text) > "1000" Then
                    cboVat.Text = "12.00"
                Else
                    cboVat.Text = "5.00"
                End If

            End If

        End If
        If CompanyNature = "Textile Retail" Then
            If flagSave = True Then
                ' On a new textile line the entered price is the tax-inclusive MRP, kept rounded
                ' to a whole number, and the base rate is backed out: 1120 at 12% gives rate 1120
                ' × 100 / 112 = 1000.00.
                txtMrp.Text = Format(CInt(Val(txtRate.Text)), "0.00")
                txtRate.Text = Format((Val(txtRate.Text) * 100) / (Val(100) + Val(cboVat.Text)), "0.00")
            ElseIf flagSaveUpdate = True Then
                ' When updating, the inclusive price is rebuilt from the current rate, so rate
                ' 1000 at 12% gives "1120.00"; only if that string differs from txtMrp is the rate
                ' taken as a fresh inclusive price, which keeps an unchanged line from being
                ' reduced twice.
                Var1 = (Val(txtRate.Text) * Val(cboVat.Text) / 100)
                Var1 = Format(CInt(Val(txtRate.Text) + Val(Var1)), "0.00")
                If txtMrp.Text <> Var1 Then
                    txtMrp.Text = Format(CInt(Val(txtRate.Text)), "0.00")
                    txtRate.Text = Format((Val(txtRate.Text) * 100) / (Val(100) + Val(cboVat.Text)), "0.00")
                End If
            Else
                ' Outside save and update the rate is always treated as inclusive and backed out.
                txtRate.Text = Format((Val(txtRate.Text) * 100) / (Val(100) + Val(cboVat.Text)), "0.00")

            End If
        ElseIf GSTInclusive = "True" And flagSave = True Then
            ' Unlike the textile path, the inclusive price keeps its decimals, and the conversion
            ' happens only while saving a new line.
            txtMrp.Text = Format(Val(txtRate.Text), "0.00")
            txtRate.Text = Format((Val(txtRate.Text) * 100) / (Val(100) + Val(cboVat.Text)), "0.00")
        End If
        ' A first tier discount clears the single discount so the two are never applied together
        ' below.
        If Val(txtDisc1.Text) <> "0" Then
            txtDisc.Text = "0.00"
        End If
        ' Zeroing the rate here makes the split below zero the three component boxes as well.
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
        ' Interstate lines carry the whole rate in txtCst; others split it in halves, e.g. 18
        ' gives 9.00 in txtExice and 9.00 in txtSurcharge.
        If Val(cboVat.Text) <> "0" Then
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
        ' With MRPDisc the rate becomes the MRP less txtDisc percent, rounded to SalesRateDecimal
        ' places (2 unless 3 or 4), replacing any rate set above; MRP 100 with 10 gives 90.00.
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
            End If
        End If

        ' NewScheme is the per-unit rate after the scheme: Rupees on Qty subtracts a flat sum per
        ' unit, Rupees on CB spreads the sum over CbPack units, and Rupees on Amount spreads it
        ' over the quantity, e.g. 50 over 10 units takes 5 off each.
        If SchemeDisc = "Rupees on Qty" Then
            NewScheme = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        ElseIf SchemeDisc = "Rupees on CB" Then
            Var1 = Val(txtSchemeDisc.Text) / Val(CbPack)
            NewScheme = Val(txtRate.Text) - Val(Var1)
        ElseIf SchemeDisc = "Rupees on Amount" Then
            NewScheme = Format(Val(txtSchemeDisc.Text) / Val(txtQty.Text), "0.00000")
            NewScheme = Format(Val(txtRate.Text) - Val(NewScheme), "0.0000")
        ElseIf SchemeDisc = "Percentage on Qty" Then
            ' Percentage on Qty treats the percentage as extra goods and divides: rate 110 with 10
            ' gives 110 × 100 / 110 = 100, whereas Percentage on Qty Flat gives 110 − 11 = 99.
            Var1 = Val(Val(txtRate.Text) * 100) / Val(Val(txtSchemeDisc.Text) + 100)
            NewScheme = Var1
            NewScheme = Format(Val(Var1), "0.0000")
        ElseIf SchemeDisc = "Percentage on Qty Flat" Then
            Var1 = Format(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100, "0.00")
            NewScheme = Format(Val(txtRate.Text) - Val(Var1), "0.00")
        ElseIf SchemeDisc = "Add Rupees on Qty" Then
            ' The Add variants mirror the subtracting ones but raise the rate.
            NewScheme = Format(Val(txtRate.Text) + Val(txtSchemeDisc.Text), "0.00")
        ElseIf SchemeDisc = "Add Rupees on Amount" Then
            NewScheme = Format(Val(txtSchemeDisc.Text) / Val(txtQty.Text), "0.00000")
            NewScheme = Format(Val(txtRate.Text) + Val(NewScheme), "0.0000")
        ElseIf SchemeDisc = "Add Percentage on Qty" Then
            Var1 = Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100
            NewScheme = Format(Val(txtRate.Text) + Val(Var1), "0.0000")

        Else
            ' With no scheme the rate passes through unchanged.
            NewScheme = Format(Val(txtRate.Text), "0.00")
        End If
        NewScheme = Format(Val(NewScheme), "0.0000")
        ' For a bonus offer the rate is spread over paid plus bonus units: 10 + 2 on a rate of 120
        ' gives 120 × 10 / 12 = 100 per unit before multiplying by quantity; the + inside Val adds
        ' numerically because one operand is a number.
        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            Var1 = Val(NewScheme) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        ElseIf Val(txtBonus1.Text) <> "0" And Val(txtBonus2.Text) <> "0" Then
            Var1 = Val(NewScheme) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(NewScheme) * Val(txtQty.Text)
        End If
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")
        ' Net Sales lines take txtDisc straight off the amount and record no special discount;
        ' under MRPDisc this step is skipped because the rate already includes the discount.
        If cboDetailsFrom.Text = "Net Sales" Then
            If Val(txtDisc.Text) <> "0" And MRPDisc <> "True" Then
                txtAmount.Text = Val(txtAmount.Text) - Val(txtAmount.Text * Val(txtDisc.Text) / 100)
            End If
        Else
            If Val(txtDisc.Text) <> "0" Then
                ' For automobiles the amount becomes the per-unit scheme rate less txtDisc as a
                ' flat sum, and no special discount is recorded.
                If CompanyNature = "Automobiles Sales" Then
                    txtAmount.Text = Format(Val(NewScheme) - Val(txtDisc.Text), "0.00")
                    SplDiscOn = "0"
                    SplDiscValue = "0"
                Else
                    ' Otherwise txtDisc becomes the special discount, but only when MRPDisc is
                    ' "False".
                    If MRPDisc = "False" Then
                        SplDiscOn = Val(txtAmount.Text)
                        SplDiscValue = Val(txtAmount.Text) * Val(txtDisc.Text) / 100
                    End If
                End If
            ElseIf Val(txtDisc1.Text) <> "0" Then
                ' Tiered discounts compound on what is left: amount 1000 with 10, 5 and 2 gives
                ' 100, then 45 on 900, then 17.10 on 855, so SplDiscValue is 162.10 and DiscMark
                ' reads 10+5+2.
                SplDiscOn = (Val(txtAmount.Text))
                Var1 = Val(txtAmount.Text) * Val(txtDisc1.Text) / 100
                DiscMark = txtDisc1.Text
                If Val(txtDisc2.Text) <> "0" Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(var2) * Val(txtDisc2.Text) / 100
                    DiscMark += "+" + txtDisc2.Text
                End If
                If Val(txtDisc3.Text) <> "0" Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(var2) * Val(txtDisc3.Text) / 100
                    DiscMark += "+" + txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(Var1), "0.00")
            End If

            ' The cash discount is taken on the amount after the special discount; without it,
            ' DiscValue is the full amount only when txtDisc is also 0, and otherwise stays 0.
            If Val(txtDiscPercent.Text) <> "0" Then
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            ElseIf Val(txtDisc.Text) = "0" Then
                DiscValue = Val(txtAmount.Text)
            End If
        End If
        If CompanyNature = "Medicine Wholesale / Distributor" Then
            ' Because Val("STF") is 0, an STF line has already taken the zero-rate branch above,
            ' and here its DiscValue is zeroed too.
            If cboVat.Text = "STF" Then
                DiscValue = "0"
            End If
        End If
        ' Diff is the taxable value, the amount less both discounts: continuing the example, 1000
        ' − 162.10 gives 837.90, and 18% intrastate gives 75.411 in each half, unrounded.
        Dim Diff As String = (Val(txtAmount.Text) - Val(Val(SplDiscValue) + Val(Disc)))
        If Val(txtCst.Text) <> "0" Then
            CstOn = Val(Diff)
            CstValue = Val(txtCst.Text) * Val(Diff) / 100
            Cst = ""
        End If
        If Val(txtExice.Text) <> "0" Then
            ExiceOn = Val(Diff)
            ExiceValue = Val(txtExice.Text) * Val(Diff) / 100
            Exice = ""
        End If
        If Val(txtSurcharge.Text) <> "0" Then
            SurchargeOn = Val(Diff)
            SurchargeValue = Val(txtSurcharge.Text) * Val(Diff) / 100
            Surcharge = ""
        End If
        If Val(Cess) <> "0" Then
            CessOn = Val(Diff)
            CessValue = Val(Cess) * Val(Diff) / 100
        End If
        ' Cess2 is a fixed sum per unit of quantity rather than a percentage, though its base
        ' still records Diff.
        If Val(Cess2) <> "0" Then
            Cess2On = Val(Diff)
            Cess2Value = (Val(Cess2) * Val(txtQty.Text))
        End If
        ' For a taxed line only one of CstOn and ExiceOn is set, so VatOn equals Diff once; the
        ' surcharge base is left out because it repeats the excise base.
        VatOn = Val(CstOn) + Val(ExiceOn)
        VatValue = Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)
        ' Only the 0, 5, 12, 18 and 28 slabs are bucketed, 3 sharing the first as in the invoice's
        ' GST groups, and any other rate fills none.
        If Val(cboVat.Text) = "0" Or Val(cboVat.Text) = "3" Then
            ' Diff is used here because at a zero rate VatOn stays 0.
            VatOn1 = Diff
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
        VatMark = cboVat.Text + "%"
        ' Free units join the quantity, so FlatRate spreads the net amount over every unit handed
        ' over; NetAmount adds taxes and cesses and subtracts the special discount, while Disc is
        ' not subtracted.
        Dim NetQty As Decimal = Val(txtQty.Text) + Val(txtFree.Text)
        If Val(NetQty) <> "0" Then
            NetAmount = Format(Val(Val(txtAmount.Text) + Val(VatValue) + Val(CessValue) + Val(Cess2Value)) - Val(SplDiscValue), "0.00")
            FlatRate = Format(Val(Val(NetAmount) / Val(NetQty)), "0.00")
        Else
            NetRate = "0"
            NetAmount = "0"
            FlatRate = "0"
        End If
        ' The stock cost for BatchId replaces NetRate when a row exists; otherwise NetRate keeps
        ' its reset value.
        Dim cmdNetRate As New OleDb.OleDbCommand("Select NetRate from tblStockMaster where BatchId=? ", conSoft)
        cmdNetRate.Parameters.AddWithValue("?", BatchId & "")
        Dim daNetRate As New OleDb.OleDbDataAdapter(cmdNetRate)
        mytable = New DataTable
        daNetRate.Fill(mytable)
        daNetRate.Dispose()
        cmdNetRate.Dispose()
        If mytable.Rows.Count > 0 Then
            NetRate = mytable.Rows(0).Item(0).ToString
        End If
        ' Profit is the margin per unit times all units, e.g. FlatRate 110 against NetRate 95 on
        ' 12 units gives 180.00.
        Profit = Format(Val(FlatRate) - Val(NetRate), "0.00")
        Profit = Format(Val(Profit) * Val(NetQty), "0.00")
    End Sub
End Class
