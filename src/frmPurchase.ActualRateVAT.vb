' Works out a purchase line's effective rate, amount, discounts, excise, VAT, CST and surcharge
' from the form's text boxes, then derives the net amount and per-unit rates. Results go into
' shared form fields (CstOn, VatOn1–VatOn5, NetAmount, FlatRate and others) that each call resets
' first, so stale values never carry over. The VAT plan's base, percentage, print mark and column
' slot come from tblVATMaster, looked up by the cboVat text. The order matters: rate, then amount,
' then discounts, then excise, then VAT, then CST/surcharge, then the totals.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

#Region "Calculation Start "
    Private Sub ActualRateVAT()
        Dim Rate As String, Qty As Decimal, Discount As String, TotalAmount As Decimal, DTypeRupees As Decimal
        Dim DiscAmt As Decimal, FreeQty As String, VatPlanOn As String, Vatper As String, TotalQty As Decimal
        DiscAmt = 0
        DTypeRupees = 0
        TotalAmount = 0
        txtFormat()
        CstOn = "0"
        CstValue = "0"
        SurchargeOn = "0"
        SurchargeValue = "0"
        ExiceOn = "0"
        ExiceValue = "0"
        SplDiscOn = "0"
        SplDiscValue = "0"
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
        Dim VatMark1 As String = ""
        Dim VatMark2 As String = ""
        Dim VatMark3 As String = ""
        'Rate 

        If MRPDisc = "True" Then
            ' With MRP-based discount, the purchase rate is derived from MRP less txtDisc percent,
            ' e.g. MRP 100 and 10% gives 90.0000.
            txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.0000")
            txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.0000")
        End If
        ' Scheme discount adjusts the unit rate: "Rupees on CB" spreads the scheme amount over
        ' CBPack units, e.g. 12 over a pack of 6 takes 2 off each unit.
        If SchemeDisc = "Rupees on Qty" Then
            Rate = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        ElseIf SchemeDisc = "Rupees on CB" Then
            Var1 = Val(txtSchemeDisc.Text) / Val(CBPack)
            Rate = Val(txtRate.Text) - Val(Var1)
        ElseIf SchemeDisc = "Percentage on Qty" Then
            Rate = Format(CDec(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100), "0.00")
            Rate = Format(CDec(Val(txtRate.Text) - Val(Rate)), "0.00")
        Else
            Rate = Val(txtRate.Text)
        End If
        Rate = Format(CDec(Val(Rate)), "0.00")

        'Amount
        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            ' A bonus offer spreads the rate over paid plus bonus units, e.g. rate 10 with bonus
            ' 10+2 gives 10*10/12 = 8.3333 per unit before multiplying by quantity.
            Var1 = Val(Rate) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        ElseIf Val(txtBonus1.Text) <> "0" And Val(txtBonus2.Text) <> "0" Then
            Var1 = Val(Rate) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(Rate) * Val(txtQty.Text)
        End If
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")
        'Discount
        If cboDF.Text = "Net Sales" Then
            If Val(txtDisc.Text) <> "0" Then
                txtAmount.Text = Val(txtAmount.Text) - Val(txtAmount.Text * Val(txtDisc.Text) / 100)
            End If
        Else
            If Val(txtDisc.Text) <> "0" Then
                ' When MRPDisc is True, txtDisc was already used to build the rate above, so it is
                ' not applied again here.
                If MRPDisc = "False" Then
                    SplDiscOn = Val(txtAmount.Text)
                    SplDiscValue = Val(txtAmount.Text) * Val(txtDisc.Text) / 100
                End If
            ElseIf Val(txtDisc1.Text) <> "0" Then
                SplDiscOn = Val(txtAmount.Text)
                Var1 = Val(txtAmount.Text) * Val(txtDisc1.Text) / 100
                DiscMark = txtDisc1.Text
                If Val(txtDisc2.Text) <> "0" Then
                    Var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(Var2) * Val(txtDisc2.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc2.Text
                End If
                If Val(txtDisc3.Text) <> "0" Then
                    Var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(Var2) * Val(txtDisc3.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(Var1), "0.00")
            End If
            ' DiscValue is the amount after special discount and Disc its percentage share; both
            ' are form fields left for other code.
            If Val(txtDiscPercent.Text) <> "0" Then
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            ElseIf Val(txtDisc.Text) = "0" Then
                DiscValue = Val(txtAmount.Text)
            End If
        End If
        If CompanyNature = "Medicine Wholesale / Distributor" Then
            If cboVat.Text = "PTF" Then
                DiscValue = "0"
            End If
        End If
        ' Excise is per unit times quantity, e.g. 2 on 50 units gives 100, and it is added to the
        ' Rate-based VAT base.
        If Val(txtExice.Text) <> "0" Then
            ExiceOn = Val(txtAmount.Text)
            ExiceValue = Val(txtExice.Text) * Val(txtQty.Text)
            VatMark1 = "E*"
        End If
        'Start
        mytable = getSQLResult("Select * from tblVATMaster where VatPlan='" & cboVat.Text.Replace("'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            FreeQty = mytable.Rows(0)("FreeQty").ToString
            VatPlanOn = mytable.Rows(0)("VatOn").ToString
            Vatper = mytable.Rows(0)("Per").ToString
            VatMark = mytable.Rows(0)("PrintMark").ToString
            Dim Vat As String = mytable.Rows(0)("Col").ToString
            ' The plan's FreeQty flag decides whether free units also carry VAT.
            If FreeQty = "True" Then
                TotalQty = Val(txtQty.Text) + Val(txtFree.Text)
            Else
                TotalQty = Val(txtQty.Text)
            End If
            If VatPlanOn = "MRP" Then
                VatOn = Val(txtMrp.Text) * Val(TotalQty)
                VatValue = Val(VatOn) * Val(Vatper) / 100
            ElseIf VatPlanOn = "MRP Inclusive" Then
                VatOn = Val(txtMrp.Text) * Val(TotalQty)
                Var1 = Val(VatOn) * 5.21 / 100
                VatOn = Val(VatOn) - Val(Var1)
                VatValue = Val(VatOn) * Val(Vatper) / 100
            ElseIf VatPlanOn = "Rate" Then
                ' With VAtAfterDisc set, the special discount is taken off the base before VAT.
                If VAtAfterDisc = "True" Then
                    VatOn = Val(Val(Val(Rate) * Val(TotalQty))) + Val(ExiceValue) - Val(SplDiscValue)
                    VatValue = Val(VatOn) * Val(Vatper) / 100
                Else
                    VatOn = Val(Val(Rate) * Val(TotalQty)) + Val(ExiceValue)
                    VatValue = Val(VatOn) * Val(Vatper) / 100
                End If
            End If
            ' The plan's Col value copies the VAT into one of five slots; slot 5 also clears
            ' VatOn/VatValue, so that VAT stays out of NetAmount below.
            If Vat = "1" Then
                VatOn1 = VatOn
                VatValue1 = VatValue
            ElseIf Vat = "2" Then
                VatOn2 = VatOn
                VatValue2 = VatValue
            ElseIf Vat = "3" Then
                VatOn3 = VatOn
                VatValue3 = VatValue
            ElseIf Vat = "4" Then
                VatOn4 = VatOn
                VatValue4 = VatValue
            ElseIf Vat = "5" Then
                VatOn5 = VatOn
                VatValue5 = VatValue
                VatOn = "0.00"
                VatValue = "0.00"
            End If
        End If

        'Start 
        'CST
        If Val(txtCst.Text) <> "0" Then
            CstOn = Val(txtAmount.Text) - Val(SplDiscValue)
            CstValue = Val(CstOn) * Val(txtCst.Text) / 100
            VatMark2 = "C*"
            'Surcharge
            If Val(txtSurcharge.Text) <> "0" Then
                SurchargeOn = Val(txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(txtSurcharge.Text) / 100
                VatMark3 = "S*"
            End If
        Else
            'Surcharge
            If Val(txtSurcharge.Text) <> "0" Then
                SurchargeOn = Val(txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(txtSurcharge.Text) / 100
                VatMark3 = "S*"
            End If
        End If
        ' The print mark is the plan mark followed by the CST, surcharge and excise marks in that
        ' order.
        VatMark = VatMark + VatMark2 + VatMark3 + VatMark1


        ' Free units always count here, whatever the FreeQty flag said, so the per-unit rates
        ' spread cost over every unit received.
        TotalQty = Val(txtQty.Text) + Val(txtFree.Text)
        If Val(TotalQty) <> "0" Then
            ' Example: amount 1000, excise 100, special discount 145 and 55 units give a rate
            ' without GST of 955/55, about 17.36; NetAmount adds the VAT to the same sum.
            NetRateWithoutGST = Format(CDec(Val(Val(txtAmount.Text) + Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)) - Val(SplDiscValue)), "0.00")
            NetRateWithoutGST = Val(NetRateWithoutGST) / Val(TotalQty)
            NetAmount = Format(CDec(Val(Val(txtAmount.Text) + Val(VatValue) + Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)) - Val(SplDiscValue)), "0.00")
            FlatRate = Format(CDec(Val(Val(NetAmount) / Val(TotalQty))), "0.00")
        Else
            ' Zero quantity sets the results to "0", so there is no division by zero.
            NetRateWithoutGST = "0"
            NetRate = "0"
            NetAmount = "0"
            FlatRate = "0"
        End If
        Profit = "0"
    End Sub
#End Region
End Class
