' Works out the per-line sales figures on frmSales3. It fixes the selling rate from the MRP
' discount and the scheme discount, builds the line amount, then derives the special discount,
' excise, VAT, CST and surcharge. VAT is computed on the basis set for the plan in tblVATMaster
' and filed into one of five column buckets. It ends with the net amount, the flat per-unit rate
' and the profit measured against the batch's stock net rate. Results go into form-level fields
' and into txtRate and txtAmount, so BatchId and the item text boxes must be filled before the
' call.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

#Region " Variable Declartion "

#End Region

#Region "Actual Rate VAT Code"
    Private Sub ActualRateVAT()
        Dim CompoundVatOn As Decimal
        Dim VatColumn As String
        Dim DiscVatPrintMark As String
        Dim ExiceVatPrintMark As String
        Dim SurchargeVatPrintMark As String
        Dim FreeQty As String
        Dim VatPer As String
        Dim VatOnTxt As String
        Dim TotalQty As Decimal
        Dim VatRs As Decimal
        Dim Amt As Decimal
        Dim DiscRate As String
        Amt = 0
        VatRs = 0
        CompoundVatOn = 0
        Call txtFormat()
        ' Every shared tax and discount field is reset first, so figures from the previously
        ' edited line cannot carry into this one.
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
        'SalesRateDecimalPlaces
        'SchemeDisc/Scheme on MRP or Rate

        NetRate = "0.00"
        ExiceVatPrintMark = ""
        SurchargeVatPrintMark = ""
        DiscVatPrintMark = ""

        ' With MRP discount on, the rate is the MRP less txtDisc percent, rounded to the
        ' configured decimals. For example, MRP 100 and Disc 10 give 10.00, then a rate of 90.00.
        If ModFunction.MRPDisc = "True" Then
            If ModFunction.SalesRateDecimal = "4" Then
                txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.0000")
                txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.0000")
            ElseIf ModFunction.SalesRateDecimal = "3" Then
                txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.000")
                txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.000")
            Else
                txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.00")
                txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.00")
            End If
        End If
        ' The scheme discount lowers the per-unit rate. "Rupees on CB" spreads the scheme amount
        ' over the pack size, so a scheme of 12 on a pack of 24 takes 0.50 off each unit.
        If ModFunction.SchemeDisc = "Rupees on Qty" Then
            DiscRate = Val(txtRate.Text) - Val(txtSchemeDisc.Text)

        ElseIf ModFunction.SchemeDisc = "Rupees on CB" Then
            ModFunction.Var1 = Val(txtSchemeDisc.Text) / Val(CbPack)
            DiscRate = Val(txtRate.Text) - Val(ModFunction.Var1)
        ElseIf ModFunction.SchemeDisc = "Percentage on Qty" Then
            ' Percentage scheme example: a rate of 50 with a scheme of 10 gives 5.00 off, leaving
            ' 45.00.
            DiscRate = Format(CDec(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100), "0.00")
            DiscRate = Format(CDec(Val(txtRate.Text) - Val(DiscRate)), "0.00")
        End If

        'Upto 2 decimal places
        DiscRate = Format(CDec(Val(DiscRate)), "0.00")

        ' When a bonus scheme is entered, the rate is scaled by the paid share of the bonus before
        ' multiplying by quantity. For example, 10+2 at a rate of 12 charges 10 per unit.
        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            ModFunction.Var1 = Val(DiscRate) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(ModFunction.Var1) * Val(txtQty.Text)

        ElseIf Val(txtBonus1.Text) <> "0" And Val(txtBonus2.Text) <> "0" Then
            ModFunction.Var1 = Val(DiscRate) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(ModFunction.Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(DiscRate) * Val(txtQty.Text)
        End If
        '******************Round Off Amount Value**********************
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")

        'DETAIL FROM NET SALES

        If cboDetailsFrom.Text = "Net Sales" Then
            If Val(txtDisc.Text) <> "0" And ModFunction.MRPDisc <> "True" Then
                txtAmount.Text = Val(txtAmount.Text) - Val(CDbl(txtAmount.Text) * Val(txtDisc.Text) / 100)
            End If
        Else
            If Val(txtDisc.Text) <> "0" Then
                If ModFunction.MRPDisc = "False" Then
                    SplDiscOn = Val(txtAmount.Text)
                    SplDiscValue = (Val(txtAmount.Text) * Val(txtDisc.Text) / 100)
                End If
            ElseIf Val(txtDisc1.Text) <> "0" Then
                SplDiscOn = Val(txtAmount.Text)
                ModFunction.Var1 = (Val(txtAmount.Text) * Val(txtDisc1.Text) / 100)
                DiscMark = txtDisc1.Text

                If Val(txtDisc2.Text) <> "0" Then
                    var2 = Val(txtAmount.Text) - Val(ModFunction.Var1)
                    ModFunction.Var1 = Val(ModFunction.Var1) + Val(var2) * Val(txtDisc2.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc2.Text
                End If
                If Val(txtDisc3.Text) <> "0" Then
                    var2 = Val(txtAmount.Text) - Val(ModFunction.Var1)
                    ModFunction.Var1 = Val(ModFunction.Var1) + Val(var2) * Val(txtDisc3.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(ModFunction.Var1), "0.00")
            End If

            ' The trade discount base is the amount after the special discount. When no percentage
            ' discount is given either, the whole amount is the base.
            If Val(txtDiscPercent.Text) <> "0" Then
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            ElseIf Val(txtDisc.Text) = "0" Then
                DiscValue = Val(txtAmount.Text)
            End If
        End If

        If ModFunction.CompanyNature = "Medicine Wholesale / Distributor" Then
            If cboVat.Text = "STF" Then
                DiscValue = "0"
            End If
        End If


        ' Excise is a per-unit amount times quantity, not a percentage, and it is marked "E*" on
        ' print.
        If Val(txtExice.Text) <> "0" Then
            ExiceOn = Val(txtAmount.Text)
            ExiceValue = Val(txtExice.Text) * Val(txtQty.Text)
            ExiceVatPrintMark = "E*"
        End If

        '******HERE WE CODE FOR TBLVATMASTER ENTERIES
        mytable = getSQLResult("Select * from tblVATMaster where VatPlan='" & Replace(cboVat.Text, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            FreeQty = mytable.Rows(0).Item("FreeQty").ToString
            VatOnTxt = mytable.Rows(0).Item("VatOn").ToString
            VatPer = mytable.Rows(0).Item("Per").ToString
            VatMark = mytable.Rows(0).Item("PrintMark").ToString
            VatColumn = mytable.Rows(0).Item("Col").ToString

            ' The FreeQty flag decides whether free units are taxed along with sold ones.
            If FreeQty = "True" Then
                TotalQty = Val(txtQty.Text) + Val(txtFree.Text)
            Else
                TotalQty = Val(txtQty.Text)
            End If
            '******************** New VAT Work ********************
            If VatOnTxt = "MRP" Then
                VatOn = Val(txtMrp.Text) * Val(TotalQty)
                VatValue = Val(VatOn) * Val(VatPer) / 100

            ElseIf VatOnTxt = "MRP Inclusive" Then
                VatOn = Val(txtMrp.Text) * Val(TotalQty)
                ModFunction.Var1 = Val(VatOn) * 5.21 / 100
                VatOn = Val(VatOn) - Val(ModFunction.Var1)
                VatValue = Val(VatOn) * Val(VatPer) / 100

            ElseIf VatOnTxt = "Rate" Then

                ' With VAT after discount, the base is the scheme-discounted value plus excise
                ' minus the special discount. Otherwise, medicine businesses tax the undiscounted
                ' txtRate and others tax DiscRate.
                If ModFunction.VAtAfterDisc = "True" Then

                    VatOn = Val(Val(Val(DiscRate) * Val(TotalQty))) + Val(ExiceValue) - Val(SplDiscValue)
                    VatValue = Val(VatOn) * Val(VatPer) / 100
                Else

                    If ModFunction.CompanyNature = "Medicine Wholesale / Distributor" Or ModFunction.CompanyNature = "Medicine Retail" Then
                        VatOn = Val(Val(txtRate.Text) * Val(TotalQty)) + Val(ExiceValue)
                        VatValue = Val(VatOn) * Val(VatPer) / 100
                    Else
                        VatOn = Val(Val(DiscRate) * Val(TotalQty)) + Val(ExiceValue)
                        VatValue = Val(VatOn) * Val(VatPer) / 100
                    End If


                End If

            End If

            ' The Col value routes the result into one of five buckets. Column 5 also clears VatOn
            ' and VatValue, so its VAT is not added into NetAmount below.
            If VatColumn = "1" Then
                VatOn1 = VatOn
                VatValue1 = VatValue
            ElseIf VatColumn = "2" Then

                VatOn2 = VatOn
                VatValue2 = VatValue
            ElseIf VatColumn = "3" Then

                VatOn3 = VatOn
                VatValue3 = VatValue
            ElseIf VatColumn = "4" Then

                VatOn4 = VatOn
                VatValue4 = VatValue
            ElseIf VatColumn = "5" Then

                VatOn5 = VatOn
                VatValue5 = VatValue
                VatOn = "0.00"
                VatValue = "0.00"
            End If
        End If


        ' CST and surcharge are each computed on the line amount. Surcharge is applied whether or
        ' not CST is present.
        If Val(txtCst.Text) <> "0" Then
            CstOn = Val(txtAmount.Text)
            CstValue = Val(CstOn) * Val(txtCst.Text) / 100
            DiscVatPrintMark = "C*"
            If Val(txtSurcharge.Text) <> "0" Then
                SurchargeOn = Val(txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(txtSurcharge.Text) / 100
                SurchargeVatPrintMark = "S*"
            End If
        Else
            If Val(txtSurcharge.Text) <> "0" Then
                SurchargeOn = Val(txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(txtSurcharge.Text) / 100
                SurchargeVatPrintMark = "S*"
            End If
        End If
        ' Print marks are appended in a fixed order after the plan's own mark.
        VatMark = VatMark & DiscVatPrintMark & SurchargeVatPrintMark & ExiceVatPrintMark
        ' Quantity is recomputed to include free units regardless of the FreeQty flag, so the flat
        ' rate is spread over every unit delivered.
        TotalQty = Val(txtQty.Text) + Val(txtFree.Text)

        If Val(TotalQty) <> "0" Then
            ' Example: amount 900, VAT 45, no other charges, and 9 sold plus 1 free give a
            ' NetAmount of 945.00 and a FlatRate of 94.50.
            NetAmount = Format(CDec(Val(Val(txtAmount.Text) + Val(VatValue) + Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)) - Val(SplDiscValue)), "0.00")
            FlatRate = Format(CDec(Val(Val(NetAmount) / Val(TotalQty))), "0.00")
        Else
            NetRate = "0"
            NetAmount = "0"
            FlatRate = "0"
        End If
        ' The batch's stock net rate replaces the default when a row exists for BatchId.
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            NetRate = mytable.Rows(0)(0).ToString
        End If

        ' Profit is the per-unit margin over the stock net rate, then scaled by the total quantity
        ' including free units.
        Profit = Format(CDec(Val(FlatRate) - Val(NetRate)), "0.00")

        Profit = Format(CDec(Val(Profit) * Val(TotalQty)), "0.00")

    End Sub
#End Region

End Class
