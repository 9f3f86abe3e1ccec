' Prices one debit-note item line and generates its numbering. ActualRateVAT reads the item text
' boxes and settings such as MRPDisc, SchemeDisc and VAtAfterDisc. It derives a scheme-adjusted
' rate, discounts, VAT from the plan in tblVATMaster, CST, surcharge and excise, then a per-unit
' flat rate and a profit against the batch's stock NetRate. It stores every result in class-level
' fields that the rest of the form reads. AutoCodeInvNo puts the next invoice number into
' txtInvNo, and AutoCodeSl reads txtInvNo, so the invoice number has to be set before serials are
' generated.
Imports System.Data.OleDb
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form


    Private Sub ActualRateVAT()

        Dim Col, TVatOn, VatPer, VatType, PR As String
        Dim TotalValue, FreeVat As Decimal
        Dim dTotalValue, dFree As Decimal
        Dim C, S, E As String
        TotalValue = 0
        FreeVat = 0
        dFree = 0
        txtFormat()
        ' Every output field is reset first, so values from a previously priced item cannot carry
        ' into this one.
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
        E = ""
        S = ""
        C = ""

        ' When MRPDisc is "True", txtDisc is a percentage taken off MRP and replaces the rate. For
        ' example, MRP 100 with 10 gives 90.00.
        If MRPDisc = "True" Then
            txtRate.Text = Format(CDec(Val(txtMrp.Text) * Val(txtDisc.Text) / 100), "0.00")
            txtRate.Text = Format(CDec(Val(txtMrp.Text) - Val(txtRate.Text)), "0.00")
        End If
        ' PR is the unit rate after the scheme discount. "Rupees on CB" spreads the amount over
        ' CbPack units, so 12 over a pack of 12 takes 1 off each unit.
        If SchemeDisc = "Rupees on Qty" Then
            PR = CStr(Val(txtRate.Text) - Val(txtSchemeDisc.Text))
        ElseIf SchemeDisc = "Rupees on CB" Then
            Var1 = CStr(Val(txtSchemeDisc.Text) / Val(CbPack))
            PR = CStr(Val(txtRate.Text) - Val(Var1))
        ElseIf SchemeDisc = "Percentage on Qty" Then
            PR = Format(CDec(Val(txtRate.Text) * Val(txtSchemeDisc.Text) / 100), "0.00")
            PR = Format(CDec(Val(txtRate.Text) - Val(PR)), "0.00")
        End If

        PR = Format(CDec(Val(PR)), "0.00")

        ' A bonus such as 10+2 scales the rate by 10/12, because the typed text plus a number adds
        ' numerically. PR 12 then becomes 10 per charged unit before it is multiplied by quantity.
        If txtBonus1.Text <> "" And txtBonus2.Text <> "" And Val(txtBonus1.Text) + Val(txtBonus2.Text) <> 0 Then
            Var1 = CStr(Val(PR) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text)))
            txtAmount.Text = CStr(Val(Var1) * Val(txtQty.Text))
        ElseIf Val(txtBonus1.Text) <> "0" And Val(txtBonus2.Text) <> "0" Then
            Var1 = CStr(Val(PR) * Val(txtBonus1.Text) / Val(txtBonus1.Text + Val(txtBonus2.Text)))
            txtAmount.Text = CStr(Val(Var1) * Val(txtQty.Text))

        Else
            txtAmount.Text = CStr(Val(PR) * Val(txtQty.Text))
        End If


        txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")
        ' For Net Sales the discount is taken straight out of txtAmount. Other sources keep
        ' txtAmount gross and record the discount in SplDiscValue.
        If cboDetailsFrom.Text = "Net Sales" Then
            If Val(txtDisc.Text) <> "0" And MRPDisc = "False" Then
                txtAmount.Text = CStr(Val(txtAmount.Text) - Val(txtAmount.Text * Val(txtDisc.Text) / 100))
            End If
        Else
            If Val(txtDisc.Text) <> "0" Then
                If MRPDisc = "False" Then
                    SplDiscOn = CStr(Val(txtAmount.Text))
                    SplDiscValue = CStr(Val(txtAmount.Text) * Val(txtDisc.Text) / 100)
                End If
            ElseIf Val(txtDisc1.Text) <> "0" Then
                SplDiscOn = CStr(Val(txtAmount.Text))
                Var1 = CStr(Val(txtAmount.Text) * Val(txtDisc1.Text) / 100)
                DiscMark = txtDisc1.Text
                If Val(txtDisc2.Text) <> "0" Then
                    var2 = CStr(Val(txtAmount.Text) - Val(Var1))
                    Var1 = CStr(Val(Var1) + Val(var2) * Val(txtDisc2.Text) / 100)
                    DiscMark = DiscMark & "+" & txtDisc2.Text
                End If
                If Val(txtDisc3.Text) <> "0" Then
                    var2 = CStr(Val(txtAmount.Text) - Val(Var1))
                    Var1 = CStr(Val(Var1) + Val(var2) * Val(txtDisc3.Text) / 100)
                    DiscMark = DiscMark & "+" & txtDisc3.Text
                End If
                SplDiscValue = Format(CDec(Var1), "0.00")
            End If
            ' DiscValue is the base left after the special discount, and Disc is txtDiscPercent of
            ' that base.
            If Val(txtDiscPercent.Text) <> "0" Then
                DiscValue = CStr(Val(txtAmount.Text) - Val(SplDiscValue))
                Disc = CStr(Val(DiscValue) * Val(txtDiscPercent.Text) / 100)
            Else
                If Val(txtDisc.Text) = "0" Then
                    DiscValue = CStr(Val(txtAmount.Text))
                End If
            End If
        End If
        ' A PTF plan for a medicine wholesaler clears DiscValue.
        If CompanyNature = "Medicine Wholesale / Distributor" Then
            If cboVat.Text = "PTF" Then
                DiscValue = "0"
            End If
        End If
        ' The plan row gives the FreeQty flag (whether free units are taxed), the basis, the
        ' percent, the print mark and the Col slot. If no row is found, all VAT fields stay zero.
        mytable = getSQLResult("Select * from tblVATMaster where VatPlan='" & Replace(cboVat.Text, "'", "''") & "' ", False)


        If mytable.Rows.Count > 0 Then
            Col = mytable.Rows(0)("FreeQty").ToString()
            TVatOn = mytable.Rows(0)("VatOn").ToString()
            VatPer = mytable.Rows(0)("Per").ToString()
            VatMark = mytable.Rows(0)("PrintMark").ToString()
            VatType = mytable.Rows(0)("Col").ToString()
            If Col = "True" Then
                dTotalValue = (Val(txtQty.Text) + Val(txtFree.Text))
            Else
                dTotalValue = Val(txtQty.Text)
            End If
            If TVatOn = "MRP" Then
                VatOn = CStr(Val(txtMrp.Text) * Val(dTotalValue))
                VatValue = CStr(Val(VatOn) * Val(VatPer) / 100)
            ElseIf TVatOn = "MRP Inclusive" Then
                VatOn = CStr(Val(txtMrp.Text) * Val(dTotalValue))
                VatOn = CStr(Val(VatOn) * 100 / (Val(VatPer) + 100))
                VatValue = CStr(Val(VatOn) * Val(VatPer) / 100)
            ElseIf TVatOn = "Rate" Then
                If VAtAfterDisc = "True" Then
                    ' With VAtAfterDisc the special discount is removed from the taxable base
                    ' before VAT is applied.
                    VatOn = CStr(Val((Val(PR) * Val(dTotalValue))) - Val(SplDiscValue))
                    VatValue = CStr(Val(VatOn) * Val(VatPer) / 100)
                Else
                    VatOn = CStr(Val(PR) * Val(dTotalValue))
                    VatValue = CStr(Val(VatOn) * Val(VatPer) / 100)
                End If
            End If
            ' Col picks one of five per-rate fields. Slot 5 also zeroes VatOn and VatValue, so its
            ' VAT is left out of FlatRate.
            If VatType = "1" Then
                VatOn1 = VatOn
                VatValue1 = VatValue
            ElseIf VatType = "2" Then
                VatOn2 = VatOn
                VatValue2 = VatValue
            ElseIf VatType = "3" Then
                VatOn3 = VatOn
                VatValue3 = VatValue
            ElseIf VatType = "4" Then
                VatOn4 = VatOn
                VatValue4 = VatValue
            ElseIf VatType = "5" Then
                VatOn5 = VatOn
                VatValue5 = VatValue
                VatOn = "0.00"
                VatValue = "0.00"
            End If


        End If
        ' CST, surcharge and excise are each a percentage of txtAmount, computed independently.
        ' Each adds its C*, S* or E* marker to VatMark.
        If Val(txtCst.Text) <> "0" Then
            CstOn = CStr(Val(txtAmount.Text))
            CstValue = CStr(Val(CstOn) * Val(txtCst.Text) / 100)
            C = "C*"
            If Val(txtSurcharge.Text) <> "0" Then
                SurchargeOn = CStr(Val(txtAmount.Text))
                SurchargeValue = CStr(Val(SurchargeOn) * Val(txtSurcharge.Text) / 100)
                S = "S*"
            End If
        ElseIf Val(txtSurcharge.Text) <> "0" Then
            SurchargeOn = CStr(Val(txtAmount.Text))
            SurchargeValue = CStr(Val(SurchargeOn) * Val(txtSurcharge.Text) / 100)
            S = "S*"
        End If
        If Val(txtExice.Text) <> "0" Then
            ExiceOn = CStr(Val(txtAmount.Text))
            ExiceValue = CStr(Val(ExiceOn) * Val(txtExice.Text) / 100)
            E = "E*"

        End If
        VatMark = VatMark & C & S & E
        ' Free units are always counted here, whatever the plan flag says. For example, amount
        ' 100, VAT 5, 10 paid and 0 free gives a flat rate of 10.50, and a zero unit count gives 0
        ' rather than a division by zero.
        dTotalValue = (Val(txtQty.Text) + Val(txtFree.Text))
        If Val(dTotalValue) <> "0" Then
            FlatRate = Format(CDec((Val((Val(txtAmount.Text) + Val(VatValue) + Val(CstValue) + Val(ExiceValue) + Val(SurchargeValue))) - Val(SplDiscValue)) / dTotalValue), "0.00")
        Else
            FlatRate = "0"
        End If
        ' If the batch has no stock row, NetRate stays "0.00" and the whole flat value counts as
        ' profit.
        mytable = getSQLResult("Select NetRate from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            NetRate = mytable.Rows(0)(0).ToString()

        End If
        ' Profit is the per-unit margin multiplied by paid plus free units.
        Profit = Format(CDec(Val(FlatRate) - Val(NetRate)), "0.00")
        Profit = Format(CDec(Val(Profit) * Val(dTotalValue)), "0.00")
    End Sub

    ''' <summary>
    ''' Returns the next serial for the current txtInvNo, taking the highest Sl so far from
    ''' tblDebitNoteDetails.
    ''' </summary>
    Private Function AutoCodeSl() As String
        Dim oleDA As OleDbDataAdapter
        Dim mySQLCmd As OleDbCommand
        Dim ds As New DataSet
        strQuery = "Select max(Sl) from tblDebitNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & " '  "
        mySQLCmd = New OleDbCommand(strQuery, conSoft)
        oleDA = New OleDbDataAdapter(mySQLCmd)
        oleDA.Fill(ds)
        ' A null maximum means there are no detail rows yet, so numbering starts at 1. Otherwise
        ' the maximum is incremented numerically.
        var = IIf(IsDBNull(mySQLCmd.ExecuteScalar()), "", mySQLCmd.ExecuteScalar())
        If var = "" Then
            var = "1"
        Else
            var = var + 1
        End If
        ' Serials below 10 are padded to two digits, so 9 becomes "09".
        If CInt(var) < 10 Then var = var.PadLeft(2, "0")
        oleDA.Dispose()
        ds.Dispose()
        mySQLCmd.Dispose()
        Return var
    End Function
    Private Function AutoCodeInvNo() As String

        mytable = getSQLResult("Select max(InvNo) from tblDebitNoteMaster " & _
            " where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' " & " ", False)
        ' Invoice numbers are tracked separately for each DetailsFrom value.
        var = CStr(mytable.Rows(0)(0).ToString())
        Dim s, p As String
        If var = "" Then
            ' The first number depends on the source: Invoice starts at I00001, Challan at
            ' C00001 and Net Sales at N00001.
            If cboDetailsFrom.Text = "Invoice" Then
                var = "I00001"
            ElseIf cboDetailsFrom.Text = "Challan" Then
                var = "C00001"
            ElseIf cboDetailsFrom.Text = "Net Sales" Then
                var = "N00001"
            End If
        Else
            ' The first character is kept as the prefix and the remainder is incremented. For
            ' example, "I00042" becomes "I00043".
            s = Mid(var, 2, var.Length)
            p = Mid(var, 1, 1)
            var = s + 1
            s = Format(CInt(var), "00000")
            var = p + s
        End If
        ' The number is written into txtInvNo so that AutoCodeSl and the save code use it.
        txtInvNo.Text = var
        AutoCodeInvNo = var
    End Function


End Class
