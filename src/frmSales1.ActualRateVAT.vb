' Works out one sales line's rate, amount, discounts, VAT, CST, surcharge, excise, net amount,
' per-unit flat rate and profit from the form's text boxes and two table lookups. Results are not
' returned: they go into form-level fields such as VatValue, SplDiscValue, NetAmount, FlatRate and
' Profit, and into txtRate and txtAmount, so callers read them after the call. The steps run in a
' fixed order. The MRP discount sets the rate, then the scheme rate, then the bonus-scaled amount,
' then discounts and excise, then VAT, which reads ExiceValue and SplDiscValue, and last CST,
' surcharge, net amount and profit.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop


Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    Private Sub ActualRateVAT()
        Dim CommonFreeQty As String
        Dim CommonQty As Decimal
        Dim TermsId As String
        Dim Scheme As String
        Dim CompanyDisc As Decimal
        Dim CalcQty, FreeQtyBack As Decimal
        Dim VatPer, Vat_Col As String
        Dim Cst_C, Cst_S, E1_S As String

        CalcQty = 0
        FreeQtyBack = 0
        CompanyDisc = 0
        txtFormat()

        ' Every shared tax and discount field is reset first, so a value from an earlier line
        ' cannot carry into this one; the VAT column fields stay zero except the one chosen later.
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
        E1_S = ""
        Cst_S = ""
        Cst_C = ""
        '*************** If Discount On MRP then calculate here (26.04.2005)
        If MRPDisc = "True" Then
            ' The discount is rounded to SalesRateDecimal places before it is subtracted from MRP.
            ' For example, MRP 100 with 10 percent gives 10.00, so the rate is 90.00.
            If SalesRateDecimal = "4" Then
                Me.txtRate.Text = Format(CDec(Val(Me.txtMrp.Text) * Val(Me.txtDisc.Text) / 100), "0.0000")
                Me.txtRate.Text = Format(CDec(Val(Me.txtMrp.Text) - Val(Me.txtRate.Text)), "0.0000")
            ElseIf SalesRateDecimal = "3" Then
                Me.txtRate.Text = Format(CDec(Val(Me.txtMrp.Text) * Val(Me.txtDisc.Text) / 100), "0.000")
                Me.txtRate.Text = Format(CDec(Val(Me.txtMrp.Text) - Val(Me.txtRate.Text)), "0.000")
            Else
                Me.txtRate.Text = Format(CDec(Val(Me.txtMrp.Text) * Val(Me.txtDisc.Text) / 100), "0.00")
                Me.txtRate.Text = Format(CDec(Val(Me.txtMrp.Text) - Val(Me.txtRate.Text)), "0.00")
            End If
        End If


        '*************** Scheme Discount Calculate (09.04.2005)
        If SchemeDisc = "Rupees on Qty" Then
            Scheme = Val(Me.txtRate.Text) - Val(Me.txtSchemeDisc.Text)
        ElseIf SchemeDisc = "Rupees on CB" Then
            ' A per-carton amount is spread over CbPack units, so 12 off a carton with CbPack 6
            ' takes 2 off each unit's rate.
            Var1 = Val(Me.txtSchemeDisc.Text) / Val(CbPack)
            Scheme = Val(Me.txtRate.Text) - Val(Var1)
        ElseIf SchemeDisc = "Percentage on Qty" Then
            ' For example, rate 50 with 10 percent gives 5.00 off, so Scheme is 45.00.
            Scheme = Format(CDec(Val(Me.txtRate.Text) * Val(Me.txtSchemeDisc.Text) / 100), "0.00")
            Scheme = Format(CDec(Val(Me.txtRate.Text) - Val(Scheme)), "0.00")
        End If
        Scheme = Format(CDec(Val(Scheme)), "0.00")

        '************* Calculate Actual Rate (BONUS CALCULATE) (09.04.2005)
        If Me.txtBonus1.Text <> "" And Me.txtBonus2.Text <> "" And Val(Me.txtBonus1.Text) + Val(Me.txtBonus2.Text) <> 0 Then
            Var1 = Val(Scheme) * Val(Me.txtBonus1.Text) / Val(Me.txtBonus1.Text + Val(Me.txtBonus2.Text))
            Me.txtAmount.Text = Val(Var1) * Val(Me.txtQty.Text)
        ElseIf Val(Me.txtBonus1.Text) <> "0" And Val(Me.txtBonus2.Text) <> "0" Then
            Var1 = Val(Scheme) * Val(Me.txtBonus1.Text) / Val(Me.txtBonus1.Text + Val(Me.txtBonus2.Text))
            Me.txtAmount.Text = Val(Var1) * Val(Me.txtQty.Text)
        Else
            Me.txtAmount.Text = Val(Scheme) * Val(Me.txtQty.Text)
        End If

        ' Later steps read this rounded text, not the unrounded product.
        Me.txtAmount.Text = Format(CDec(Me.txtAmount.Text), "0.00")

        ' For Net Sales, txtDisc comes straight off txtAmount unless it was already applied to the
        ' rate from MRP. Otherwise the amount stays gross,
        ' the discount goes into SplDiscValue, and that is subtracted when NetAmount is formed.
        If Me.cboDetailsFrom.Text = "Net Sales" Then
            If Val(Me.txtDisc.Text) <> "0" And MRPDisc = "False" Then
                ' For example, amount 450 with 10 percent gives 405.
                Me.txtAmount.Text = Val(Me.txtAmount.Text) - Val(CDbl(Me.txtAmount.Text) * Val(Me.txtDisc.Text) / 100)
            End If
        Else
            'If calculate from gross sales then discount not be reduced from amount 
            'Reduce disc with in S. Disc (09.04.2005)

            ''''''****************** Special Discount On Amount  (09/04/2005)

            If Val(Me.txtDisc.Text) <> "0" Then
                If MRPDisc = "False" Then
                    ' On gross sales the amount stays whole, and the discount is held in
                    ' SplDiscValue so it comes off later at NetAmount and, when VAtAfterDisc is
                    ' set, at the VAT base.
                    SplDiscOn = Val(Me.txtAmount.Text)
                    SplDiscValue = Val(Me.txtAmount.Text) * Val(Me.txtDisc.Text) / 100
                End If
            ElseIf Val(Me.txtDisc1.Text) <> "0" Then

                ''''''****************** Special Discount On Amount  (09/04/2005)

                SplDiscOn = Val(Me.txtAmount.Text)
                ' The three discounts compound, each taken from what is left. On 1000 with 10 and
                ' 5, the first gives 100 and the second gives 900 times 5 percent, or 45, so the
                ' total is 145 and DiscMark is "10+5".
                Var1 = Val(Me.txtAmount.Text) * Val(Me.txtDisc1.Text) / 100
                DiscMark = Me.txtDisc1.Text
                If Val(Me.txtDisc2.Text) <> "0" Then
                    Var2 = Val(Me.txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + (Val(Var2) * Val(Me.txtDisc2.Text)) / 100
                    DiscMark = DiscMark + "+" + Me.txtDisc2.Text
                End If

                If Val(Me.txtDisc3.Text) <> "0" Then
                    Var2 = Val(Me.txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + (Val(Var2) * Val(Me.txtDisc3.Text)) / 100
                    DiscMark = DiscMark + "+" + Me.txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(Var1), "0.00")
            End If
            ' Disc is a percent of the amount after the special discount. When txtDisc is nonzero
            ' and txtDiscPercent is zero, DiscValue stays "0".
            If Val(Me.txtDiscPercent.Text) <> "0" Then
                DiscValue = Val(Me.txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(Me.txtDiscPercent.Text) / 100
            ElseIf Val(Me.txtDisc.Text) = "0" Then
                DiscValue = Val(Me.txtAmount.Text)
            End If
        End If

        ' For a wholesale medicine company on the STF plan, DiscValue is cleared whatever was
        ' worked out above.
        If CompanyNature = "Medicine Wholesale / Distributor" Then
            If Me.cboVat.Text = "STF" Then
                DiscValue = "0"
            End If
        End If


        ''''''**************** If Excise on Amount
        If Val(Me.txtExice.Text) <> "0" Then
            ' Excise is a fixed amount per unit times qty, not a percent; ExiceOn only records the
            ' amount it applied to.
            ExiceOn = Val(Me.txtAmount.Text)
            ExiceValue = Val(Me.txtExice.Text) * Val(Me.txtQty.Text)
            E1_S = "E*"
        End If

        '**************** Calculation of Vat on Scheme
        mytable = getSQLResult("Select * from tblVATMaster where VatPlan='" & Replace(cboVat.Text, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            CommonFreeQty = mytable.Rows(0).Item("FreeQty").ToString
            TermsId = mytable.Rows(0).Item("VatOn").ToString
            VatPer = mytable.Rows(0).Item("Per").ToString
            VatMark = mytable.Rows(0).Item("PrintMark").ToString
            Vat_Col = mytable.Rows(0).Item("Col").ToString

            ' When the plan's FreeQty flag is "True", free units are taxed as well.
            If CommonFreeQty = "True" Then
                CommonQty = Val(Me.txtQty.Text) + Val(Me.txtFree.Text)
            Else
                CommonQty = Val(Me.txtQty.Text)
            End If

            If TermsId = "MRP" Then
                VatOn = Val(Me.txtMrp.Text) * Val(CommonQty)
                VatValue = Val(VatOn) * Val(VatPer) / 100
            ElseIf TermsId = "MRP Inclusive" Then
                VatOn = Val(Me.txtMrp.Text) * Val(CommonQty)
                Var1 = Val(VatOn) * 5.21 / 100 '5.21 SERVICE TAX On MRP 
                VatOn = Val(VatOn) - Val(Var1)
                VatValue = Val(VatOn) * Val(VatPer) / 100
            ElseIf TermsId = "Rate" Then
                If VAtAfterDisc = "True" Then
                    ' For example, Scheme 45, qty 10, excise 0 and special discount 45 give a base
                    ' of 405.
                    VatOn = Val(Val(Val(Scheme) * Val(CommonQty))) + Val(ExiceValue) - Val(SplDiscValue)
                    VatValue = Val(VatOn) * Val(VatPer) / 100
                Else
                    If CompanyNature = "Medicine Wholesale / Distributor" Or CompanyNature = "Medicine Retail" Then
                        ' Medicine companies tax the plain txtRate, which is before the scheme
                        ' discount, while others tax the Scheme rate.
                        VatOn = Val(Val(Me.txtRate.Text) * Val(CommonQty)) + Val(ExiceValue)
                        VatValue = Val(VatOn) * Val(VatPer) / 100
                    Else 'Not Medicin Licenece Counter
                        VatOn = Val(Val(Scheme) * Val(CommonQty)) + Val(ExiceValue)
                        VatValue = Val(VatOn) * Val(VatPer) / 100
                    End If
                End If
            End If

            ' The VAT goes into one of five column fields. For column 5 the main VatOn and
            ' VatValue are zeroed, so that VAT is left out of NetAmount.
            If Vat_Col = "1" Then
                VatOn1 = VatOn
                VatValue1 = VatValue
            ElseIf Vat_Col = "2" Then
                VatOn2 = VatOn
                VatValue2 = VatValue
            ElseIf Vat_Col = "3" Then
                VatOn3 = VatOn
                VatValue3 = VatValue
            ElseIf Vat_Col = "4" Then
                VatOn4 = VatOn
                VatValue4 = VatValue
            ElseIf Vat_Col = "5" Then
                VatOn5 = VatOn
                VatValue5 = VatValue
                VatOn = "0.00"
                VatValue = "0.00"
            End If
        End If

        ' With or without CST, the surcharge is a percent of the amount.
        If Val(Me.txtCst.Text) <> "0" Then
            ' CST is a percent of the gross amount, and it sets its own print mark.
            CstOn = Val(Me.txtAmount.Text)
            CstValue = Val(CstOn) * Val(Me.txtCst.Text) / 100
            Cst_C = "C*"
            If Val(Me.txtSurcharge.Text) <> "0" Then
                SurchargeOn = Val(Me.txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(Me.txtSurcharge.Text) / 100
                Cst_S = "S*"
            End If
        Else
            If Val(Me.txtSurcharge.Text) <> "0" Then
                SurchargeOn = Val(Me.txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(Me.txtSurcharge.Text) / 100
                Cst_S = "S*"
            End If
        End If
        ' The plan's print mark gets a suffix for each tax used, for example "C*S*E*".
        VatMark = VatMark & Cst_C & Cst_S & E1_S
        ' Free units are counted here whatever the plan's FreeQty flag says, so the flat rate is
        ' spread over paid and free units.
        CommonQty = Val(Me.txtQty.Text) + Val(Me.txtFree.Text)
        If Val(CommonQty) <> "0" Then
            ' For example, amount 1000 plus VAT 50 less special discount 145 gives 905.00; with
            ' qty 10 and no free units, FlatRate is 90.50.
            NetAmount = Format(CDec(Val(Val(Me.txtAmount.Text) + Val(VatValue) + Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)) - Val(SplDiscValue)), "0.00")
            FlatRate = Format(CDec(Val(Val(NetAmount) / Val(CommonQty))), "0.00")
        Else
            NetAmount = "0"
            FlatRate = "0"
        End If

        ' If the batch has no stock row, NetRate stays "0.00", so Profit becomes the whole flat
        ' rate times the quantity.
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then NetRate = mytable.Rows(0).Item(0).ToString
        ' Profit per unit is multiplied by paid plus free units. For example, (90.50 minus 80)
        ' times 10 gives 105.00.
        Profit = Format(CDec(Val(FlatRate) - Val(NetRate)), "0.00")
        Profit = Format(CDec(Val(Profit) * Val(CommonQty)), "0.00")
    End Sub

End Class
