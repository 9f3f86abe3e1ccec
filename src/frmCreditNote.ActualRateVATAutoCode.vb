' Computes the pricing, tax and profit figures for one credit note line, and generates the line
' serial and the note number. ActualRateVAT first clears the shared tax and discount fields. It
' then derives a scheme-adjusted unit rate and builds the line amount from it using the bonus and
' discount rules. Next it looks up the VAT plan and the stock net rate to fill the VAT column
' fields, the print marks, the flat rate and the profit. AutoCodeSl returns the next zero-padded
' serial for the note number in txtInvNo, and AutoCodeInvNo builds the next note number for the
' chosen source and writes it into txtInvNo. Results are left in form-level fields rather than
' returned.
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    'Actual rate.....
    Private Sub ActualRateVAT()
        Dim FreeQty As String
        Dim VatOnAs As String
        Dim PercentAs As String
        Dim QtyAs As Decimal
        Dim ColumnAs As String
        Dim ExiceMark, SurchargeMark, CSTMark As String

        Dim PurQty As Decimal
        Dim PurRate As Decimal
        Dim Amount As Decimal
        PurQty = 0
        PurRate = 0
        Amount = 0
        txtFormat()

        ' Every tax and discount field is reset first, so figures from a previously computed line
        ' never carry into this one; later branches overwrite only the ones that apply.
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
        ExiceMark = ""
        SurchargeMark = ""
        CSTMark = ""
        Dim MrpRate As String
        'Mrp - disc = Rate

        If MRPDisc = "True" Then
            ' With MRP discount on, the rate is MRP less the txtDisc percent: MRP 100 with disc 10
            ' gives 10.00 and then a rate of 90.00.
            txtRate.Text = Format(Val(txtMrp.Text) * Val(txtDisc.Text) / 100, "0.00")
            txtRate.Text = Format(Val(txtMrp.Text) - Val(txtRate.Text), "0.00")
        End If

        ' The scheme discount lowers the per-unit rate; for "Rupees on CB" the scheme amount is
        ' spread over CbPack units, so a scheme of 12 with CbPack 6 takes 2 off each unit.
        If SchemeDisc = "Rupees on Qty" Then
            MrpRate = Val(txtRate.Text) - Val(txtSchemeDisc.Text)
        ElseIf SchemeDisc = "Rupees on CB" Then
            Var1 = Val(txtSchemeDisc.Text) / Val(CbPack)
            MrpRate = Val(txtRate.Text) - Val(Var1)
        ElseIf SchemeDisc = "Percentage on Qty" Then
            MrpRate = Format(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100, "0.00")
            MrpRate = Format(Val(txtRate.Text) - Val(MrpRate), "0.00")
        End If

        ' The rounded scheme rate is the per-unit base for the line amount, for the Rate VAT basis
        ' and, through the amount, for the flat rate.
        MrpRate = Format(Val(MrpRate), "0.00")

        'if bonus exist

        If Not txtBonus1.Text = "" And Not txtBonus2.Text = "" And Not Val(txtBonus1.Text) + Val(txtBonus2.Text) = 0 Then
            ' A bonus of B1 paid plus B2 free spreads the charge over all units: rate 10 with 10+2
            ' gives 10*10/12 = 8.33 per unit, which is then multiplied by quantity.
            Var1 = (Val(MrpRate) * Val(txtBonus1.Text)) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        ElseIf Not Val(txtBonus1.Text) = "0" And Not Val(txtBonus2.Text) = "0" Then
            Var1 = (Val(MrpRate) * Val(txtBonus1.Text)) / Val(txtBonus1.Text + Val(txtBonus2.Text))
            txtAmount.Text = Val(Var1) * Val(txtQty.Text)
        Else
            txtAmount.Text = Val(MrpRate) * Val(txtQty.Text)
        End If
        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")

        'if schemedisc as netsales >> deduct

        If cboDetailsFrom.Text = "Net Sales" Then
            If Not Val(txtDisc.Text) = "0" And MRPDisc = "False" Then
                txtAmount.Text = Val(txtAmount.Text) - Val(txtAmount.Text * Val(txtDisc.Text) / 100)
            End If

            'if not netsales
        Else
            If Not Val(txtDisc.Text) = "0" Then
                'if Disc%
                If MRPDisc = "False" Then
                    SplDiscOn = (Val(txtAmount.Text))
                    SplDiscValue = (Val(txtAmount.Text) * Val(txtDisc.Text)) / 100
                End If
            ElseIf Not Val(txtDisc1.Text) = "0" Then
                SplDiscOn = Val(txtAmount.Text)
                Var1 = Val(txtAmount.Text) * Val(txtDisc1.Text) / 100
                DiscMark = txtDisc1.Text
                If Not Val(txtDisc2.Text) = "0" Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(var2) * Val(txtDisc2.Text) / 100
                    DiscMark = DiscMark + "+" + txtDisc2.Text
                End If
                If Not Val(txtDisc3.Text) = "0" Then
                    var2 = Val(txtAmount.Text) - Val(Var1)
                    Var1 = Val(Var1) + Val(var2) * Val(txtDisc3.Text) / 100
                    DiscMark = DiscMark + "+" + txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(Var1), "0.00")
            End If

            ' The trade discount percent is charged on the amount left after the special discount;
            ' with neither a percent nor txtDisc, the whole amount becomes the discount base.
            If Not Val(txtDiscPercent.Text) = "0" Then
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

        'Vat
        mytable = getSQLResult("Select * from tblVATMaster where VatPlan='" & Replace(cboVat.Text, "'", "''") & "' ", False)
        ' The VAT plan row decides whether free units are taxed, the tax basis, the percent, the
        ' print mark and which of five column fields receives the result; if there is no row,
        ' every VAT field stays zero.
        If mytable.Rows.Count > 0 Then
            FreeQty = mytable.Rows(0).Item("FreeQty").ToString
            VatOnAs = mytable.Rows(0).Item("VatOn").ToString
            PercentAs = mytable.Rows(0).Item("Per").ToString
            VatMark = mytable.Rows(0).Item("PrintMark").ToString
            ColumnAs = mytable.Rows(0).Item("Col").ToString
            'mrp/rate On as above

            If FreeQty = "True" Then
                QtyAs = Val(txtQty.Text) + Val(txtFree.Text)
            Else
                QtyAs = Val(txtQty.Text)
            End If
            If VatOnAs = "MRP" Then
                VatOn = Val(txtMrp.Text) * Val(QtyAs)
                VatValue = Val(VatOn) * Val(PercentAs) / 100
            ElseIf VatOnAs = "MRP Inclusive" Then
                VatOn = Val(txtMrp.Text) * Val(QtyAs)
                ' MRP Inclusive backs the tax out of the gross: one unit at MRP 112 and 12% gives
                ' a base of 100 and VAT of 12.
                VatOn = Val(VatOn) * 100 / (Val(PercentAs) + 100)
                VatValue = Val(VatOn) * Val(PercentAs) / 100
            ElseIf VatOnAs = "Rate" Then
                If VatAfterDisc = "True" Then
                    ' When tax is after discount, the special discount is removed from the base
                    ' before the percent is applied.
                    VatOn = Val(Val(MrpRate) * Val(QtyAs)) - Val(SplDiscValue)
                    VatValue = Val(VatOn) * Val(PercentAs) / 100
                Else
                    VatOn = Val(MrpRate) * Val(QtyAs)
                    VatValue = Val(VatOn) * Val(PercentAs) / 100
                End If

            End If

            'Vat On and Vat Value by column
            If ColumnAs = "1" Then
                VatOn1 = VatOn
                VatValue1 = VatValue
            ElseIf ColumnAs = "2" Then
                VatOn2 = VatOn
                VatValue2 = VatValue
            ElseIf ColumnAs = "3" Then
                VatOn3 = VatOn
                VatValue3 = VatValue
            ElseIf ColumnAs = "4" Then
                VatOn4 = VatOn
                VatValue4 = VatValue
            ElseIf ColumnAs = "5" Then
                VatOn5 = VatOn
                VatValue5 = VatValue
                ' For column 5 the values are copied and the main VatOn and VatValue are then
                ' cleared, so this tax does not enter the flat rate below.
                VatOn = "0.00"
                VatValue = "0.00"
            End If
        End If
        ' End of vat.....

        '  Cst,surcharge,Exice
        If Not Val(txtCst.Text) = "0" Then
            ' CST, surcharge and excise each use the line amount as their base and append their
            ' mark to VatMark; surcharge is computed the same way whether or not CST is set.
            CstOn = Val(txtAmount.Text)
            CstValue = Val(CstOn) * Val(txtCst.Text) / 100

            CSTMark = "C*"
            'Surcharge
            If Not Val(txtSurcharge.Text) = "0" Then
                SurchargeOn = Val(txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(txtSurcharge.Text) / 100
                SurchargeMark = "S*"
            End If
        Else
            If Not Val(txtSurcharge.Text) = "0" Then
                SurchargeOn = Val(txtAmount.Text)
                SurchargeValue = Val(SurchargeOn) * Val(txtSurcharge.Text) / 100
                SurchargeMark = "S*"
            End If
        End If

        'Exice
        If Not Val(txtExice.Text) = "0" Then
            ExiceOn = Val(txtAmount.Text)
            ExiceValue = Val(ExiceOn) * Val(txtExice.Text) / 100
            ExiceMark = "E*"
        End If

        'Vat Mark
        VatMark = VatMark + CSTMark + SurchargeMark + ExiceMark

        'Flat rate.................
        QtyAs = Val(txtQty.Text) + Val(txtFree.Text)
        ' The flat rate is the landed price per paid-plus-free unit: amount 900 plus VAT 108 less
        ' a special discount of 0, over 10 units, gives 100.80. A total of zero units sets it to 0
        ' instead of dividing.
        If Not Val(QtyAs) = "0" Then
            FlatRate = Format((Val(Val(txtAmount.Text) + Val(VatValue) + Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue)) - Val(SplDiscValue)) / CDbl(QtyAs), "0.00")
        Else
            FlatRate = "0"
        End If
        'Profit Calculate....extra
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ", False)
        ' If no stock row matches BatchId, NetRate keeps its reset value of 0.00, so the profit
        ' equals the full flat value.
        If mytable.Rows.Count > 0 Then
            NetRate = mytable.Rows(0).Item(0).ToString
        End If
        ' Profit is the per-unit margin times the total units, e.g. (100.80 - 90.00) * 10 =
        ' 108.00.
        Profit = Format(Val(FlatRate) - Val(NetRate), "0.00")
        Profit = Format(Val(Profit) * Val(QtyAs), "0.00")

    End Sub

    Private Function AutoCodeSl() As String
        ' The highest existing serial is looked up for the note number, which is passed with a
        ' trailing space appended.
        strQuery = "Select max(Sl) from tblCreditNoteDetails where InvNo=?"

        Dim mycommand As OleDb.OleDbCommand
        Dim myAdapter As OleDb.OleDbDataAdapter
        Dim myds As New DataSet
        mycommand = New OleDb.OleDbCommand(strQuery, conSoft)
        mycommand.Parameters.AddWithValue("?", txtInvNo.Text & " ")
        myAdapter = New OleDb.OleDbDataAdapter(mycommand)
        myAdapter.Fill(myds)
        ' A note with no lines gives DBNull, which is turned into an empty string so that the
        ' first serial becomes 1.
        var = IIf(IsDBNull(mycommand.ExecuteScalar), "", mycommand.ExecuteScalar)
        If var = "" Then
            var = "1"
        Else
            var = var + 1
        End If
        ' Serials below 10 are padded to two characters, so 1 becomes "01" while 12 stays "12".
        If CInt(var) < 10 Then var = var.PadLeft(2, "0"c)

        myAdapter.Dispose()
        myds.Dispose()
        mycommand.Dispose()
        Return var
    End Function
    ''' <summary>
    ''' Credit note numbers are one prefix letter followed by five digits, "I" for Invoice, "C"
    ''' for Challan and "N" for Net Sales. The number after the letter is raised by 1, e.g.
    ''' I00042 gives I00043.
    ''' </summary>
    Private Function AutoCodeInvNo() As String
        ' For the first note of a source, numbering starts at 00001 with that source's letter; any
        ' other source text leaves var empty.
        mytable = getSQLResult("Select max(InvNo) from tblCreditNoteMaster  where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'  ", False)
        var = mytable.Rows(0).Item(0).ToString()
        If var = "" Then
            If cboDetailsFrom.Text = "Invoice" Then
                var = "I00001"
            ElseIf cboDetailsFrom.Text = "Challan" Then
                var = "C00001"
            ElseIf cboDetailsFrom.Text = "Net Sales" Then
                var = "N00001"
            End If
        Else
            Dim x As String
            Dim y As String
            ' The letter is split from the digits, and the digits are raised by one and re-padded
            ' to five, so C00099 becomes C00100.
            x = Mid(var, 2, var.Length)
            y = Mid(var, 1, 1)
            var = x + 1
            x = Format(CInt(var), "00000")
            var = y + x
        End If
        ' Writing the number into txtInvNo also sets the value that AutoCodeSl uses for its serial
        ' lookup.
        txtInvNo.Text = var
        Return var
    End Function

End Class
