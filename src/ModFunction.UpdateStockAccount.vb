Partial Module ModFunction
    ''' <summary>
    ''' Computes the current stock of the module-level ProductId and leaves it in CurrQty as text
    ''' with two decimals. Every query except the opening one appends StockOnDate verbatim after its
    ''' ProductId condition, so that text becomes part of each WHERE clause and should hold the same
    ''' filter for all of them.
    ''' </summary>
    Function CurrentQtyNew()
        Dim OpeningQty, PQty, SQty, AQtySurplus, AQtySortage, AQtyDamage As String
        Try
            ' Opening quantity is the sum over all live tblStockMaster rows of the product. A Sum
            ' over no matching rows still returns one row holding null, whose text is empty, and
            ' Val turns that into 0.
            mytable = getSQLResult("select Sum(OpeningQty) from tblStockMaster where ProductId ='" & ProductId & "'   and DeleteMode='N'  ", False)
            If mytable.Rows.Count > 0 Then
                OpeningQty = Val(mytable.Rows(0).Item(0).ToString())
            Else : OpeningQty = "0"
            End If
            ' The three adjustment queries split tblAdjustment by Category: Sortage and Damage
            ' rows reduce stock and Surplus rows add to it. Unlike the sales and purchase queries,
            ' these carry no DeleteMode condition.
            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & ProductId & "' and Category='Sortage' " & StockOnDate, False)
            If mytable.Rows.Count > 0 Then
                AQtySortage = Val(mytable.Rows(0).Item(0).ToString())
            Else : AQtySortage = "0"
            End If
            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & ProductId & "' and Category='Damage' " & StockOnDate, False)
            If mytable.Rows.Count > 0 Then
                AQtyDamage = Val(mytable.Rows(0).Item(0).ToString())
            Else : AQtyDamage = "0"
            End If
            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & ProductId & "' and Category='Surplus' " & StockOnDate, False)
            If mytable.Rows.Count > 0 Then
                AQtySurplus = Val(mytable.Rows(0).Item(0).ToString())
            Else : AQtySurplus = "0"
            End If

            Var1 = ""
            ' Var1 collects extra Union All arms, so the second and third sales tables count only
            ' when their settings hold exactly the text "True". Each arm repeats the Transfer and
            ' DeleteMode conditions of the main sales query.
            If CalculateSales2Stock = "True" Then Var1 = " Union All Select Qty, Free from tblSalesDetails2 where ProductId ='" & ProductId & "' and Transfer='N' and DeleteMode='N' " & StockOnDate
            If CalculateSales3Stock = "True" Then Var1 = Var1 & " Union All Select Qty, Free from tblSalesDetails3 where ProductId ='" & ProductId & "' and Transfer='N' and DeleteMode='N' " & StockOnDate
            ' Outgoing quantity is billed Qty plus Free, because free units leave stock too. The
            ' sums run over the whole union, wrapped as a derived table named tblSalesDetails.
            mytable = getSQLResult("select Sum(tblSalesDetails.Qty) , Sum(tblSalesDetails.Free) from (Select Qty, Free from tblSalesDetails where ProductId ='" & ProductId & "' and Transfer='N' and DeleteMode='N' " & StockOnDate & Var1 & ") tblSalesDetails ", False)
            If mytable.Rows.Count > 0 Then
                SQty = Val(mytable.Rows(0).Item(0).ToString()) + Val(mytable.Rows(0).Item(1).ToString())
            Else : SQty = "0"
            End If
            ' Debit note quantities, paid and free, are added to the outgoing total, since they
            ' also take goods out.
            mytable = getSQLResult("select Sum(Qty) , Sum(Free) from  tblDebitNoteDetails where ProductId ='" & ProductId & "'  and DeleteMode='N' " & StockOnDate & " ", False)
            If mytable.Rows.Count > 0 Then
                SQty = Val(SQty) + Val(mytable.Rows(0).Item(0).ToString()) + Val(mytable.Rows(0).Item(1).ToString())
            Else : SQty = "0"
            End If
            ' Incoming quantity merges purchases (Transfer='N') with credit notes, again counting
            ' free units, so goods returned by customers come back into stock.
            mytable = getSQLResult("select Sum(tblPurchaseDetails.Qty) , Sum(tblPurchaseDetails.Free) from (Select Qty, Free from tblPurchaseDetails where ProductId ='" & ProductId & "' and Transfer='N' and DeleteMode='N' " & StockOnDate & " Union All Select Qty, Free from tblCreditNoteDetails where ProductId ='" & ProductId & "' and DeleteMode='N' " & StockOnDate & ") tblPurchaseDetails ", False)
            If mytable.Rows.Count > 0 Then
                PQty = Val(mytable.Rows(0).Item(0).ToString()) + Val(mytable.Rows(0).Item(1).ToString())
            Else : PQty = "0"
            End If
            If OpeningQty = "" Then OpeningQty = "0"
            If PQty = "" Then PQty = "0"
            If AQtySortage = "" Then AQtySortage = "0"
            If AQtyDamage = "" Then AQtyDamage = "0"
            If AQtySurplus = "" Then AQtySurplus = "0"
            If SQty = "" Then SQty = "0"
            ' Opening plus purchases plus surplus, less sales plus shortage plus damage. With
            ' opening 10, purchases 4 + 1 free, surplus 2, sales 6 and shortage 1, CurrQty = 17 -
            ' 7 = "10.00".
            CurrQty = Format(Val(Val(Val(OpeningQty) + Val(PQty) + Val(AQtySurplus)) - Val(Val(SQty) + Val(AQtySortage) + Val(AQtyDamage))), "0.00")
        Catch ex As Exception
            ' CurrQty is only assigned after every query has run, so a failure shows a message box
            ' and leaves CurrQty as it was before the call.
            MsgBox(Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Recomputes every batch row in tblStockMaster, then every product in tblProductMaster, then
    ''' the Opening and Closing Stock group rows. The product pass sums the CQty and CValue that the
    ''' batch pass writes, so the two loops must stay in this order.
    ''' </summary>
    Function UpdateStock()
        Dim GstPer, GstValue, MSPV As String, Surcharge, Highlight As String, G, PurchaseRate, SRateC, NetRate, SRateA As String
        Try
            mytable1 = getSQLResult("Select BatchId,ProductId,NetRate,PurchaseRate,MRP,SRateA,NetRate2,ProductName from tblStockMaster order by BatchId", False)
            For i = 0 To mytable1.Rows.Count - 1
                If i = 4612 Then i = i
                BatchId = mytable1.Rows(i).Item(0).ToString
                ProductId = mytable1.Rows(i).Item(1).ToString
                NetRate = mytable1.Rows(i).Item(2).ToString
                PurchaseRate = mytable1.Rows(i).Item(3).ToString
                SRateC = mytable1.Rows(i).Item(4).ToString
                SRateA = mytable1.Rows(i).Item(5).ToString
                G = mytable1.Rows(i).Item(6).ToString
                Var1 = mytable1.Rows(i).Item(7).ToString
                ' The GST percentage is looked up in the product master for each batch; a product
                ' with no master row is valued at 0 GST.
                mytable = getSQLResult("Select GST from tblProductMaster where ProductId='" & ProductId & "' ", False)
                If mytable.Rows.Count > 0 Then
                    GstPer = Format(Val(mytable.Rows(0).Item(0).ToString()), "0.00")
                Else : GstPer = "0.00"
                End If
                ' Example: SRateA 100 and GST 12 give GstValue "12.00" and MSPV "112.00", which
                ' are written to SalesScheme2 and Scheme1.
                GstValue = Format(Val(SRateA) * Val(GstPer) / 100, "0.00")
                MSPV = Format(Val(SRateA) + Val(GstValue), "0.00")
                ' CalculationOn picks the valuation rate per batch: MRP, sales rate, purchase
                ' rate, or sales rate plus GST. "Net Rate - GST" and any other value, empty
                ' included, both use NetRate2, falling back to the purchase rate when NetRate2 is
                ' zero, empty or not numeric.
                If CalculationOn = "MRP" Then
                    Surcharge = SRateC
                ElseIf CalculationOn = "Sales Rate" Then
                    Surcharge = SRateA
                ElseIf CalculationOn = "Purchase Rate" Then
                    Surcharge = PurchaseRate
                ElseIf CalculationOn = "Net Rate - GST" Then
                    Surcharge = G
                    If Val(Surcharge) = "0" Then Surcharge = Val(PurchaseRate)
                ElseIf CalculationOn = "Sales Rate + GST" Then
                    ' Gives the same figure as MSPV for this batch, computed again from SRateA and
                    ' GstPer.
                    Var1 = Val(SRateA) * Val(GstPer) / 100
                    Surcharge = Format(Val(SRateA) + Var1, "0.00")
                Else : Surcharge = G
                    If Val(Surcharge) = "0" Then Surcharge = Val(PurchaseRate)
                End If

                ' CurrQty is read straight after this call as the batch quantity, and Var1 becomes
                ' the batch's stock value: 3 units at a rate of 112 give CValue "336.00".
                CurrentQtyBatchWiseNew()
                Var1 = Format(Val(CurrQty) * Val(Surcharge), "0.00")

                ' Val reduces CurrQty to a plain number, for example "10.00" becomes 10. It is
                ' then written as text into SalesScheme1 and unquoted as a number into CQty.
                CurrQty = Val(CurrQty)
                getSQLResult("Update tblStockMaster set Surcharge='" & Surcharge & "',SalesScheme1='" & CurrQty & "',SalesScheme2='" & GstValue & "',Scheme1='" & MSPV & "',CQty=" & CurrQty & ", CValue='" & Var1 & "'  where ProductId='" & ProductId & "' and BatchId='" & BatchId & "' ", False)
            Next
            ' For each product, MinQty and CBPack are read and the batch totals written above are
            ' summed into the product master.
            mytable1 = getSQLResult("Select ProductId,MinQty,CBPack from tblProductMaster order by ProductId", False)
            Dim CurrQty1 As String
            For i = 0 To mytable1.Rows.Count - 1
                ProductId = mytable1.Rows(i).Item(0).ToString
                CurrQty1 = mytable1.Rows(i).Item(1).ToString
                CBPack = mytable1.Rows(i).Item(2).ToString
                ' With no batch rows the sums are null and Val makes them 0, so the product is
                ' still updated, with zero stock.
                mytable = getSQLResult("select Sum(CQty),Sum(CValue),Sum(SalesScheme1) from tblStockMaster where ProductId ='" & ProductId & "' ", False)
                If mytable.Rows.Count > 0 Then
                    CurrQty = Val(mytable.Rows(0).Item(0).ToString())
                    Var2 = Format(Val(mytable.Rows(0).Item(1).ToString()), "0.00")
                    Var3 = Format(Val(mytable.Rows(0).Item(2).ToString()), "0.000")
                    ' ShortList is "Y" when stock is at or below MinQty: MinQty 5 with 5 in stock
                    ' gives "Y", with 6 in stock gives "N". An empty MinQty counts as 0, so then
                    ' only zero or negative stock is flagged.
                    If Val(CurrQty1) >= Val(CurrQty) Then Highlight = "Y" Else Highlight = "N"
                    ' An FMCG distributor has its stock split into cases of CBPack units, and zero
                    ' stock skips the split. Other companies store the summed SalesScheme1, to
                    ' three decimals, in RackNo, and CurrQtyCB keeps whatever value it already
                    ' held.
                    If CompanyNature = "FMCG Wholesale / Distributor" Then
                        If Not Val(CurrQty) = "0" Then
                            CurrentQtyCase()
                        Else : CurrQtyCB = "0.0" : CurrQtyCase = "0"
                        End If
                    Else : CurrQtyCase = Var3
                    End If
                    ' The case figures go into the Highlight and RackNo columns of
                    ' tblProductMaster, and the quantity goes unquoted into CQty.
                    getSQLResult("Update tblProductMaster set CQty=" & CurrQty & ", CValue='" & Var2 & "',ShortList='" & Highlight & "',Highlight='" & CurrQtyCB & "',RackNo='" & CurrQtyCase & "' where ProductId='" & ProductId & "'", False)
                End If
            Next
            'Update Opening and Closing Stock
            CalculationOn = ""
            ' Clears the shared Where value, as CalculationOn is cleared above, once the valuation
            ' no longer needs them.
            Where = ""
            ' Opening stock value is the sum of OpeningValue over rows that came from the product
            ' master. Sum always returns one row, so Rows(0) exists even when no row matches.
            mytable = getSQLResult("select Sum(OpeningValue) from tblStockMaster where DetailsFrom ='Product Master' ", False)
            Var1 = Val(mytable.Rows(0).Item(0).ToString())
            ' A positive total goes to CDr with CCr "0.00"; zero or a negative total goes to CCr
            ' with its sign kept. So 5000 gives CDr 5000, while -200 gives CDr 0.00 and CCr -200.
            If Val(Var1) > 0 Then Var3 = "0.00" : Var2 = Val(Var1) Else Var3 = Val(Var1) : Var2 = "0.00"
            getSQLResult("Update tblGroupMaster set CDr=" & Var2 & ", CCr='" & Var3 & "' where Name='Opening Stock'", False)
            mytable = getSQLResult("select Sum(CValue) from tblStockMaster", False) 'Closing Stock
            ' Closing stock is the total CValue of every batch, including batches with negative
            ' quantity.
            Var1 = Val(mytable.Rows(0).Item(0).ToString())
            ' A negative closing stock stays on the debit side, where the trading account and the
            ' balance sheet read it.
            Var3 = "0.00" : Var2 = Val(Var1)
            getSQLResult("Update tblGroupMaster set CDr=" & Var2 & ", CCr='" & Var3 & "' where Name='Closing Stock'", False)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Splits CurrQty into whole cases of CBPack units plus loose units, writing "cases.units" to
    ''' CurrQtyCB and the case count to CurrQtyCase. The part after the dot is a unit count, not a
    ''' fraction, so 2 cases and 1 unit give "2.1".
    ''' </summary>
    Private Sub CurrentQtyCase()
        Dim QtySale As Integer, B, [Rem], S As String
        Try
            Var1 = CurrQty : S = Var1
            B = Mid(Var1, 1, 1)
            ' A leading minus is removed before dividing and put back on both results, so -29 with
            ' CBPack 12 gives "-2.5" and "-2".
            If B = "-" Then
                Var1 = Mid(S, 2, S.Length)
                S = "-"
            Else : S = ""
            End If
            ' Assigning the Double quotient to an Integer rounds to the nearest whole number
            ' rather than truncating, so 34 / 12 = 2.83 becomes 3, leaving a remainder of -2. A
            ' CBPack of 0 or empty makes the quotient infinite, the Integer conversion throws, and
            ' the Catch shows the message.
            QtySale = Val(Var1) / Val(CBPack)
            [Rem] = Val(Var1) - Val(Val(QtySale) * Val(CBPack))
            B = Mid([Rem], 1, 1)
            ' A negative remainder means the rounding went one case too high, so one case is taken
            ' back: 34 becomes 2 cases and 12 - 2 = 10 units, giving "2.10".
            If B = "-" Then
                QtySale = Val(QtySale) - 1
                [Rem] = Val(CBPack) + Val([Rem])
            End If
            CurrQtyCB = S & Val(QtySale) & "." & Val([Rem])
            CurrQtyCase = S & Val(QtySale)
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For each account, the code reads Cr and Dr straight after CurrentBalance and writes them
    ''' back with a Dues flag. Each account group's tblGroupMaster row is then set to the net of its
    ''' accounts.
    ''' </summary>
    Function UpdateAccount()
        mytable1 = getSQLResult("Select Groupp,AccountNo from tblAccountMaster   order by AccountNo", False)
        For i = 0 To mytable1.Rows.Count - 1
            Groupp = mytable1.Rows(i).Item(0).ToString
            AccountNo = mytable1.Rows(i).Item(1).ToString
            CurrentBalance()
            Dim Dues As String
            ' Dues is "N" only when both sides are zero; any non-zero side, even a negative one,
            ' gives "Y".
            If Val(Cr) = "0" And Val(Dr) = "0" Then Dues = "N" Else Dues = "Y"
            getSQLResult("Update tblAccountMaster set CCr='" & Cr & "',CDr='" & Dr & "',Dues='" & Dues & "' where AccountNo='" & AccountNo & "' ", False)
        Next
        ' Opening Stock and Closing Stock are excluded here because UpdateStock sets those rows
        ' from stock values.
        mytable1 = getSQLResult("Select Name,ODr,OCr from tblGroupMaster where Groupp='Account' and Name<>'Opening Stock' and Name<>'Closing Stock' order by Name", False)
        For i = 0 To mytable1.Rows.Count - 1
            Groupp = mytable1.Rows(i).Item(0).ToString
            ' ODr and OCr are the group's own opening balances; of the handlers in this module,
            ' only CapitalAccount adds them.
            ODr = Val(mytable1.Rows(i).Item(1).ToString)
            OCr = Val(mytable1.Rows(i).Item(2).ToString)
            mytable = getSQLResult("select Sum(CDr),Sum(CCr) from tblAccountMaster where Groupp ='" & Groupp & "' ", False)
            ' Var1 and Var2 hold the summed debit and credit of the group's accounts. The handler
            ' for a matching group name may rewrite them in place before they are netted below.
            Var1 = Format(Val(mytable.Rows(0).Item(0).ToString()), "0.00")
            Var2 = Format(Val(mytable.Rows(0).Item(1).ToString()), "0.00")
            If Groupp = "Cash In Hand" Then
                CashInHand()
            ElseIf Groupp = "Duties and Taxes" Then
                DutiesAndTaxes()
            ElseIf Groupp = "Purchase Accounts" Then
                PurchaseAc()
            ElseIf Groupp = "Sales Accounts" Then
                SalesAc()
            ElseIf Groupp = "Indirect Expenses" Then
                IndirectExpanse()
            ElseIf Groupp = "Indirect Income" Then
                IndirectIncome()
            ElseIf Groupp = "Capital A/c" Then
                CapitalAccount()
            End If
            Var3 = Val(Var1) - Val(Var2)
            ' Netting puts the difference on one side only: Var1 300 and Var2 500 give Var3 -200.
            ' Mid drops the minus sign, so CCr becomes "200" and CDr "0".
            If Val(Var3) < "0" Then Var2 = Mid(Var3, 2, Var3.Length) : Var1 = "0" Else Var2 = "0" : Var1 = Var3
            getSQLResult("Update tblGroupMaster set CDr='" & Var1 & "', CCr='" & Var2 & "' where Name='" & Groupp & "'", False)
        Next
        Where = ""
    End Function
    ''' <summary>
    ''' Builds the indirect-expense net debit in Var5. It starts from the group's account net (Var1
    ''' - Var2) and adds bank charges, discount allowed to debtors, net payments to employees and
    ''' contractors, purchase AddAmt, sales LessAmt marked Disc, and interest on creditors.
    ''' </summary>
    Private Sub IndirectExpanse()
        mytable = getSQLResult("select Sum(BankCharges) from tblCashBook", False)
        Var5 = Format(Val(Var1) - Val(Var2) + Val(mytable.Rows(0).Item(0).ToString()), "0.00")
        mytable = getSQLResult("select Sum(Disc) from tblCashBook where AcGroup='Sundry Debtors'", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString()), "0.00")
        mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where AcGroup='Employee'", False)
        Var5 = Val(Var5) + Val(Val(mytable.Rows(0).Item(0).ToString()) - Val(mytable.Rows(0).Item(1).ToString()))
        mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where AcGroup='Contractor'", False)
        Var5 = Val(Var5) + Val(Val(mytable.Rows(0).Item(0).ToString()) - Val(mytable.Rows(0).Item(1).ToString()))
        mytable = getSQLResult("select Sum(AddAmt) from tblPurchaseMaster", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString()), "0.00")
        mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster  where LessAny='Disc' ", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString()), "0.00")
        mytable = getSQLResult("select Sum(Interest) from tblCashBook where AcGroup='Sundry Creditors' ", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString()), "0.00")
        ' Discounts from the second and third sales tables count only when their settings hold
        ' "True", the same condition under which CurrentQtyNew reads those tables.
        If CalculateSales2Stock = "True" Then
            mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster2  where LessAny='Disc' ", False)
            Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString()), "0.00")
        End If
        If CalculateSales3Stock = "True" Then
            mytable = getSQLResult("select Sum(LessAmt) from tblSalesMaster3  where LessAny='Disc' ", False)
            Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString()), "0.00")
        End If
        ' A positive total is a debit; otherwise its negation goes to Var2, so exactly zero leaves
        ' Var1 "0.00" and Var2 0.
        If Val(Var5) > 0 Then
            Var1 = Val(Var5) : Var2 = "0.00"
        Else : Var1 = "0.00" : Var2 = -Val(Var5)
        End If
    End Sub
    ''' <summary>
    ''' Mirrors IndirectExpanse from the credit side. It starts at Var2 - Var1 and adds discount
    ''' received from creditors, purchase LessAmt and interest from debtors; a positive total
    ''' becomes the credit.
    ''' </summary>
    Private Sub IndirectIncome()
        mytable = getSQLResult("select Sum(Disc) from tblCashBook where AcGroup='Sundry Creditors'", False)
        Var5 = Format(Val(Var2) - Val(Var1) + Val(mytable.Rows(0).Item(0).ToString()), "0.00")
        mytable = getSQLResult("select Sum(LessAmt) from tblPurchaseMaster", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString()), "0.00")
        mytable = getSQLResult("select Sum(Interest) from tblCashBook where AcGroup='Sundry Debtors' ", False)
        Var5 = Format(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString()), "0.00")
        If Val(Var5) > 0 Then Var2 = Val(Var5) : Var1 = "0.00" Else Var2 = "0.00" : Var1 = -Val(Var5)
    End Sub
    ''' <summary>
    ''' Adds the group's opening balances to the current sums and nets them: Var1 100, ODr 400, Var2
    ''' 50 and OCr 900 give 500 - 950 = -450, so Var1 becomes "0" and Var2 450.
    ''' </summary>
    Public Sub CapitalAccount()
        Var4 = Format(Val(Var1) + Val(ODr), "0.00")
        Var3 = Format(Val(Var2) + Val(OCr), "0.00")
        Var5 = Val(Var4) - Val(Var3)
        If Val(Var5) > 0 Then Var1 = Var5 : Var2 = "0" Else Var1 = "0" : Var2 = -Val(Var5)
    End Sub
End Module
