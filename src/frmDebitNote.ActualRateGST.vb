' Works out the figures for one debit-note line from the form's rate, quantity, discount and tax
' inputs. ActualRateGST reads the text boxes and may rewrite the rate, MRP and tax boxes. It
' leaves its results in shared form fields: tax bases and amounts, slab breakup buckets,
' NetAmount, FlatRate and Profit. The steps run in a fixed order: clear the tax fields, settle the
' rate, compute the line amount and discounts, charge taxes on the discounted amount, then work
' out net amount and profit against the stock master's NetRate for the current BatchId.
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    'Vat Breakup

    'Cess

#Region "Calculate Functions"
    ''' <summary>
    ''' Results are written to shared fields rather than returned, so callers read Profit,
    ''' NetAmount, FlatRate and the Vat, Cst, Exice and Surcharge fields after this runs.
    ''' </summary>
    Private Sub ActualRateGST()
        'In this Procedure Rate Value and Qty will change to get profit
        txtFormat()

        Dim RQty As Decimal   'Reduced Amount Qty+Free
        Dim MCBrokenPack As Decimal = 0
        Dim Var7 As Decimal = 0
        Dim Var8 As String
        Dim var9 As String
        Dim CstMark As String
        Dim ExiceMark As String
        Dim SurchargeMark As String
        Dim FreeRate As Decimal = 0

        ' Each tax base and value is cleared so figures from an earlier line don't carry into this
        ' one; the Cess fields are not reset here, so they keep their earlier values when the cess
        ' rate is zero.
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

        ' This only fills in a missing rate: a rate above 1000 gets 12 percent, and anything up to
        ' and including 1000 gets 5 percent.
        If GSTAuto125 = "True" Then
            If Val(cboVat.Text) = "0" Then
                If Val(txtRate.Text) > "1000" Then
                    cboVat.Text = "12.00"
                Else
                    cboVat.Text = "5.00"
                End If
            End If
        End If

        'Amount of Rate if MRP and Vat Accrdg. to Rate is Changes then this flag will false & MRP will Recalculate
        If CompanyNature = "Textile Retail" Then
            If flagSaveUpdate = True Then
                ' Backs the tax out of a tax-inclusive MRP, e.g. MRP 105 at 5 percent gives
                ' 105*100/105 = 100.00.
                txtRate.Text = Format(CDec(Val(txtMrp.Text) * 100 / (Val(100) + Val(cboVat.Text))), "0.00")
            Else
                Var1 = Val(txtRate.Text) * Val(cboVat.Text) / 100
                ' CInt rounds the tax-inclusive price to a whole number, e.g. rate 99 at 12
                ' percent gives 110.88, shown as 111.00.
                txtMrp.Text = Format(CInt(Val(txtRate.Text) + Val(Var1)), "0.00")
            End If
        End If

        'If special discount on MRP then Special Discount on Rate is 0
        If Val(txtDisc1.Text) <> "0" Then
            ' When txtDisc1 has a value, txtDisc is cleared, so only one of the two discounts
            ' applies.
            txtDisc.Text = "0.00"
        End If

        If CompositionScheme = "True" Then
        End If

        ' A challan under this setting carries no tax, and the split below keeps every tax box at
        ' zero.
        If cboDetailsFrom.Text = "Challan." And SalesChallanGSTZero = "True" Then
            cboVat.Text = "0.00"
            txtCst.Text = "0.00"
            txtExice.Text = "0.00"
            txtSurcharge.Text = "0.00"
        End If

        If Val(cboVat.Text) <> "0" Then
            ' Interstate lines put the whole rate in txtCst; otherwise the rate is halved into
            ' txtExice and txtSurcharge, e.g. 18 gives 9.00 and 9.00.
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
            ' Two steps turn the discount percent into a discounted rate: MRP 200 with 10 percent
            ' gives 20.00 off, then 180.00.
            txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.00")
            txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.00")
        End If

        ' Var8 becomes the per-unit rate after the scheme discount; "Percentage on Qty" treats the
        ' percentage as extra quantity, e.g. rate 110 with 10 gives 110*100/110 = 100.00.
        If SchemeDisc = "Rupees on Qty" Then
            Var8 = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        ElseIf SchemeDisc = "Rupees on CB" Then
            Var1 = Val(txtSchemeDisc.Text) / Val(CbPack)
            Var8 = Val(txtRate.Text) - Val(Var1)
        ElseIf SchemeDisc = "Rupees on Amount" Then
            Var8 = Format(CDec(Val(txtSchemeDisc.Text) / Val(txtQty.Text)), "0.00")
            Var8 = Format(CDec(Val(txtRate.Text) - Val(Var8)), "0.00")
        ElseIf SchemeDisc = "Percentage on Qty" Then
            Var1 = Val(Val(txtRate.Text) * 100) / Val(Val(txtSchemeDisc.Text) + 100)
            Var8 = Var1
            Var8 = Format(CDec(Val(Var1)), "0.00")
        Else
            Var8 = txtRate.Text
        End If
        Var8 = Format(CDec(Val(Var8)), "0.00")

        'After Bonus Qty Calculation 
        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            Var1 = Val(Var8) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        ElseIf Val(txtBonus1.Text) <> "0" And Val(txtBonus2.Text) <> "0" Then
            Var1 = Val(Var8) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(Var8) * Val(txtQty.Text)
        End If
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")

        ' For net sales the discount comes straight off txtAmount, so SplDiscValue, Disc and
        ' DiscValue stay zero.
        If cboDetailsFrom.Text = "Net Sales" Then
            If Val(txtDisc.Text) <> "0" And MRPDisc = "False" Then
                txtAmount.Text = Val(txtAmount.Text) - Val(txtAmount.Text * Val(txtDisc.Text) / 100)
            End If
            'No Need to Calculate Simple Discount Simple Discount is ReadyMade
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

            ' The cash discount is taken after the special discount, on what remains.
            If Val(txtDiscPercent.Text) <> "0" Then
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            ElseIf Val(txtDisc.Text) = "0" Then
                DiscValue = Val(txtAmount.Text)
            End If

        End If

        'NO DISCOUNT Fro 'STF" Vat
        If CompanyNature = "Medicine Wholesale / Distributor" Then
            ' Only the DiscValue base is cleared here; Disc keeps its computed value.
            If cboVat.Text = "STF" Then
                DiscValue = "0"
            End If
        End If

        ' var9 is the taxable value that each percentage tax below is charged on.
        var9 = Val(txtAmount.Text) - Val(Val(SplDiscValue) + Val(Disc))

        If Val(txtCst.Text) <> "0" Then
            CstOn = Val(var9)
            CstValue = Val(txtCst.Text) * Val(var9) / 100
            CstMark = ""
        End If

        If Val(txtExice.Text) <> "0" Then
            ExiceOn = Val(var9)
            ExiceValue = Val(txtExice.Text) * Val(var9) / 100
            ExiceMark = ""
        End If

        If Val(txtSurcharge.Text) <> "0" Then
            SurchargeOn = Val(var9)
            SurchargeValue = Val(txtSurcharge.Text) * Val(var9) / 100
            SurchargeMark = ""
        End If

        'Cess
        If Val(Cess) <> "0" Then
            CessOn = Val(var9)
            CessValue = Val(Cess) * Val(var9) / 100
        End If

        'Cess2
        If Val(Cess2) <> "0" Then
            Cess2On = Val(var9)
            ' Unlike Cess, Cess2 is an amount per unit of quantity, not a percentage, e.g. 2 on 50
            ' units gives 100.
            Cess2Value = Val(Cess2) * Val(txtQty.Text)
        End If

        ' The surcharge base is left out so that an intra-state line, whose two halves share one
        ' base, counts that base once, while VatValue adds both halves, e.g. 18 percent on 1000
        ' gives base 1000 and tax 180.
        VatOn = Val(CstOn) + Val(ExiceOn)
        VatValue = Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)

        ' Only the 0, 5, 12, 18 and 28 slabs are bucketed, 3 sharing the first as in the note's
        ' GST groups. Any other rate leaves every breakup bucket at zero.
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
        ' Free goods count toward quantity, which lowers the per-unit figures below.
        RQty = Val(txtQty.Text) + Val(txtFree.Text)

        If Val(RQty) <> "0" Then

            ' NetAmount adds tax to the gross amount and takes off the special discount; FlatRate
            ' spreads it over paid plus free units, e.g. 1000 plus 50 tax over 10+2 units gives
            ' 87.50.
            NetAmount = Format(CDec(Val(Val(txtAmount.Text) + Val(VatValue)) - Val(SplDiscValue)), "0.00")
            FlatRate = Format(CDec(Val(Val(NetAmount) / Val(RQty))), "0.00")

        Else
            NetAmount = "0"
            FlatRate = "0"
        End If

        ' Quotes in BatchId are doubled so the value stays one string literal; with no matching
        ' row, NetRate keeps the "0.00" set at the start.
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            NetRate = mytable.Rows(0).Item(0).ToString()
        End If

        ' Profit is the per-unit margin times the total quantity, e.g. (87.50 - 80.00) * 12 =
        ' 90.00.
        Profit = Format(CDec(Val(FlatRate) - Val(NetRate)), "0.00")
        Profit = Format(CDec(Val(Profit) * Val(RQty)), "0.00")

    End Sub
#End Region
End Class
