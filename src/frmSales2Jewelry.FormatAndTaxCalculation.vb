' Normalizes the jewelry sales form's amount and tax text boxes and its class-level cess strings
' to fixed-decimal text, and looks up invoice numbers and counts for the current account or
' invoice. TaxCalculation is the main path: it sums tblSalesDetails2 rows into the total boxes and
' shared variables, derives the fine and CST-on figures from godown-specific net amounts, and
' works out a whole-number payable amount with its round-off. It then builds VATDescription and
' calls GSTDescription. All methods share the class fields mytable and strQuery, so each query
' replaces the previous result.
Imports System
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word
Imports System.Diagnostics.Process
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites each box as numeric text, defaulting empty input to zero text. Most use two
    ''' decimals, and the CST, surcharge and excise on/amount boxes use three. CDec throws on
    ''' non-numeric text, and nothing here catches it.
    ''' </summary>
    Private Sub txtFormat()
        If txtMrp.Text <> "" Then txtMrp.Text = Format(CDec(txtMrp.Text), "0.00") Else txtMrp.Text = "0.00"
        If txtRate.Text <> "" Then txtRate.Text = Format(CDec(txtRate.Text), "0.00") Else txtRate.Text = "0.00"
        If txtCst.Text <> "" Then txtCst.Text = Format(CDec(txtCst.Text), "0.00") Else txtCst.Text = "0.00"
        If txtExice.Text <> "" Then txtExice.Text = Format(CDec(txtExice.Text), "0.00") Else txtExice.Text = "0.00"
        If txtSurcharge.Text <> "" Then txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00") Else txtSurcharge.Text = "0.00"
        If txtAmount.Text <> "" Then txtAmount.Text = Format(CDec(txtAmount.Text), "0.00") Else txtAmount.Text = "0.00"
        ' NetPurRate has no Else branch, so an empty value stays empty rather than becoming
        ' "0.00".
        If NetPurRate <> "" Then NetPurRate = Format(CDec(NetPurRate), "0.00")
        If txtSchemeDisc.Text <> "" Then txtSchemeDisc.Text = Format(CDec(txtSchemeDisc.Text), "0.00") Else txtSchemeDisc.Text = "0.00"
        If txtDisc.Text <> "" Then txtDisc.Text = Format(CDec(txtDisc.Text), "0.00") Else txtDisc.Text = "0.00"
        If txtCst.Text <> "" Then txtCst.Text = Format(CDec(txtCst.Text), "0.00") Else txtCst.Text = "0.00"

        If txtSurcharge.Text <> "" Then txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00") Else txtSurcharge.Text = "0.00"
        If txtExice.Text <> "" Then txtExice.Text = Format(CDec(txtExice.Text), "0.00") Else txtExice.Text = "0.00"
        If txtTotal.Text <> "" Then txtTotal.Text = Format(CDec(txtTotal.Text), "0.00") Else txtTotal.Text = "0.00"
        ' The three-decimal format matches the "0.000" text that TaxCalculation writes to txtSurOn
        ' and txtCstOn.
        If txtCstOn.Text <> "" Then txtCstOn.Text = Format(CDec(txtCstOn.Text), "0.000") Else txtCstOn.Text = "0.000"
        If txtCstAmount.Text <> "" Then txtCstAmount.Text = Format(CDec(txtCstAmount.Text), "0.000") Else txtCstAmount.Text = "0.000"
        If txtSurOn.Text <> "" Then txtSurOn.Text = Format(CDec(txtSurOn.Text), "0.000") Else txtSurOn.Text = "0.000"
        If txtSurAmount.Text <> "" Then txtSurAmount.Text = Format(CDec(txtSurAmount.Text), "0.000") Else txtSurAmount.Text = "0.000"
        If txtExiceOn.Text <> "" Then txtExiceOn.Text = Format(CDec(txtExiceOn.Text), "0.000") Else txtExiceOn.Text = "0.000"
        If txtExiceAmount.Text <> "" Then txtExiceAmount.Text = Format(CDec(txtExiceAmount.Text), "0.000") Else txtExiceAmount.Text = "0.000"
        If txtVatOn.Text <> "" Then txtVatOn.Text = Format(CDec(txtVatOn.Text), "0.00") Else txtVatOn.Text = "0.00"
        If txtVatAmount.Text <> "" Then txtVatAmount.Text = Format(CDec(txtVatAmount.Text), "0.00") Else txtVatAmount.Text = "0.00"
        If txtSplDiscOn.Text <> "" Then txtSplDiscOn.Text = Format(CDec(txtSplDiscOn.Text), "0.00") Else txtSplDiscOn.Text = "0.00"
        If txtSplDiscAmount.Text <> "" Then txtSplDiscAmount.Text = Format(CDec(txtSplDiscAmount.Text), "0.00") Else txtSplDiscAmount.Text = "0.00"
        If txtDiscPercent.Text <> "" Then txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00") Else txtDiscPercent.Text = "0.00"
        If txtDiscOn.Text <> "" Then txtDiscOn.Text = Format(CDec(txtDiscOn.Text), "0.00") Else txtDiscOn.Text = "0.00"
        If txtDiscAmount.Text <> "" Then txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00") Else txtDiscAmount.Text = "0.00"
        If txtLessAmount.Text <> "" Then txtLessAmount.Text = Format(CDec(txtLessAmount.Text), "0.00") Else txtLessAmount.Text = "0.00"
        If txtAddAmount.Text <> "" Then txtAddAmount.Text = Format(CDec(txtAddAmount.Text), "0.00") Else txtAddAmount.Text = "0.00"
        If txtPayableAmount.Text <> "" Then txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00") Else txtPayableAmount.Text = "0.00"

        ' Plus is set only when txtFree has text, so an empty box leaves Plus as it was. The check
        ' runs before txtFree is defaulted to "0" below.
        If txtFree.Text <> "" Then
            If Val(txtFree.Text) <> 0 Then Plus = "+" Else Plus = ""
        End If

        ' These three boxes get a "0" default but are never reformatted, so non-empty text passes
        ' through unchanged.
        If txtRpl.Text = "" Then txtRpl.Text = "0"
        If txtFree.Text = "" Then txtFree.Text = "0"
        If txtCB.Text = "" Then txtCB.Text = "0"
        ' The cess values are class-level strings, so they are formatted in place and shared with
        ' the rest of the form.
        If Cess <> "" Then Cess = Format(CDec(Cess), "0.00") Else Cess = "0.00"
        If CessOn <> "" Then CessOn = Format(CDec(CessOn), "0.00") Else CessOn = "0.00"
        If CessValue <> "" Then CessValue = Format(CDec(CessValue), "0.00") Else CessValue = "0.00"
        If CessOnAmt <> "" Then CessOnAmt = Format(CDec(CessOnAmt), "0.00") Else CessOnAmt = "0.00"
        If CessAmt <> "" Then CessAmt = Format(CDec(CessAmt), "0.00") Else CessAmt = "0.00"
        If Cess2 <> "" Then Cess2 = Format(CDec(Cess2), "0.00") Else Cess2 = "0.00"
        If Cess2On <> "" Then Cess2On = Format(CDec(Cess2On), "0.00") Else Cess2On = "0.00"
        If Cess2Value <> "" Then Cess2Value = Format(CDec(Cess2Value), "0.00") Else Cess2Value = "0.00"
        If Cess2OnAmt <> "" Then Cess2OnAmt = Format(CDec(Cess2OnAmt), "0.00") Else Cess2OnAmt = "0.00"
        If Cess2Amt <> "" Then Cess2Amt = Format(CDec(Cess2Amt), "0.00") Else Cess2Amt = "0.00"


    End Sub
    ''' <summary>
    ''' Shows the highest InvNo for the selected DetailsFrom, with apostrophes doubled to keep the
    ''' SQL literal intact. When no row matches, Max returns NULL, which ToString turns into an
    ''' empty box.
    ''' </summary>
    Private Sub MoveLast()
        mytable = getSQLResult("Select Max(InvNo) from tblSalesMaster2 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        txtInvNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub
    ''' <summary>
    ''' Same lookup as MoveLast but takes the lowest InvNo; an empty result also leaves the box
    ''' blank.
    ''' </summary>
    Private Sub MoveFirst()
        mytable = getSQLResult("Select Min(InvNo) from tblSalesMaster2 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        txtInvNo.Text = mytable.Rows(0).Item(0).ToString
    End Sub

    ''' <summary>
    ''' Stores in CreditBillQty how many tblDuesMaster rows for this account still have FullPaid =
    ''' 'N'. On error, a message box appears and CreditBillQty keeps its old value.
    ''' </summary>
    Private Sub CountCreditBillQty()
        Try
            strQuery = "select count(*) from tblDuesMaster where AccountNo ='" & Replace(txtAccountNo.Text, "'", "''") & "' and FullPaid  = 'N'  "
            mytable = getSQLResult(strQuery, False)
            CreditBillQty = mytable.Rows(0).Item(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Puts the number of detail rows for the current invoice into txtItems; the count is converted
    ''' to text implicitly.
    ''' </summary>
    Private Sub CountItem()
        Try
            strQuery = "select count(*) from tblSalesDetails2 where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "'  "
            mytable = getSQLResult(strQuery, False)
            txtItems.Text = mytable.Rows(0).Item(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes every invoice total from the stored detail rows, so it must run after those rows
    ''' are saved under txtInvNo. TotPayable and TotDiscLess are strings, so each sum is stored as
    ''' text and read back with Val.
    ''' </summary>
    Private Sub TaxCalculation()
        Dim TotPayable As String
        Dim TotDiscLess As String
        Try
            ' Column positions 0 to 28 are read by index below, so adding or reordering a Sum
            ' shifts every later Item index. With no detail rows each Sum is NULL, and Val of its
            ' empty text gives 0.
            mytable = getSQLResult("select Sum(Amount),Sum(CstOn),Sum(CstValue),Sum(SurchargeOn),Sum(SurchargeValue),Sum(ExiceOn),Sum(ExiceValue),Sum(VatOn) ,Sum(VatValue),Sum(VatOn1),Sum(VatValue1),Sum(VatOn2),Sum(VatValue2),Sum(VatOn3),Sum(VatValue3),Sum(VatOn4),Sum(VatValue4),Sum(VatOn5),Sum(VatValue5),Sum(DiscValue),Sum(SplDiscOn),Sum(SplDiscValue),Sum(Profit),Sum(CB),Sum(Qty),Sum(CessOn),Sum(CessOnValue),Sum(Cess2On),Sum(Cess2Value) from tblSalesDetails2 where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            txtTotal.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            ' This value is provisional; txtCstOn is overwritten further down with the
            ' godown-based figure.
            txtCstOn.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            txtSurAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(4).ToString)), "0.00")
            txtVatOn.Text = Format(CDec(Val(mytable.Rows(0).Item(7).ToString)), "0.00")
            txtVatAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(8).ToString)), "0.00")
            VatOnAmt1 = Format(CDec(Val(mytable.Rows(0).Item(9).ToString)), "0.00")
            VatAmt1 = Format(CDec(Val(mytable.Rows(0).Item(10).ToString)), "0.00")
            VatOnAmt2 = Format(CDec(Val(mytable.Rows(0).Item(11).ToString)), "0.00")
            VatAmt2 = Format(CDec(Val(mytable.Rows(0).Item(12).ToString)), "0.00")
            VatOnAmt3 = Format(CDec(Val(mytable.Rows(0).Item(13).ToString)), "0.00")
            VatAmt3 = Format(CDec(Val(mytable.Rows(0).Item(14).ToString)), "0.00")
            VatOnAmt4 = Format(CDec(Val(mytable.Rows(0).Item(15).ToString)), "0.00")
            VatAmt4 = Format(CDec(Val(mytable.Rows(0).Item(16).ToString)), "0.00")
            VatOnAmt5 = Format(CDec(Val(mytable.Rows(0).Item(17).ToString)), "0.00")
            VatAmt5 = Format(CDec(Val(mytable.Rows(0).Item(18).ToString)), "0.00")
            txtDiscOn.Text = Format(CDec(Val(mytable.Rows(0).Item(19).ToString)), "0.00")
            txtSplDiscOn.Text = Format(CDec(Val(mytable.Rows(0).Item(20).ToString)), "0.00")
            txtSplDiscAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(21).ToString)), "0.00")
            ProfitAmount = Format(CDec(Val(mytable.Rows(0).Item(22).ToString)), "0.00")
            ' TotalCB and TotalQty are kept as raw numbers without decimal formatting.
            TotalCB = Val(mytable.Rows(0).Item(23).ToString)
            TotalQty = Val(mytable.Rows(0).Item(24).ToString)
            'Cess
            CessOnAmt = Format(CDec(Val(mytable.Rows(0).Item(25).ToString)), "0.00")
            CessAmt = Format(CDec(Val(mytable.Rows(0).Item(26).ToString)), "0.00")
            'Cess 2
            Cess2OnAmt = Format(CDec(Val(mytable.Rows(0).Item(27).ToString)), "0.00")
            Cess2Amt = Format(CDec(Val(mytable.Rows(0).Item(28).ToString)), "0.00")
            ' The godown literal ' New' has a leading space and must match the stored value
            ' exactly. Example: New net 1000 plus txtExiceOn 50 gives Var1 = 1050.000.
            mytable = getSQLResult("Select Sum(NetAmount) from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' and Godown = ' New'", False)
            Var1 = Format(Convert.ToDouble(CDec(Val(mytable.Rows(0).Item(0).ToString))) + Val(txtExiceOn.Text), "0.000")

            mytable = getSQLResult("Select Sum(NetAmount) from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' and Godown = 'Jama details'", False)
            var2 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.000")

            ' Continuing the example, a 'Jama details' net of 300 gives txtSurOn = 750.000, which
            ' is also shown as the fine.
            txtSurOn.Text = Format(CDec(Val(Var1) - Val(var2)), "0.000")
            lblFine.Text = txtSurOn.Text
            ' Adding txtCstAmount 20 to the Jama figure gives var2 = 320.000, so txtCstOn becomes
            ' 1050 - 320 = 730.000.
            var2 = Format(Convert.ToDouble(CDec(Val(var2))) + Val(txtCstAmount.Text), "0.000")

            txtCstOn.Text = Format(CDec(Val(Var1) - Val(var2)), "0.000")
            ' GST holds the text "True" when GST applies. Then the payable adds the VAT amount,
            ' add-amount and both cess amounts. Otherwise it adds surcharge and excise in place of
            ' the cess amounts.
            If GST = "True" Then
                TotPayable = Val(txtTotal.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text) + Val(CessAmt) + Val(Cess2Amt)
            Else
                TotPayable = Val(txtTotal.Text) + Val(txtSurAmount.Text) + Val(txtExiceAmount.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text)
            End If

            TotDiscLess = Val(txtSplDiscAmount.Text) + Val(txtDiscAmount.Text) + Val(txtLessAmount.Text)
            TotPayable = Val(TotPayable) - Val(TotDiscLess)
            txtPayableAmount.Text = Format(CDec(TotPayable), "0.00")
            ' CInt rounds to the nearest whole number and sends .5 to the even neighbour. For
            ' example, 1234.56 becomes 1235 with RoundOff 0.44, while 1234.50 becomes 1234 with
            ' RoundOff -0.50.
            txtPayableAmount.Text = Format(CInt(txtPayableAmount.Text), "0")
            RoundOff = Val(txtPayableAmount.Text) - Val(TotPayable)
            RoundOff = Format(CDec(RoundOff), "0.00")
            ' For each Sales VAT plan, the detail rows are summed again, filtered by that plan's
            ' VATPlan. The loop reuses Var1 and var2, overwriting the godown figures calculated
            ' above.
            mytable1 = getSQLResult("Select VATPlan,PrintMark from tblVATMaster where For1='Sales' ", False)
            VATDescription = ""

            For i = 0 To mytable1.Rows.Count - 1
                Var1 = mytable1.Rows(i).Item(0).ToString
                var2 = mytable1.Rows(i).Item(1).ToString
                mytable = getSQLResult("Select Sum(VatOn),Sum(VatValue) from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='" & Replace(Var1, "'", "''") & "' ", False)
                Var3 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Var4 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")

                ' A plan is listed only when both its base and its VAT are non-zero, and entries
                ' are joined with " : ". For example, PrintMark "P" with base 1000.00 and VAT
                ' 50.00 adds "P on 1000.00 VAT 50.00".
                If Val(Var3) <> "0" And Val(Var4) <> "0" Then
                    If VATDescription = "" Then VATDescription = var2 & " on " & Var3 & " VAT " & Var4 Else VATDescription = VATDescription & " : " & var2 & " on " & Var3 & " VAT " & Var4
                End If
            Next
            ' Reached only when every query above succeeded; any exception skips this call.
            GSTDescription()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
