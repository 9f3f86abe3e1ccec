' Works out one sales line's figures from the form's text boxes. It turns a GST-inclusive price or
' MRP into a base rate and splits the GST rate into one interstate field or two equal halves. It
' then applies scheme, bonus and discount rules to get the line amount, and from that the taxable
' value, the tax per component, the slab buckets, the net amount per unit and the profit against
' the stock master's net rate. Results go to class-level fields such as CstOn, VatValue1 to
' VatValue5, NetAmount and Profit, which the rest of the class reads. Both routines call txtFormat
' before any arithmetic.
Imports System.io
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    'Declaration For Action
 
    'Calculation Declaration And Variable
     'New Variable For Item Calculation 

    Private Sub ActualRateGST()
        'Declaration Of Variable
        Dim Flat, Actual As Decimal
        Dim GSTOff, CstOff, CompOff As String
        Dim Qty, VarFree As Decimal
        Dim NetRateVar As String
        Dim GSTFlat As Decimal
        Dim TaxableValue As String
        Dim SchemeRate, GSTActual As Decimal
        GSTFlat = 0
        GSTActual = 0
        Actual = 0
        Call txtFormat()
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
        CstOff = ""
        CompOff = ""
        GSTOff = ""
        DiscMark = ""
        NetRateVar = "0"
        If GSTAuto125 = "True" Then
            If Val(cboVat.Text) = ("0") Then
                ' Only runs when no rate was typed; for example a rate of 1200 gets 12.00, and a
                ' rate of 800 gets 5.00.
                If Val(txtRate.Text) > "1000" Then
                    cboVat.Text = "12.00"
                Else
                    cboVat.Text = "5.00"
                End If
            End If
        End If
        If GSTInclusive = "True" And flagSave = True Then
            ' Removes GST from an inclusive price; for example 105 at 5% gives 105 * 100 / 105 =
            ' 100.00.
            txtRate.Text = Format(CDec(Val(txtRate.Text) * 100 / (Val(100) + Val(cboVat.Text))), "0.00")
        End If
        If CompanyNature = "Textile Retail" Then
            If flagSaveUpdate = True Then
                txtRate.Text = Format(CDec(Val(txtMrp.Text) * 100 / (Val(100) + Val(cboVat.Text))), "0.00")
            Else
                Var1 = Val(txtRate.Text) * Val(cboVat.Text) / 100
                ' CInt rounds the MRP to whole rupees; for example a rate of 100 at 12% gives an
                ' MRP of 112.00.
                txtMrp.Text = Format(CInt(Val(txtRate.Text) + Val(Var1)), "0.00")
            End If
        End If
        ' The cascade discounts below only run while txtDisc is zero, so a first cascade discount
        ' clears the single discount and only one of the two applies.
        If Val(txtDisc1.Text) <> ("0") Then txtDisc.Text = "0.00"
        'Fill GST Values In Variable For Composition
        If CompositionScheme = "True" Then
            ' Zeroing the rate here sends the split below into its all-zero branch.
            cboVat.Text = "0.00"
            txtCst.Text = "0.00"
            txtExice.Text = "0.00"
            txtSurcharge.Text = "0.00"
        End If
        'Sales Challan GST Zero
        If cboDetailsFrom.Text = "Challan." And SalesChallanGSTZero = "True" Then
            cboVat.Text = "0.00"
            txtCst.Text = "0.00"
            txtExice.Text = "0.00"
            txtSurcharge.Text = "0.00"
        End If
        ' An 18% rate gives txtCst 18 for interstate billing, and 9.00 in both txtExice and
        ' txtSurcharge otherwise.
        If Val(cboVat.Text) <> ("0") Then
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
            ' The rate becomes MRP less the discount; for example an MRP of 200 at 10% gives
            ' 180.00.
            txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.00")
            txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.00")
        End If
        ' If SchemeDisc matches none of these options, NetRateVar keeps its initial "0" and the
        ' amount below comes out as zero.
        If SchemeDisc = "Rupees on Qty" Then
            NetRateVar = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        ElseIf SchemeDisc = "Rupees on CB" Then
            Var1 = Val(txtSchemeDisc.Text) / Val(CbPack)
            NetRateVar = Val(txtRate.Text) - Val(Var1)
        ElseIf SchemeDisc = "Rupees on Amount" Then
            ' The rupee scheme is spread per unit; for example 50 off over a quantity of 10 takes
            ' 5 off each unit.
            NetRateVar = Format(CDec(Val(txtSchemeDisc.Text) / Val(txtQty.Text)), "0.00")
            NetRateVar = Format(CDec(Val(txtRate.Text) - Val(NetRateVar)), "0.00")
        ElseIf SchemeDisc = "Percentage on Qty" Then
            ' This takes the scheme percentage out of the rate; for example a rate of 110 with a
            ' 10 scheme gives 100.00, whereas the Flat option below gives 110 - 11 = 99.00.
            Var1 = Val(Val(txtRate.Text) * 100) / Val(Val(txtSchemeDisc.Text) + 100)
            NetRateVar = Var1
            NetRateVar = Format(CDec(Val(Var1)), "0.00")
        ElseIf SchemeDisc = "Percentage on Qty Flat" Then
            Var1 = Format(CDec(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100), "0.00")
            NetRateVar = Format(CDec(Val(txtRate.Text) - Val(Var1)), "0.00")
        End If
        NetRateVar = Format(CDec(Val(NetRateVar)), "0.0000")
        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            Var1 = Val(NetRateVar) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        ElseIf Val(txtBonus1.Text) <> "0" And Val(txtBonus2.Text) <> "0" Then
            Var1 = Val(NetRateVar) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        Else
            ' With no bonus figures, the amount is the net rate times the quantity.
            txtAmount.Text = Val(NetRateVar) * Val(txtQty.Text)
        End If
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")
        If cboDetailsFrom.Text = "Net Sales" Then
            ' For Net Sales the discount comes straight off the amount, for example 1000 at 5%
            ' gives 950, and nothing is recorded in SplDiscValue.
            If Val(txtDisc.Text) <> ("0") And MRPDisc <> "True" Then txtAmount.Text = Val(txtAmount.Text) - Val(CDbl(txtAmount.Text) * Val(txtDisc.Text) / 100)
        Else
            If Val(txtDisc.Text) <> ("0") Then
                If MRPDisc = "False" Then
                    SplDiscOn = Val(txtAmount.Text)
                    SplDiscValue = Val(txtAmount.Text) * Val(txtDisc.Text) / 100
                End If
            ElseIf Val(txtDisc1.Text) <> ("0") Then
                SplDiscOn = Val(txtAmount.Text)
                ' Each later discount applies to what is left after the earlier ones; for example
                ' 1000 at 10 then 5 gives 100 + 900 * 5% = 145, and DiscMark becomes "10+5".
                Var1 = Val(txtAmount.Text) * Val(txtDisc1.Text) / 100
                DiscMark = txtDisc1.Text
                If Val(txtDisc2.Text) <> ("0") Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(var2) * Val(txtDisc2.Text) / 100
                    DiscMark = DiscMark + "+" + txtDisc2.Text
                End If
                If Val(txtDisc3.Text) <> ("0") Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(var2) * Val(txtDisc3.Text) / 100
                    DiscMark = DiscMark + "+" + txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(Var1), "0.00")
            End If
            If Val(txtDiscPercent.Text) <> ("0") Then
                ' The percentage discount applies after the special discount; for example (1000 -
                ' 145) at 2% gives 17.1.
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            ElseIf Val(txtDisc.Text) = ("0") Then
                DiscValue = Val(txtAmount.Text)
            End If
        End If
        If CompanyNature = "Medicine Wholesale / Distributor" Then
            If cboVat.Text = ("STF") Then DiscValue = "0"
        End If
        ' Both discounts come off the amount before any tax is worked out.
        TaxableValue = Val(txtAmount.Text) - Val(Val(SplDiscValue) + Val(Disc))
        ' Each component is its own percentage of the same taxable value; for example 1000 at 9%
        ' gives 90.
        If Val(txtCst.Text) <> ("0") Then
            CstOn = Val(TaxableValue)
            CstValue = Val(txtCst.Text) * Val(TaxableValue) / 100
            GSTOff = ""
        End If
        If Val(txtExice.Text) <> ("0") Then
            ExiceOn = Val(TaxableValue)
            ExiceValue = Val(txtExice.Text) * Val(TaxableValue) / 100
            CstOff = ""
        End If
        If Val(txtSurcharge.Text) <> ("0") Then
            SurchargeOn = Val(TaxableValue)
            SurchargeValue = Val(txtSurcharge.Text) * Val(TaxableValue) / 100
            CompOff = ""
        End If
        If Val(Cess) <> ("0") Then
            CessOn = Val(TaxableValue)
            CessValue = Val(Cess) * Val(TaxableValue) / 100
        End If
        If Val(Cess2) <> ("0") Then
            Cess2On = Val(TaxableValue)
            ' Unlike the other taxes, this cess is a fixed amount per unit times the quantity, not
            ' a percentage.
            Cess2Value = Val(Cess2) * Val(txtQty.Text)
        End If
        ' At most one of CstOn and ExiceOn is nonzero, because the split above fills either txtCst
        ' or txtExice, so VatOn counts the taxable value only once. VatValue adds all three tax
        ' amounts.
        VatOn = Val(CstOn) + Val(ExiceOn)
        VatValue = Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)
        ' Only the 0, 5, 12, 18 and 28 slabs are bucketed, 3 sharing the first as in the invoice's
        ' GST groups; any other rate stays in VatValue but in no slab.
        If Val(cboVat.Text) = ("0") Or Val(cboVat.Text) = ("3") Then
            VatOn1 = VatOn
            VatValue1 = VatValue
        ElseIf Val(cboVat.Text) = ("5") Then
            VatOn2 = VatOn
            VatValue2 = VatValue
        ElseIf Val(cboVat.Text) = ("12") Then
            VatOn3 = VatOn
            VatValue3 = VatValue
        ElseIf Val(cboVat.Text) = ("18") Then
            VatOn4 = VatOn
            VatValue4 = VatValue
        ElseIf Val(cboVat.Text) = ("28") Then
            VatOn5 = VatOn
            VatValue5 = VatValue
        End If
        ' VatMark holds the label, such as "18.00%".
        VatMark = cboVat.Text + "%"
        'Net Rate Calculation
        VarFree = Val(txtQty.Text) + Val(txtFree.Text)
        ' Free units count in the per-unit figure, and the zero check keeps the division from
        ' failing.
        If Val(VarFree) <> ("0") Then
            NetAmount = Format(CDec(Val(Val(txtAmount.Text) + Val(VatValue)) - Val(SplDiscValue)), "0.00")
            ' For example NetAmount 1050 over 10 units gives a FlatRate of 105.00.
            FlatRate = Format(CDec(Val(Val(NetAmount) / Val(VarFree))), "0.00")
        Else : NetRate = "0" : FlatRate = "0"
        End If
        ' Quotes in BatchId are doubled so the SQL string stays well formed. If no row comes back,
        ' NetRate keeps the value set earlier in this routine.
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            NetRate = mytable.Rows(0).Item(0).ToString
        End If
        'Profit Calculation
        Profit = Format(CDec(Val(FlatRate) - Val(NetRate)), "0.00")
        ' Profit per unit times all units, free ones included; for example (105 - 90) * 10 =
        ' 150.00.
        Profit = Format(CDec(Val(Profit) * Val(VarFree)), "0.00")
       
    End Sub

    ''' <summary>
    ''' Clears the same shared tax, discount and profit fields as ActualRateGST and then fills the
    ''' amount fields straight from other boxes, with no tax or discount arithmetic. VatOn is not
    ''' reset here, so txtAmount takes whatever VatOn was last given, or zero if it is blank.
    ''' NetAmount is the quantity times the sum of the two bonus boxes divided by 100, kept to three
    ''' decimals; for example a quantity of 10 with 75 and 5 gives 8.000. txtExice and txtSurcharge
    ''' are overwritten with copies of txtCB and txtQty.
    ''' </summary>
    Private Sub ActualRateGSTJewelery()
        'Declaration Of Variable
        Dim Flat, Actual, Var1 As Decimal
        Dim GSTOff, CstOff, CompOff As String
        Dim Qty, VarFree As Decimal
        Dim NetRateVar As String
        Dim GSTFlat As Decimal
        Dim SchemeRate, GSTActual As Decimal
        GSTFlat = 0
        GSTActual = 0
        Actual = 0
        Call txtFormat()
        CstOn = "0"
        CstValue = "0"
        SurchargeOn = "0"
        SurchargeValue = "0"
        ExiceOn = "0"
        ExiceValue = "0"
        SplDiscOn = "0"
        SplDiscValue = "0"
        VatMark = ""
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
        CstOff = ""
        CompOff = ""
        GSTOff = ""
        DiscMark = ""
        NetRateVar = "0"
        Profit = "0"
        FlatRate = "0"
        If VatOn = "" Then VatOn = "0"
        NetAmount = Format(CDec(Val(txtQty.Text) * Val(Val(txtBonus1.Text) + Val(txtBonus2.Text)) / 100), "0.000")
        txtAmount.Text = Format(CDec(Val(VatOn)), "0.00")
        txtExice.Text = txtCB.Text
        txtSurcharge.Text = txtQty.Text
    End Sub
End Class
