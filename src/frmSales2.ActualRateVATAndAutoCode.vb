' Prices one sales line and generates sequential codes for sales details, invoices, dues and
' challans on the sales form. ActualRateVAT reads the line's text boxes, the selected VAT plan and
' the batch's stock net rate. It leaves the amounts, discount, tax, mark, flat-rate and profit
' results in form-level fields rather than returning them. The AutoCode routines read the current
' maximum code from the database and build the next one by incrementing its numeric tail.
Imports System.Data.OleDb
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Derives the line amount from the rate after the MRP and scheme discounts, applying any bonus
    ''' split. It then works out discounts, excise, VAT by plan column, CST and surcharge, then the
    ''' per-unit flat rate and the profit against the batch net rate.
    ''' </summary>
    Private Sub ActualRateVAT()
        Dim Qty As Decimal = 0
        Dim Free As Decimal = 0
        Dim TotalQty As Decimal = 0
        Dim Rate, claim, CSM, ExMark As String
        Dim VQty, VOn, VPerc, VCol As String

        txtFormat()

        ' Every tax and discount field is reset first, so a plan or box left empty on this line
        ' does not keep the previous line's values.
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
        ExMark = ""
        CSM = ""
        claim = ""

        ' With an MRP discount the rate is rebuilt from MRP: MRP 100 and discount 10 give 10.00
        ' off, so the rate is 90.00.
        If MRPDisc = "True" Then
            txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.00")
            txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.00")
        End If
        If SchemeDisc = "Rupees on Qty" Then
            Rate = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        ElseIf SchemeDisc = "Rupees on CB" Then
            ' The scheme amount is per case, so it is spread over the pack size: 12 off on a pack
            ' of 12 takes 1 off each unit.
            Var1 = Val(txtSchemeDisc.Text) / Val(CbPack)
            Rate = Val(txtRate.Text) - Val(Var1)
        ElseIf SchemeDisc = "Percentage on Qty" Then
            Rate = Format(CDec(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100), "0.00")
            Rate = Format(CDec(Val(txtRate.Text) - Val(Rate)), "0.00")
        End If
        Rate = Format(CDec(Val(Rate)), "0.00")
        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            ' With a bonus split the paid units carry the whole value: rate 10 with bonus 10+2
            ' gives 10*10/12, about 8.33 per unit, before multiplying by quantity.
            Var1 = Val(Rate) * Val(txtBonus1.Text) / Val(CStr(txtBonus1.Text) + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        ElseIf Val(txtBonus1.Text) <> "0" And Val(txtBonus2.Text) <> "0" Then
            Var1 = Val(Rate) * Val(txtBonus1.Text) / Val(CStr(txtBonus1.Text) + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(Rate) * Val(txtQty.Text)
        End If
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")

        If cboDetailsFrom.Text = "Net Sales" Then
            ' For Net Sales the discount is taken straight off the amount. With an MRP discount it
            ' is already in the rate, so it is not applied twice.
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
                ' The three discount boxes cascade, each applying to what remains. On 1000 with
                ' 10, 5 and 2, this gives 100, then 45 on 900, then 17.10 on 855, so 162.10 with
                ' mark "10+5+2".
                SplDiscOn = Val(txtAmount.Text)
                Var1 = Val(txtAmount.Text) * Val(txtDisc1.Text) / 100
                DiscMark = txtDisc1.Text
                If Val(txtDisc2.Text) <> "0" Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + (Val(var2) * Val(txtDisc2.Text) / 100)
                    DiscMark = DiscMark + "+" + txtDisc2.Text
                End If
                If Val(txtDisc3.Text) <> "0" Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + (Val(var2) * Val(txtDisc3.Text) / 100)
                    DiscMark = DiscMark + "+" + txtDisc3.Text
                End If

                SplDiscValue = Format(CDec(Var1), "0.00")
            End If
            ' The cash discount percent applies to the amount left after the special discount;
            ' with no discount at all, the full amount becomes the discount base.
            If Val(txtDiscPercent.Text) <> "0" Then
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            ElseIf Val(txtDisc.Text) = "0" Then
                DiscValue = Val(txtAmount.Text)
            End If
        End If


        ' Under the STF plan for a medicine wholesaler the discount base is cleared, so no base
        ' remains for it.
        If CompanyNature = "Medicine Wholesale / Distributor" Then
            If cboVat.Text = "STF" Then
                DiscValue = "0"
            End If
        End If
        If Val(txtExice.Text) <> "0" Then
            ExiceOn = Val(txtAmount.Text)
            ExiceValue = Val(txtExice.Text) * Val(txtQty.Text)
            ExMark = "E*"
        End If

        ' If no row matches the plan, every VAT field keeps its zero and VatMark stays empty.
        mytable = getSQLResult("Select * from tblVATMaster where VatPlan='" & Replace(cboVat.Text, "'", "''") & "' ", False)

        If mytable.Rows.Count > 0 Then
            VQty = mytable.Rows(0)("FreeQty").ToString
            VOn = mytable.Rows(0)("VatOn").ToString
            VPerc = mytable.Rows(0)("Per").ToString
            VatMark = mytable.Rows(0)("PrintMark").ToString
            VCol = mytable.Rows(0)("Col").ToString
            If VQty = "True" Then
                TotalQty = Val(txtQty.Text) + Val(txtFree.Text)
            Else
                TotalQty = Val(txtQty.Text)
            End If
            If VOn = "MRP" Then
                VatOn = Val(txtMrp.Text) * Val(TotalQty)
                VatValue = Val(VatOn) * Val(VPerc) / 100
            ElseIf VOn = "MRP Inclusive" Then
                VatOn = Val(txtMrp.Text) * Val(TotalQty)
                ' MRP Inclusive first takes 5.21 percent off the MRP total, then applies the plan
                ' percentage to the remainder.
                Var1 = Val(VatOn) * 5.21 / 100
                VatOn = Val(VatOn) - Val(Var1)
                VatValue = Val(VatOn) * Val(VPerc) / 100
            ElseIf VOn = "Rate" Then
                If VAtAfterDisc = "True" Then
                    ' With VAT after discount the base is the scheme rate times quantity plus
                    ' excise minus the special discount. Medicine businesses instead use the box
                    ' rate before any scheme discount.
                    VatOn = Val(Val(Val(Rate) * Val(TotalQty))) + Val(ExiceValue) - Val(SplDiscValue)
                    VatValue = Val(VatOn) * Val(VPerc) / 100
                ElseIf CompanyNature = "Medicine Wholesale / Distributor" Or CompanyNature = "Medicine Retail" Then
                    VatOn = Val(Val(txtRate.Text) * Val(TotalQty)) + Val(ExiceValue)
                    VatValue = Val(VatOn) * Val(VPerc) / 100
                Else
                    VatOn = Val(Val(Rate) * Val(TotalQty)) + Val(ExiceValue)
                    VatValue = Val(VatOn) * Val(VPerc) / 100
                End If
            End If
            ' Each plan's Col decides which of the five column fields gets the base and tax.
            ' Column 5 then clears VatOn and VatValue, so its tax is not included in NetAmount
            ' below.
            If VCol = "1" Then
                VatOn1 = VatOn
                VatValue1 = VatValue
            ElseIf VCol = "2" Then
                VatOn2 = VatOn
                VatValue2 = VatValue
            ElseIf VCol = "3" Then
                VatOn3 = VatOn
                VatValue3 = VatValue
            ElseIf VCol = "4" Then
                VatOn4 = VatOn
                VatValue4 = VatValue
            ElseIf VCol = "5" Then
                VatOn5 = VatOn
                VatValue5 = VatValue
                VatOn = "0.00"
                VatValue = "0.00"
            End If
        End If

        ' With or without CST, the surcharge is a percentage of the amount.
        If Val(txtCst.Text) <> "0" Then
            CstOn = Val(txtAmount.Text)
            CstValue = Val(CstOn) * Val(txtCst.Text) / 100
            CSM = "C*"
            If Val(txtSurcharge.Text) <> "0" Then
                SurchargeOn = Val(txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(txtSurcharge.Text) / 100
                claim = "S*"
            End If
        Else
            If Val(txtSurcharge.Text) <> "0" Then
                SurchargeOn = Val(txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(txtSurcharge.Text) / 100
                claim = "S*"
            End If
        End If
        ' The print mark joins the plan mark with the CST, surcharge and excise marks, in that
        ' order.
        VatMark = VatMark & CSM & claim & ExMark

        ' Free units always count here, whatever the plan's FreeQty setting, so the flat rate is
        ' per unit delivered. A net of 110 over 10 sold and 1 free gives 10.00.
        TotalQty = Val(txtQty.Text) + Val(txtFree.Text)
        If Val(TotalQty) <> "0" Then
            NetAmount = Format(CDec(Val(Val(txtAmount.Text) + Val(VatValue) + Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)) - Val(SplDiscValue)), "0.00")
            FlatRate = Format(CDec(Val(Val(NetAmount) / Val(TotalQty))), "0.00")
        Else
            FlatRate = "0"
        End If

        ' If the batch has no stock row, NetRate stays 0.00 and the whole flat rate counts as
        ' profit.
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ", False)

        If mytable.Rows.Count > 0 Then
            NetRate = mytable.Rows(0)(0).ToString
        End If
        ' Profit per unit is the flat rate minus the stock net rate, then scaled by total quantity
        ' including free units.
        Profit = Format(CDec(Val(FlatRate) - Val(NetRate)), "0.00")
        Profit = Format(CDec(Val(Profit) * Val(TotalQty)), "0.00")

    End Sub

    ''' <summary>
    ''' Returns the next line serial for the current invoice as one more than the stored maximum.
    ''' The first line gets "1".
    ''' </summary>
    Private Function AutoCodeSl() As String

        strQuery = "Select max(Sl) from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & " '  "

        Dim dta As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim dts As New DataSet

        cmd = New OleDbCommand(strQuery, conSoft)
        dta = New OleDbDataAdapter(cmd)
        dta.Fill(dts)

        var = IIf(IsDBNull(cmd.ExecuteScalar), "", cmd.ExecuteScalar)

        If var = "" Then
            var = "1"
        Else
            var = var + 1
        End If

        ' Values below 10 are padded to two digits, so 3 becomes "04" while 9 becomes "10".
        If CInt(var) < 10 Then
            var = var.PadLeft(2, "0"c)
        End If

        dta.Dispose()
        dts.Dispose()
        cmd.Dispose()
        Return var

    End Function
    Private Function AutoCodeInvNo() As String
        ' The maximum is taken per sale type, so each type keeps its own sequence.
        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster2 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'  ", False)

        var = mytable.Rows(0)(0).ToString

        Dim onlystring, onlynumber As String

        ' With no invoice of this type yet, the first number is the sales prefix plus a type
        ' letter and 00001. A type not listed here leaves the number empty.
        If var = "" Then
            If cboDetailsFrom.Text = "Tax Invoice" Then
                var = SalesPrefix & "T00001"
            ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                var = SalesPrefix & "R00001"
            ElseIf cboDetailsFrom.Text = "Challan" Then
                var = SalesPrefix & "C00001"
            ElseIf cboDetailsFrom.Text = "Net Sales" Then
                var = SalesPrefix & "N00001"
            ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                var = SalesPrefix & "P00001"
            ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                var = SalesPrefix & "M00001"
            ElseIf cboDetailsFrom.Text = "Sales" Then
                var = SalesPrefix & "S00001"
            ElseIf cboDetailsFrom.Text = "Invoice" Then
                var = SalesPrefix & "I00001"
            ElseIf cboDetailsFrom.Text = "Challan." Then
                var = SalesPrefix & "H00001"
            End If
        Else
            ' The tail after the prefix and one type letter is incremented, and the head is kept.
            ' With prefix "AB", "ABT00007" splits into "ABT" and "00007" and becomes "ABT00008".
            Var3 = SalesPrefix.Length + 1
            Var4 = SalesPrefix.Length + 2
            onlynumber = Mid(var, CInt(Var4), var.Length)
            onlystring = Mid(var, 1, CInt(Var3))
            var = onlynumber + 1
            ' Five-digit zero padding keeps codes the same width, so the text maximum in the query
            ' still finds the highest number.
            onlynumber = Format(CInt(var), "00000")
            var = onlystring & onlynumber
        End If

        txtInvNo.Text = var
        Return var
    End Function

    ''' <summary>
    ''' Sets DuesId to the next dues code by stripping the leading "D" and incrementing: "D0000041"
    ''' becomes "D0000042", and an empty table starts at "D0000001".
    ''' </summary>
    Private Sub AutoCodeDuesId()

        mytable = getSQLResult("Select max(DuesId) from tblDuesMaster", False)

        DuesId = mytable.Rows(0)(0).ToString

        If DuesId = "" Then
            DuesId = "D0000001"
        Else
            Var1 = Mid(DuesId, 2, DuesId.Length)
            var = Var1 + 1
            Var1 = Format(CInt(var), "0000000")
            DuesId = "D" & Var1
        End If
    End Sub

    ''' <summary>
    ''' Builds the next challan number for the selected sale type. The first character of the stored
    ''' maximum is always replaced by "C", so "C00009" becomes "C00010"; with none stored it starts
    ''' at "C00001".
    ''' </summary>
    Private Function AutoCodeChallanNo() As String

        strQuery = "Select max(InvNo) from tblSalesMaster2 Where DetailsFrom = '" & Replace(cboDetailsFrom.Text, "'", "''") & "' "

        Dim dta As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim dts As New DataSet
        Dim autono, onlynumber As String

        cmd = New OleDbCommand(strQuery, conSoft)
        dta = New OleDbDataAdapter(cmd)
        dta.Fill(dts)

        autono = IIf(IsDBNull(cmd.ExecuteScalar), "", cmd.ExecuteScalar)

        If autono = "" Then
            var = "C00001"
        Else
            var = autono
            onlynumber = Mid(var, 2, var.Length)
            var = onlynumber + 1
            onlynumber = Format(CInt(var), "00000")
            var = "C" & onlynumber
        End If
        dta.Dispose()
        dts.Dispose()
        cmd.Dispose()

        Return var
    End Function
End Class
