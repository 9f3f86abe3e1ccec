' Prices one purchase line and generates the next key numbers for purchase and dues records.
' ActualRateGST reads the rate, quantity, free, bonus, discount and GST boxes. It resets and then
' fills the form-level tax fields: the On/Value pairs, the five rate buckets, NetAmount and
' FlatRate. It writes the line amount and flat rate back to the text boxes. Each AutoCode function
' reads the highest existing key from one table and builds the next one. They all use the shared
' form field var as their working value, so var only holds the latest call's result.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports AxWMPLib
Imports Microsoft.Office.Interop
Imports System.Math

Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

#Region "Function"

    ''' <summary>
    ''' The order of steps matters. The GST rate is fixed and split first. Then the rate is reduced
    ''' by MRP and scheme discounts, the line amount is built, discounts are taken off, and only the
    ''' remaining taxable value is taxed.
    ''' </summary>
    Private Sub ActualRateGST()
        Dim SSql As String
        Dim SSQL1 As String
        Dim VatValueHelp As Decimal
        Dim VatValue1Help As String
        Dim VatValue2Help As String
        Dim ItemDisc3 As String
        Dim ItemDisc As Decimal = 0
        Dim ItemRate As String
        Dim SaleRateHelp As String
        Dim TotalQty As Decimal
        Dim TotalQtyHelp As String
        Dim ItemGrossAmount As Decimal
        Dim FlatRateHelp As String
        ItemGrossAmount = 0
        Dim PurRate As String

        txtFormat()

        ' Every derived field is reset because the blocks below only assign a field when its own
        ' rate or discount is nonzero. Without the reset, values from the previously priced item
        ' would carry over.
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

        ItemDisc3 = ""
        SSql = ""
        SSQL1 = ""
        ModFunction.Disc = ""

        CessOn = "0"
        CessValue = "0"
        Cess2On = "0"
        Cess2Value = "0"

        NetRateWithoutGST = "0"

        'GST Calculation 
        If ModFunction.GSTAuto125 = "True" Then
            ' Picks a default GST rate only when none is entered. For example, a rate of 1500
            ' gives 12.00 and a rate of 800 gives 5.00.
            If Val(cboVat.Text) = "0" Then
                If Val(txtRate.Text) > "1000" Then
                    cboVat.Text = "12.00"
                Else
                    cboVat.Text = "5.00"
                End If
            End If
        End If

        If cboDF.Text = "Challan." And ModFunction.SalesChallanGSTZero = "True" Then
            cboVat.Text = "0.00"
            txtCst.Text = "0.00"
            txtExice.Text = "0.00"
            txtSurcharge.Text = "0.00"
        End If

        ' Interstate bills put the whole rate in txtCst. Other bills split it in half across
        ' txtExice and txtSurcharge, so 18 becomes 9.00 and 9.00. With GST off, or a zero rate,
        ' all three are cleared.
        If ModFunction.GST = "True" Then
            If Not Val(cboVat.Text) = "0" Then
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
        Else
            txtCst.Text = "0.00"
            txtExice.Text = "0.00"
            txtSurcharge.Text = "0.00"
        End If

        ' The purchase rate becomes MRP less the discount percent. For example, MRP 200 with 10
        ' gives 200 - 20 = 180.0000. Because the discount is already inside the rate here, the
        ' later txtDisc handling is skipped when MRPDisc is "True".
        If ModFunction.MRPDisc = "True" Then
            txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.0000")
            txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.0000")
        End If

        ' Scheme discounts reduce the unit rate. "Rupees on CB" spreads the entered amount over
        ' CBPack units first. The two percentage modes differ only in rounding: four decimals
        ' versus two. "Rupees on Amount" is not handled here; it comes off the whole line further
        ' down.
        If ModFunction.SchemeDisc = "Rupees on Qty" Then
            PurRate = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        ElseIf ModFunction.SchemeDisc = "Rupees on CB" Then
            ModFunction.Var1 = Val(txtSchemeDisc.Text) / Val(CBPack)
            PurRate = Val(txtRate.Text) - Val(ModFunction.Var1)
        ElseIf ModFunction.SchemeDisc = "Percentage on Qty" Then
            PurRate = Format(CDec(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100), "0.0000")
            PurRate = Format(CDec(Val(txtRate.Text) - Val(PurRate)), "0.0000")
        ElseIf ModFunction.SchemeDisc = "Percentage on Qty Flat" Then
            ModFunction.Var1 = Format(CDec(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100), "0.00")
            PurRate = Format(CDec(Val(txtRate.Text) - Val(ModFunction.Var1)), "0.00")
        Else
            PurRate = Val(txtRate.Text)
        End If
        ' PurRate is kept to four decimals before it is multiplied by the quantity.
        PurRate = Format(CDec(Val(PurRate)), "0.0000")

        ' With a bonus scheme, the rate is scaled by Bonus1/(Bonus1+Bonus2) before multiplying by
        ' quantity. For example, rate 12 with 10+2 gives 12*10/12 = 10 per unit.
        If Not txtBonus1.Text = "" And Not txtBonus2.Text = "" And Not Val(txtBonus1.Text) + Val(txtBonus2.Text) = 0 Then
            ModFunction.Var1 = Val(PurRate) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(ModFunction.Var1) * Val(txtQty.Text)
        ElseIf Not Val(txtBonus1.Text) = "0" And Not Val(txtBonus2.Text) = "0" Then
            ModFunction.Var1 = Val(PurRate) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(ModFunction.Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(PurRate) * Val(txtQty.Text)
        End If

        If ModFunction.SchemeDisc = "Rupees on Amount" Then
            txtAmount.Text = Val(Val(txtAmount.Text) - Val(txtSchemeDisc.Text))
        End If
        ' Rounds the line amount to two decimals before any discount is taken from it.
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")

        ' For "Net Purchase" the percent discount is subtracted straight from txtAmount, so no
        ' SplDisc fields are set. Other document types record the discount separately in SplDiscOn
        ' and SplDiscValue.
        If cboDF.Text = "Net Purchase" Then
            If Not Val(txtDisc.Text) = "0" And ModFunction.MRPDisc = "False" Then
                txtAmount.Text = Val(txtAmount.Text) - Val(txtAmount.Text * Val(txtDisc.Text) / 100)
            End If
        Else

            ' A single txtDisc percent takes priority. The Disc1/Disc2/Disc3 chain is used only
            ' when txtDisc is zero.
            If Not Val(txtDisc.Text) = "0" Then
                If ModFunction.MRPDisc = "False" Then
                    SplDiscOn = Val(txtAmount.Text)
                    SplDiscValue = Val(txtAmount.Text) * Val(txtDisc.Text) / 100
                End If
            ElseIf Not Val(txtDisc1.Text) = "0" Then
                SplDiscOn = Val(txtAmount.Text)
                ModFunction.Var1 = Val(txtAmount.Text) * Val(txtDisc1.Text) / 100
                DiscMark = txtDisc1.Text
                ' Each further discount applies to what is left after the earlier ones. For
                ' example, 1000 with 10+5 gives 100, then 5% of 900 = 45, so the total is 145.
                ' DiscMark records this as "10+5".
                If Not Val(txtDisc2.Text) = "0" Then
                    ModFunction.Var2 = Val(txtAmount.Text) - Val(ModFunction.Var1)
                    ModFunction.Var1 = Val(ModFunction.Var1) + Val(ModFunction.Var2) * Val(txtDisc2.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc2.Text
                End If
                If Not Val(txtDisc3.Text) = "0" Then
                    ModFunction.Var2 = Val(txtAmount.Text) - Val(ModFunction.Var1)
                    ModFunction.Var1 = Val(ModFunction.Var1) + Val(ModFunction.Var2) * Val(txtDisc3.Text) / 100
                    DiscMark = DiscMark & "+" & txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(ModFunction.Var1), "0.00")
            End If

            ' The extra percent discount is taken on the amount left after the special discount,
            ' and the result goes into ModFunction.Disc. DiscValue keeps the base it was computed
            ' on.
            If Not Val(txtDiscPercent.Text) = "0" Then
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                ModFunction.Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            ElseIf Val(txtDisc.Text) = "0" Then
                DiscValue = Val(txtAmount.Text)
            End If

        End If

        ' For this company nature, an "STF" rate entry zeroes DiscValue.
        If ModFunction.CompanyNature = "Medicine Wholesale / Distributor" Then
            If cboVat.Text = "STF" Then
                DiscValue = "0"
            End If
        End If

        'Discount on Net

        ItemRate = Val(txtAmount.Text) - Val(Val(SplDiscValue) + Val(ModFunction.Disc))

        'CST
        If Not Val(txtCst.Text) = "0" Then
            ' ItemRate is the taxable value: the line amount less both the special and the extra
            ' discount. CST, the two GST halves and Cess are each a percent of it.
            CstOn = Val(ItemRate)
            CstValue = Val(txtCst.Text) * Val(ItemRate) / 100
            SSQL1 = ""
        End If

        'Exice
        If Not Val(txtExice.Text) = "0" Then
            ExiceOn = Val(ItemRate)
            ExiceValue = Val(txtExice.Text) * Val(ItemRate) / 100
            ItemDisc3 = ""
        End If

        'Surcharge
        If Not Val(txtSurcharge.Text) = "0" Then
            SurchargeOn = Val(ItemRate)
            SurchargeValue = Val(txtSurcharge.Text) * Val(ItemRate) / 100
            SSql = ""
        End If

        'Cess
        If Not Val(Cess) = "0" Then
            CessOn = Val(ItemRate)
            CessValue = Val(Cess) * Val(ItemRate) / 100
        End If
        'Cess2
        If Not Val(Cess2) = "0" Then
            Cess2On = Val(ItemRate)
            ' Unlike the other taxes, Cess2 is a fixed amount per unit of txtQty, not a percent of
            ' ItemRate.
            Cess2Value = Val(Cess2) * Val(txtQty.Text)
        End If

        ' Only CstOn and ExiceOn form the taxable base. Intrastate bills set both the Exice and
        ' Surcharge halves on the same ItemRate, so adding SurchargeOn would count the base twice.
        ' The tax value sums all three parts, but Cess is left out.
        VatOn = Val(CstOn) + Val(ExiceOn)
        VatValue = Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)

        ' Only 0, 5, 12, 18 and 28 have buckets, 3 sharing the first as in the bill's GST groups.
        ' Any other rate leaves all five at zero.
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

        ' Builds a label from the rate box text, for example "12.00%".
        VatMark = cboVat.Text & "%"

        ' Free units count toward the quantity, so they lower the per-unit net and flat rates.
        TotalQty = Val(txtQty.Text) + Val(txtFree.Text)
        If Not Val(TotalQty) = "0" Then
            ' For example, amount 1000, special discount 100, a 12% tax of 108, quantity 10 and
            ' free 2 give 900/12 = 75.00 without GST. NetAmount is 1008 and FlatRate is 1008/12 =
            ' 84.00. Note that ModFunction.Disc is not taken out of these figures.
            NetRateWithoutGST = Format(CDec(Val(Val(txtAmount.Text) - Val(SplDiscValue)) / Val(TotalQty)), "0.00")
            NetAmount = Format(CDec(Val(Val(txtAmount.Text) + Val(VatValue)) - Val(SplDiscValue)), "0.00")
            FlatRate = Format(CDec(Val(Val(NetAmount) / Val(TotalQty))), "0.00")
        Else
            NetRateWithoutGST = "0"
            NetRate = "0"
            NetAmount = "0"
            FlatRate = "0"
        End If
        txtFlatRate.Text = FlatRate

        Profit = "0"

    End Sub

    ''' <summary>
    ''' Returns the next line serial within the purchase in txtPurNo. For example, no rows gives
    ''' "01", a maximum of 3 gives "04", and 9 gives "10". Values under 10 are padded to two digits.
    ''' </summary>
    Private Function AutoCodeSl() As String
        ModFunction.strQuery = "Select max(Sl) from tblPurchaseDetails where PurNo=?"
        Dim DrAuto As DataSet = New DataSet
        Dim RsAuto As String
        Dim CmdAuto As OleDbCommand
        Dim DaAuto As OleDbDataAdapter
        CmdAuto = New OleDbCommand(ModFunction.strQuery, ModConnectivity.conSoft)
        CmdAuto.Parameters.AddWithValue("@PurNo", txtPurNo.Text)
        DaAuto = New OleDbDataAdapter(CmdAuto)
        DaAuto.Fill(DrAuto)
        ' ExecuteScalar, unlike Fill, does not open the connection itself, so
        ' ModConnectivity.conSoft must already be open. A DBNull maximum, meaning the purchase has
        ' no lines yet, becomes "".
        RsAuto = IIf(IsDBNull(CmdAuto.ExecuteScalar), "", CmdAuto.ExecuteScalar)
        If RsAuto = "" Then
            var = "1"
        Else
            var = RsAuto
            var = var + 1
        End If
        If CInt(var) < 10 Then
            var = var.PadLeft(2, "0"c)
        End If
        DaAuto.Dispose()
        DrAuto.Dispose()
        CmdAuto.Dispose()
        Return var
    End Function

    ''' <summary>
    ''' Returns the next purchase number for the document type in cboDF and also writes it into
    ''' txtPurNo.
    ''' </summary>
    Private Function AutoCodePurNo() As String
        Dim v1 As String
        Dim v2 As String
        Dim CmdAuto As OleDbCommand = New OleDbCommand("Select max(PurNo) from tblPurchaseMaster where DF= ?", ModConnectivity.conSoft)
        CmdAuto.Parameters.AddWithValue("@DF", cboDF.Text)
        Dim DaAuto As OleDbDataAdapter = New OleDbDataAdapter(CmdAuto)
        Dim DtAuto As DataTable = New DataTable
        DaAuto.Fill(DtAuto)
        var = DtAuto.Rows(0).Item(0).ToString()
        DaAuto.Dispose()
        DtAuto.Dispose()
        CmdAuto.Dispose()
        ' With no existing rows, numbering starts at 00001 with a one-letter prefix for the type.
        ' A type not listed here leaves var as "", so "" is returned.
        If var = "" Then
            If cboDF.Text = "Tax Invoice" Then
                var = "T00001"
            ElseIf cboDF.Text = "Retail Invoice" Then
                var = "R00001"
            ElseIf cboDF.Text = "Challan" Then
                var = "C00001"
            ElseIf cboDF.Text = "Net Purchase" Then
                var = "N00001"
            ElseIf cboDF.Text = "Packing Slip" Then
                var = "S00001"
            ElseIf cboDF.Text = "Challan." Then
                var = "H00001"
            ElseIf cboDF.Text = "Invoice" Then
                var = "I00001"
            ElseIf cboDF.Text = "Purchase" Then
                var = "P00001"
            End If
        Else
            ' The first character is kept as the prefix, and the rest is incremented and padded to
            ' five digits. For example, "T00041" becomes "T00042". The fixed width keeps the text
            ' maximum in line with numeric order.
            v1 = Mid(var, 2, var.Length)
            v2 = Mid(var, 1, 1)
            var = v1 + 1
            v1 = Format(CInt(var), "00000")
            var = v2 + v1
        End If
        txtPurNo.Text = var
        Return var
    End Function

    ''' <summary>
    ''' Same numbering as AutoCodePurNo, but the type comes from cboDetailsFrom2 and txtPurNo is
    ''' left unchanged.
    ''' </summary>
    Private Function AutoCodePurNo2() As String
        Dim v1 As String
        Dim v2 As String
        Dim CmdAuto As OleDbCommand = New OleDbCommand("Select max(PurNo) from tblPurchaseMaster where DF= ?", ModConnectivity.conSoft)
        CmdAuto.Parameters.AddWithValue("@DF", cboDetailsFrom2.Text)
        Dim DaAuto As OleDbDataAdapter = New OleDbDataAdapter(CmdAuto)
        Dim DtAuto As DataTable = New DataTable
        DaAuto.Fill(DtAuto)
        var = DtAuto.Rows(0).Item(0).ToString()
        DaAuto.Dispose()
        DtAuto.Dispose()
        CmdAuto.Dispose()
        If var = "" Then
            If cboDetailsFrom2.Text = "Tax Invoice" Then
                var = "T00001"
            ElseIf cboDetailsFrom2.Text = "Retail Invoice" Then
                var = "R00001"
            ElseIf cboDetailsFrom2.Text = "Challan" Then
                var = "C00001"
            ElseIf cboDetailsFrom2.Text = "Net Purchase" Then
                var = "N00001"
            ElseIf cboDetailsFrom2.Text = "Packing Slip" Then
                var = "S00001"
            ElseIf cboDetailsFrom2.Text = "Challan." Then
                var = "H00001"
            ElseIf cboDetailsFrom2.Text = "Invoice" Then
                var = "I00001"
            ElseIf cboDetailsFrom2.Text = "Purchase" Then
                var = "P00001"
            End If
        Else
            v1 = Mid(var, 2, var.Length)
            v2 = Mid(var, 1, 1)
            var = v1 + 1
            v1 = Format(CInt(var), "00000")
            var = (v2 + v1)
        End If
        Return var
    End Function

    ''' <summary>
    ''' Dues ids are numbered across the whole table with no type filter. They use a fixed "D"
    ''' prefix and seven digits, so "D0000099" is followed by "D0000100". The first id is
    ''' "D0000001".
    ''' </summary>
    Private Function AutoCodeDuesId() As String
        ModFunction.strQuery = "Select max(DuesId) from tblDuesMaster "
        mytable = ModFunction.getSQLResult(ModFunction.strQuery, False)
        var = mytable.Rows(0).Item(0).ToString()
        If var = "" Then
            var = "D0000001"
        Else
            ModFunction.Var1 = Mid(var, 2, var.Length)
            var = ModFunction.Var1 + 1
            ModFunction.Var1 = Format(CInt(var), "0000000")
            var = "D" + ModFunction.Var1
        End If
        Return var
    End Function

    ''' <summary>
    ''' Filters on the DetailsFrom column rather than DF. Like AutoCodeSl, it relies on an already
    ''' open connection for ExecuteScalar.
    ''' </summary>
    Private Function AutoCodeChallanNo() As String
        ModFunction.strQuery = "Select max(PurNo) from tblPurchaseMaster Where DetailsFrom = ? "
        Dim v1 As String
        Dim DrAuto As DataSet = New DataSet
        Dim RsAuto As String
        Dim CmdAuto As OleDbCommand
        Dim DaAuto As OleDbDataAdapter
        CmdAuto = New OleDbCommand(ModFunction.strQuery, ModConnectivity.conSoft)
        CmdAuto.Parameters.AddWithValue("@DetailsFrom", cboDF.Text)
        DaAuto = New OleDbDataAdapter(CmdAuto)
        DaAuto.Fill(DrAuto)
        RsAuto = IIf(IsDBNull(CmdAuto.ExecuteScalar), "", CmdAuto.ExecuteScalar)
        If RsAuto = "" Then
            var = "C00001"
        Else
            var = RsAuto
            ' Whatever prefix the stored maximum has, the result always starts with "C". For
            ' example, "C00007" gives "C00008".
            v1 = Mid(var, 2, var.Length)
            var = v1 + 1
            v1 = Format(CInt(var), "00000")
            var = "C" + v1
        End If
        DaAuto.Dispose()
        DrAuto.Dispose()
        CmdAuto.Dispose()
        Return var
    End Function

#End Region

End Class
