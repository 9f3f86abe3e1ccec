' Works out the money figures for the sales line being entered and makes sequential codes for
' invoices, line serials, dues records and challans. ActualRateVAT reads the form's text boxes and
' settings, then two database lookups: the VAT plan row and the stock net rate. It leaves its
' results in form-level fields and in txtAmount for other code to read. The auto-code methods read
' the current maximum key, add one to its numeric part and zero-pad it back to a fixed width.
Option Strict Off
Option Explicit On
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"
#End Region

#Region "Calculation On VAT"
    Private Sub ActualRateVAT()
        Dim FreeQty As String
        Dim VatOnType, Per As String
        Dim strVatSTF, strVatCST As String
        Dim strVatTempSRF_R, strVatTempSRF_CH_C As String
        Dim Qty As Decimal
        Dim TempAmount As String
        txtFormat()
        ' Every shared result field is reset first, so a branch that does not run below leaves
        ' zero rather than a value from the previous item.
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

        strVatTempSRF_R = ""
        strVatCST = ""
        strVatTempSRF_CH_C = ""

        ' With MRP discount on, txtRate is rebuilt from MRP less txtDisc percent, e.g. MRP 200 at
        ' 10% gives 180.00. txtDisc is then skipped by the discount branches further down, so it
        ' is not deducted twice.
        If MRPDisc = "True" Then
            txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.00")
            txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.00")
        End If

        ' TempAmount is the per-unit rate after the scheme discount. "Rupees on CB" spreads the
        ' rupee discount over CbPack units, e.g. 12 over a pack of 6 takes 2 off each unit.
        If SchemeDisc = "Rupees on Qty" Then
            TempAmount = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        ElseIf SchemeDisc = "Rupees on CB" Then
            Var1 = Val(txtSchemeDisc.Text) / Val(CbPack)
            TempAmount = Val(txtRate.Text) - Val(Var1)
        ElseIf SchemeDisc = "Percentage on Qty" Then
            TempAmount = Format(CDec(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100), "0.00")
            TempAmount = Format(CDec(Val(txtRate.Text) - Val(TempAmount)), "0.00")
        End If

        TempAmount = Format(CDec(Val(TempAmount)), "0.00")
        ' A bonus scheme scales the unit amount by bonus1/(bonus1+bonus2) before multiplying by
        ' quantity. For buy 10 get 2 at 100, each unit counts as 83.33.
        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            Var1 = Val(TempAmount) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        ElseIf Val(txtBonus1.Text) <> "0" And Val(txtBonus2.Text) <> "0" Then
            Var1 = Val(TempAmount) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(TempAmount) * Val(txtQty.Text)
        End If
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")
        ' Net Sales takes txtDisc straight off txtAmount. Other sale types keep txtAmount gross,
        ' record the discount in SplDiscValue, and subtract it only when NetAmount is built.
        If cboDetailsFrom.Text = "Net Sales" Then
            If Val(txtDisc.Text) <> "0" And MRPDisc <> "True" Then txtAmount.Text = Val(txtAmount.Text) - Val(txtAmount.Text * Val(txtDisc.Text) / 100)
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
            ' DiscValue is the base for the cash-discount percent: the amount after the special
            ' discount. Disc is that percent of the base.
            If Val(txtDiscPercent.Text) <> "0" Then
                DiscValue = Val(txtAmount.Text) - Val(SplDiscValue)
                Disc = Val(DiscValue) * Val(txtDiscPercent.Text) / 100
            Else
                If Val(txtDisc.Text) = "0" Then
                    DiscValue = Val(txtAmount.Text)
                End If
            End If
        End If

        If CompanyNature = "Medicine Wholesale / Distributor" Then
            If cboVat.Text = "STF" Then DiscValue = "0"
        End If

        ' Excise is a per-unit value times the billed quantity, with free units left out. It adds
        ' the "E*" print marker.
        If Val(txtExice.Text) <> "0" Then
            ExiceOn = Val(txtAmount.Text)
            ExiceValue = Val(txtExice.Text) * Val(txtQty.Text)
            strVatTempSRF_R = "E*"
        End If

        ' If the VAT plan has no row, every VAT field keeps the zero set at the top. FreeQty
        ' decides whether free units join the VAT base.
        mytable = getSQLResult("Select * from tblVATMaster where VatPlan='" & Replace(cboVat.Text, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            FreeQty = mytable.Rows(0)("FreeQty").ToString
            VatOnType = mytable.Rows(0)("VatOn").ToString
            Per = mytable.Rows(0)("Per").ToString
            VatMark = mytable.Rows(0)("PrintMark").ToString
            strVatSTF = mytable.Rows(0)("Col").ToString
            If FreeQty = "True" Then
                Qty = Val(txtQty.Text) + Val(txtFree.Text)
            Else
                Qty = Val(txtQty.Text)
            End If
            If VatOnType = "MRP" Then
                VatOn = Val(txtMrp.Text) * Val(Qty)
                VatValue = Val(VatOn) * Val(Per) / 100
            ElseIf VatOnType = "MRP Inclusive" Then
                VatOn = Val(txtMrp.Text) * Val(Qty)
                Var1 = Val(VatOn) * 5.21 / 100
                VatOn = Val(VatOn) - Val(Var1)
                VatValue = Val(VatOn) * Val(Per) / 100
            ElseIf VatOnType = "Rate" Then
                ' With VAT after discount, the base is the schemed amount plus excise less the
                ' special discount. Medicine companies instead use txtRate, the rate before the
                ' scheme discount.
                If VAtAfterDisc = "True" Then
                    VatOn = Val(Val(Val(TempAmount) * Val(Qty))) + Val(ExiceValue) - Val(SplDiscValue)
                    VatValue = Val(VatOn) * Val(Per) / 100
                ElseIf CompanyNature = "Medicine Wholesale / Distributor" Or CompanyNature = "Medicine Retail" Then
                    VatOn = Val(Val(txtRate.Text) * Val(Qty)) + Val(ExiceValue)
                    VatValue = Val(VatOn) * Val(Per) / 100
                Else
                    VatOn = Val(Val(TempAmount) * Val(Qty)) + Val(ExiceValue)
                    VatValue = Val(VatOn) * Val(Per) / 100
                End If
            End If
            ' The plan's Col value files the base and the tax under one of five buckets. Bucket 5
            ' also zeroes VatOn/VatValue, so its tax stays out of NetAmount below.
            If strVatSTF = "1" Then
                VatOn1 = VatOn
                VatValue1 = VatValue
            ElseIf strVatSTF = "2" Then
                VatOn2 = VatOn
                VatValue2 = VatValue
            ElseIf strVatSTF = "3" Then
                VatOn3 = VatOn
                VatValue3 = VatValue
            ElseIf strVatSTF = "4" Then
                VatOn4 = VatOn
                VatValue4 = VatValue
            ElseIf strVatSTF = "5" Then
                VatOn5 = VatOn
                VatValue5 = VatValue
                VatOn = "0.00"
                VatValue = "0.00"
            End If
        End If

        ' CST and surcharge are both percentages of txtAmount. Surcharge is worked out the same
        ' way whether or not CST applies; only the markers differ.
        If Val(txtCst.Text) <> "0" Then
            CstOn = Val(txtAmount.Text)
            CstValue = Val(CstOn) * Val(txtCst.Text) / 100
            strVatTempSRF_CH_C = "C*"
            If Val(txtSurcharge.Text) <> "0" Then
                SurchargeOn = Val(txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(txtSurcharge.Text) / 100
                strVatCST = "S*"
            End If
        Else
            If Val(txtSurcharge.Text) <> "0" Then
                SurchargeOn = Val(txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(txtSurcharge.Text) / 100
                strVatCST = "S*"
            End If
        End If

        ' Markers follow the plan's own mark in a fixed order: CST, surcharge, excise. For
        ' example, "V" with CST and excise gives "VC*E*".
        VatMark = VatMark & strVatTempSRF_CH_C & strVatCST & strVatTempSRF_R

        ' This quantity always includes free units, whatever FreeQty says, so the flat rate
        ' spreads the net amount over paid and free units. For example, 945 over 10+2 units gives
        ' 78.75.
        Qty = Val(txtQty.Text) + Val(txtFree.Text)
        If Val(Qty) <> "0" Then
            NetAmount = Format(CDec(Val(Val(txtAmount.Text) + Val(VatValue) + Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)) - Val(SplDiscValue)), "0.00")
            FlatRate = Format(CDec(Val(Val(NetAmount) / Val(Qty))), "0.00")
        Else
            FlatRate = "0"
        End If

        ' NetRate stays "0.00" when the batch is not in the stock master.
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            NetRate = mytable.Rows(0).Item(0).ToString
        End If

        ' Profit is the margin per unit times all units, free ones included, e.g. (78.75 − 70.00)
        ' × 12 = 105.00.
        Profit = Format(CDec(Val(FlatRate) - Val(NetRate)), "0.00")
        Profit = Format(CDec(Val(Profit) * Val(Qty)), "0.00")

    End Sub
#End Region

#Region "Auto Code Function"
    ''' <summary>
    ''' The next line serial for the current invoice is its highest Sl plus one, or "1" when there
    ''' is none. Values below 10 are padded to two digits ("01"); 10 and above are returned as they
    ''' are.
    ''' </summary>
    Private Function AutoCodeSl() As String
        strQuery = "Select max(Sl) from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & " '  "
        Dim mydataset As New DataSet
        Dim mycommand As New OleDb.OleDbCommand(strQuery, conSoft)
        Dim mydataAdapter As New OleDb.OleDbDataAdapter(mycommand)
        mydataAdapter.Fill(mydataset)
        var = IIf(IsDBNull(mycommand.ExecuteScalar), "", mycommand.ExecuteScalar)
        If var = "" Then
            var = "1"
        Else
            var = var + 1
        End If
        If var < 10 Then
            var = var.PadLeft(2, "0")
        End If
        mydataAdapter.Dispose()
        mydataset.Dispose()
        mycommand.Dispose()
        Return var
    End Function

    ''' <summary>
    ''' The highest InvNo for the chosen sale type is compared as text, so the fixed five-digit
    ''' width keeps it in numeric order. The result is also written into txtInvNo.
    ''' </summary>
    Private Function AutoCodeInvNo() As String
        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster2 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'  ", False)
        var = mytable.Rows(0)(0).ToString
        ' With no invoices yet, the first number is SalesPrefix, a one-letter type code and 00001.
        ' A type not listed here leaves the value empty.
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
            Dim Flat, FlatPrefix As String

            ' The first SalesPrefix.Length+1 characters (prefix plus type letter) are kept, and
            ' the rest is incremented. For example, with prefix "AB", "ABT00041" splits into "ABT"
            ' and "00041", giving "ABT00042".
            Var3 = SalesPrefix.Length + 1

            Var4 = SalesPrefix.Length + 2

            Flat = Mid(var, Var4, var.Length)

            FlatPrefix = Mid(var, 1, Var3)

            var = Flat + 1

            Flat = Format(CInt(var), "00000")
            var = FlatPrefix + Flat
        End If
        txtInvNo.Text = var
        Return var
    End Function


    ''' <summary>
    ''' The next dues id is "D" plus seven digits, set in the shared DuesId field rather than
    ''' returned, e.g. D0000123 becomes D0000124.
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
    ''' Works like AutoCodeInvNo, but with a bare "C" prefix and no SalesPrefix. Everything after
    ''' the first character is taken as the number, e.g. C00009 becomes C00010.
    ''' </summary>
    Private Function AutoCodeChallanNo() As String
        Dim mytext As String
        strQuery = "Select max(InvNo) from tblSalesMaster2 Where DetailsFrom = '" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
        Dim mydataset As New DataSet
        Dim mycommand As New OleDb.OleDbCommand(strQuery, conSoft)
        Dim mydataAdapter As New OleDb.OleDbDataAdapter(mycommand)
        mydataAdapter.Fill(mydataset)
        mytext = IIf(IsDBNull(mycommand.ExecuteScalar), "", mycommand.ExecuteScalar)
        If mytext = "" Then
            var = "C00001"
        Else
            var = mytext
            Dim Flat As String
            Flat = Mid(var, 2, var.Length)
            var = Flat + 1
            Flat = Format(CInt(var), "00000")
            var = "C" & Flat
        End If
        mydataAdapter.Dispose()
        mydataset.Dispose()
        mycommand.Dispose()
        Return var
    End Function
#End Region

End Class
