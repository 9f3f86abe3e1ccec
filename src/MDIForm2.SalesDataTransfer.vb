Partial Public Class MDIForm2
    Inherits System.Windows.Forms.Form

#Region "Data Transfer"

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal; for example, 5'
    ''' pack becomes 5'' pack. Every text field goes through this. The money fields skip it because
    ''' "0.00" formatting yields only digits, a sign and a separator.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        ' Replace makes one left-to-right pass and never rescans the text it has just inserted, so
        ' a'b becomes a''b, and a''b becomes a''''b. A value that is already doubled is doubled
        ' again, so each raw field must pass through here exactly once, just before it is placed
        ' between quotes.
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Copies tblSalesDetails into tblSalesDetails3 and tblSalesMaster into tblSalesMaster3, then
    ''' empties both working tables. No transaction wraps these steps, so a failure partway leaves
    ''' the earlier inserts in the archive. The existence checks let a rerun carry on without
    ''' copying those rows a second time.
    ''' </summary>
    Private Sub SalesDataTransfer()
        ' One Try covers both copy passes and both deletes, with no inner handler. If any single
        ' row fails, the rest of that pass is skipped, the whole header pass is skipped if it has
        ' not started yet, and both deletes are skipped. Control goes straight to the one Catch at
        ' the end.
        Try

            ' In VB.NET every name in a Dim list takes the trailing As String. All of these are
            ' strings, including the money fields, which are held as already-formatted text.
            Dim Var, DetailsFrom, InvNo, Dated, AccountNo, AccountName, Sl, Groupp, Company, Composition, Unit, City, Station, SalesMan, ProductCode, ProductId, ProductName, BatchId, BatchNo1, BatchNo2, Exp, Mrp, Rate, Qty, Free, Plus, Rpl, RackNo, Size1, Size2, CbPack, CB, Highlight, Bonus1, Bonus2, SchemeDisc, Amount, Godown, Cst, CstOn, Cstvalue, Surcharge, SurchargeOn, SurchargeValue, Exice, ExiceOn, ExiceValue, Vat, VatOn, VatValue, DiscValue, SplDisc, SplDiscOn, SplDiscValue, BatchToPrint, NetRate, NetAmount, Profit, VatOn1, VatValue1, VatOn2, VatValue2, VatOn3, VatValue3, VatOn4, VatValue4, VatOn5, VatValue5, VatMark, PackMark, BatchMark, SchemePlus, C1, C2, C3, C4, C5, Disc1, Disc2, Disc3, DiscMark, SizeMark, Category, HSNCode, Commodity, Cess, CessOn, CessOnValue, SchemeValue, GSTIN, StateCode, Packing, Cess2, Cess2On, Cess2Value As String

            ' Rows are read in Id order, so archived line items are inserted in the same order the
            ' working rows have.
            strQuery = "Select DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp,Company,Composition,Unit," & _
                        "City,Station,SalesMan,ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl," & _
                        "RackNo,Size1,Size2,CbPack,CB,Highlight,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue," & _
                        "Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue," & _
                        "BatchToPrint,NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5," & _
                        "VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark,Category,HSNCode,Commodity,Cess,CessOn,CessOnValue,SchemeValue,GSTIN,StateCode," & _
                        "Packing,Cess2,Cess2On,Cess2Value from tblSalesDetails order by Id "
            ' mytable and strQuery are shared with the header pass below, which overwrites both,
            ' so every line item must be written before that query runs.
            mytable = getSQLResult(strQuery, False)
            ' Rows are reached by index into the table just read. With no working line items the
            ' upper bound is -1, so the body never runs and control moves straight on to the
            ' header pass, which still runs.
            For i = 0 To mytable.Rows.Count - 1

                Var = mytable.Rows(i).Item(0).ToString
                ' ToString turns a database null into an empty string, so null text fields are
                ' archived as '' rather than NULL.
                DetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
                ' InvNo is used twice for each row, once in the duplicate check and once in the
                ' insert. Both times it goes through SqlText, so an invoice number that contains a
                ' quote still matches the archived row it produced on an earlier run.
                InvNo = mytable.Rows(i).Item("InvNo").ToString
                ' Dated is copied through ToString. If the column holds a date type, the text
                ' follows the current culture's date format, and the archive column has to accept
                ' that form.
                Dated = mytable.Rows(i).Item("Dated").ToString
                ' AccountNo is copied as stored. Nothing here looks it up in any account table, so
                ' a number that no longer matches an account is archived unchanged.
                AccountNo = mytable.Rows(i).Item("AccountNo").ToString
                ' This is the line item's own AccountName. It is never compared with the
                ' AccountName1 that the header pass reads later for the same invoice, so the two
                ' can differ in the archive.
                AccountName = mytable.Rows(i).Item("AccountName").ToString
                ' Sl is half of the duplicate key checked below; InvNo is the other half.
                Sl = mytable.Rows(i).Item("Sl").ToString
                ' The column keeps the spelling Groupp in the select list, in this read and in the
                ' insert column list. Renaming it means changing all three places together.
                Groupp = mytable.Rows(i).Item("Groupp").ToString
                ' Company, Composition and Unit are descriptive text copied without trimming. Each
                ' goes through SqlText in the insert, so a name such as O'Neil is stored with its
                ' single quote.
                Company = mytable.Rows(i).Item("Company").ToString
                Composition = mytable.Rows(i).Item("Composition").ToString
                Unit = mytable.Rows(i).Item("Unit").ToString
                City = mytable.Rows(i).Item("City").ToString
                Station = mytable.Rows(i).Item("Station").ToString
                SalesMan = mytable.Rows(i).Item("SalesMan").ToString
                ' ProductCode and ProductId are read as separate columns and kept apart. Neither
                ' one is checked against the other or against a product table before archiving.
                ProductCode = mytable.Rows(i).Item("ProductCode").ToString
                ProductId = mytable.Rows(i).Item("ProductId").ToString
                ProductName = mytable.Rows(i).Item("ProductName").ToString
                ' BatchId, BatchNo1 and BatchNo2 are archived as quoted text. A null id therefore
                ' arrives as an empty literal rather than NULL, and the archive column has to
                ' accept that literal.
                BatchId = mytable.Rows(i).Item("BatchId").ToString
                BatchNo1 = mytable.Rows(i).Item("BatchNo1").ToString
                BatchNo2 = mytable.Rows(i).Item("BatchNo2").ToString
                ' Exp is copied as text without any date parsing. Whatever form the working row
                ' holds, including an empty string for a null, goes into the archive as it is.
                Exp = mytable.Rows(i).Item("Exp").ToString
                ' Money fields are normalised to two decimals. Val reads only the leading number
                ' and ignores the rest, so "" or a null gives 0.00, "12.346" gives 12.35, and
                ' "1,250.5" stops at the comma and gives 1.00. Val always expects a period, while
                ' Format writes the current culture's decimal separator.
                Mrp = Format(CDec(Val(mytable.Rows(i).Item("Mrp").ToString)), "0.00")
                ' Rate follows the Mrp rule. CDec turns the Double from Val into a Decimal, and
                ' Format then rounds that Decimal, so 18.499 is archived as 18.50. A text number
                ' larger than the Decimal range, such as 1E30, makes CDec throw, which ends the
                ' whole transfer through the Catch.
                Rate = Format(CDec(Val(mytable.Rows(i).Item("Rate").ToString)), "0.00")
                ' Quantities are copied as stored text without rounding. Only money fields get two
                ' decimals.
                Qty = mytable.Rows(i).Item("Qty").ToString
                ' Free, Plus and Rpl follow the Qty rule, with no Val and no Format. A stored
                ' 2.500 stays 2.500, and a null becomes an empty quoted string in the insert.
                Free = mytable.Rows(i).Item("Free").ToString
                Plus = mytable.Rows(i).Item("Plus").ToString
                Rpl = mytable.Rows(i).Item("Rpl").ToString
                ' RackNo, Size1 and Size2 are plain text copied as stored. Each one is passed
                ' through SqlText when the insert string is built.
                RackNo = mytable.Rows(i).Item("RackNo").ToString
                Size1 = mytable.Rows(i).Item("Size1").ToString
                Size2 = mytable.Rows(i).Item("Size2").ToString
                ' CbPack and CB are copied as raw text without rounding. Only the columns wrapped
                ' in Val and Format end up with exactly two decimals.
                CbPack = mytable.Rows(i).Item("CbPack").ToString
                CB = mytable.Rows(i).Item("CB").ToString
                Highlight = mytable.Rows(i).Item("Highlight").ToString
                ' Bonus1 and Bonus2 are raw text, while SchemeDisc, read next, is rounded. The
                ' insert quotes both kinds in exactly the same way, so only the read step differs.
                Bonus1 = mytable.Rows(i).Item("Bonus1").ToString
                Bonus2 = mytable.Rows(i).Item("Bonus2").ToString
                ' Scheme discount is treated as money and rounded the same way, so a null becomes
                ' 0.00.
                SchemeDisc = Format(CDec(Val(mytable.Rows(i).Item("SchemeDisc").ToString)), "0.00")
                ' Amount is taken from the stored column and is not recomputed from Rate and Qty.
                ' A row whose Amount disagrees with its rate and quantity is archived as it
                ' stands.
                Amount = Format(CDec(Val(mytable.Rows(i).Item("Amount").ToString)), "0.00")
                ' Godown is text and sits between the money fields in both the column list and the
                ' value list. It is the only field in that run that goes through SqlText.
                Godown = mytable.Rows(i).Item("Godown").ToString
                ' Cst, CstOn and Cstvalue are read as a group, and each of the three is rounded to
                ' two decimals. For example, a stored 2.126 in any of them is archived as 2.13.
                Cst = Format(CDec(Val(mytable.Rows(i).Item("Cst").ToString)), "0.00")
                CstOn = Format(CDec(Val(mytable.Rows(i).Item("CstOn").ToString)), "0.00")
                Cstvalue = Format(CDec(Val(mytable.Rows(i).Item("Cstvalue").ToString)), "0.00")
                ' The Surcharge, Exice and Vat groups repeat the Cst pattern of three rounded
                ' columns. The insert lists them in the same group order, which is what keeps each
                ' value in its own column.
                Surcharge = Format(CDec(Val(mytable.Rows(i).Item("Surcharge").ToString)), "0.00")
                SurchargeOn = Format(CDec(Val(mytable.Rows(i).Item("SurchargeOn").ToString)), "0.00")
                SurchargeValue = Format(CDec(Val(mytable.Rows(i).Item("SurchargeValue").ToString)), "0.00")
                Exice = Format(CDec(Val(mytable.Rows(i).Item("Exice").ToString)), "0.00")
                ExiceOn = Format(CDec(Val(mytable.Rows(i).Item("ExiceOn").ToString)), "0.00")
                ExiceValue = Format(CDec(Val(mytable.Rows(i).Item("ExiceValue").ToString)), "0.00")
                Vat = Format(CDec(Val(mytable.Rows(i).Item("Vat").ToString)), "0.00")
                VatOn = Format(CDec(Val(mytable.Rows(i).Item("VatOn").ToString)), "0.00")
                VatValue = Format(CDec(Val(mytable.Rows(i).Item("VatValue").ToString)), "0.00")
                ' DiscValue is rounded here, while Disc1 to Disc3 further down are copied as raw
                ' text. The insert places both kinds inside quotes in the same way.
                DiscValue = Format(CDec(Val(mytable.Rows(i).Item("DiscValue").ToString)), "0.00")
                ' SplDisc, SplDiscOn and SplDiscValue form a three-column group like Cst, and all
                ' three are rounded. Their order must match the three matching names in the
                ' insert.
                SplDisc = Format(CDec(Val(mytable.Rows(i).Item("SplDisc").ToString)), "0.00")
                SplDiscOn = Format(CDec(Val(mytable.Rows(i).Item("SplDiscOn").ToString)), "0.00")
                SplDiscValue = Format(CDec(Val(mytable.Rows(i).Item("SplDiscValue").ToString)), "0.00")
                ' BatchToPrint is copied as raw text.
                BatchToPrint = mytable.Rows(i).Item("BatchToPrint").ToString
                ' NetRate, NetAmount and Profit are copied from stored values. Nothing here
                ' derives them from Rate, Qty or the discounts, so a row that does not add up is
                ' archived unchanged.
                NetRate = Format(CDec(Val(mytable.Rows(i).Item("NetRate").ToString)), "0.00")
                NetAmount = Format(CDec(Val(mytable.Rows(i).Item("NetAmount").ToString)), "0.00")
                Profit = Format(CDec(Val(mytable.Rows(i).Item("Profit").ToString)), "0.00")
                ' The five VatOn and VatValue pairs are read in slot order 1 to 5 and inserted in
                ' the same order. Swapping a pair in only one of the two lists would store a base
                ' amount in a value column.
                VatOn1 = Format(CDec(Val(mytable.Rows(i).Item("VatOn1").ToString)), "0.00")
                VatValue1 = Format(CDec(Val(mytable.Rows(i).Item("VatValue1").ToString)), "0.00")
                VatOn2 = Format(CDec(Val(mytable.Rows(i).Item("VatOn2").ToString)), "0.00")
                VatValue2 = Format(CDec(Val(mytable.Rows(i).Item("VatValue2").ToString)), "0.00")
                VatOn3 = Format(CDec(Val(mytable.Rows(i).Item("VatOn3").ToString)), "0.00")
                VatValue3 = Format(CDec(Val(mytable.Rows(i).Item("VatValue3").ToString)), "0.00")
                VatOn4 = Format(CDec(Val(mytable.Rows(i).Item("VatOn4").ToString)), "0.00")
                VatValue4 = Format(CDec(Val(mytable.Rows(i).Item("VatValue4").ToString)), "0.00")
                VatOn5 = Format(CDec(Val(mytable.Rows(i).Item("VatOn5").ToString)), "0.00")
                VatValue5 = Format(CDec(Val(mytable.Rows(i).Item("VatValue5").ToString)), "0.00")
                ' VatMark, PackMark and BatchMark are copied as raw text. Their contents are not
                ' interpreted here, only quoted and archived.
                VatMark = mytable.Rows(i).Item("VatMark").ToString
                PackMark = mytable.Rows(i).Item("PackMark").ToString
                BatchMark = mytable.Rows(i).Item("BatchMark").ToString
                ' SchemePlus is raw text, unlike SchemeDisc and SchemeValue, which are rounded. A
                ' null SchemePlus is archived as an empty string, not as 0.00.
                SchemePlus = mytable.Rows(i).Item("SchemePlus").ToString
                ' C1 to C5 are copied as raw text in slot order and carry no rounding. Their
                ' meaning is not interpreted anywhere in this routine.
                C1 = mytable.Rows(i).Item("C1").ToString
                C2 = mytable.Rows(i).Item("C2").ToString
                C3 = mytable.Rows(i).Item("C3").ToString
                C4 = mytable.Rows(i).Item("C4").ToString
                C5 = mytable.Rows(i).Item("C5").ToString
                ' Disc1 to Disc3 and DiscMark are raw text. A stored 5.125 stays 5.125, while
                ' DiscValue on the same row is rounded to two decimals.
                Disc1 = mytable.Rows(i).Item("Disc1").ToString
                Disc2 = mytable.Rows(i).Item("Disc2").ToString
                Disc3 = mytable.Rows(i).Item("Disc3").ToString
                DiscMark = mytable.Rows(i).Item("DiscMark").ToString
                SizeMark = mytable.Rows(i).Item("SizeMark").ToString
                ' Category and Commodity are raw text, and each one is quoted through SqlText in
                ' the insert.
                Category = mytable.Rows(i).Item("Category").ToString
                ' HSNCode is read through ToString, so when the source column is text a code such
                ' as 0401 keeps its leading zero. It is not passed through Val, which would drop
                ' that zero.
                HSNCode = mytable.Rows(i).Item("HSNCode").ToString
                Commodity = mytable.Rows(i).Item("Commodity").ToString
                ' Cess, CessOn and CessOnValue are a rounded group of three. The later Cess2 group
                ' uses the same rule, so a null in any of these six columns becomes 0.00.
                Cess = Format(CDec(Val(mytable.Rows(i).Item("Cess").ToString)), "0.00")
                CessOn = Format(CDec(Val(mytable.Rows(i).Item("CessOn").ToString)), "0.00")
                CessOnValue = Format(CDec(Val(mytable.Rows(i).Item("CessOnValue").ToString)), "0.00")
                ' SchemeValue is rounded like a money field. It sits between CessOnValue and GSTIN
                ' in both SQL lists.
                SchemeValue = Format(CDec(Val(mytable.Rows(i).Item("SchemeValue").ToString)), "0.00")
                ' GSTIN and StateCode are copied as text exactly as stored, with no trimming or
                ' validation.
                GSTIN = mytable.Rows(i).Item("GSTIN").ToString
                StateCode = mytable.Rows(i).Item("StateCode").ToString
                ' Packing is raw text and comes after StateCode in both SQL lists. It is placed
                ' just before the Cess2 group.
                Packing = mytable.Rows(i).Item("Packing").ToString
                ' Cess2, Cess2On and Cess2Value are the last three line-item values. The line-item
                ' insert closes its literal after Cess2Value, so any column added later has to go
                ' before that closing text.
                Cess2 = Format(CDec(Val(mytable.Rows(i).Item("Cess2").ToString)), "0.00")
                Cess2On = Format(CDec(Val(mytable.Rows(i).Item("Cess2On").ToString)), "0.00")
                Cess2Value = Format(CDec(Val(mytable.Rows(i).Item("Cess2Value").ToString)), "0.00")


                ' A line item counts as already archived when tblSalesDetails3 holds a row with
                ' the same InvNo and Sl. If two working rows share that pair, even within this
                ' run, only the first is copied, because it is already in the archive when the
                ' second is checked.
                If Not isidexist("select count(InvNo) from tblSalesDetails3 where InvNo = '" & SqlText(InvNo) & "' and SL=" & Sl & " ") Then
                    ' Column names and values are matched by position. Adding or moving a column
                    ' means changing both lists at the same place, or the values shift into
                    ' neighbouring columns. Every value, numbers included, is sent as a quoted
                    ' literal, so the database converts each one to its column type.
                    strQuery = "insert into tblSalesDetails3(DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp,Company,Composition,Unit,City,Station,SalesMan,ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp" & _
                                ",Mrp,Rate,Qty,Free,Plus,Rpl,RackNo,Size1,Size2,CbPack,CB,Highlight,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue" & _
                                ",Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue" & _
                                ",BatchToPrint,NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5" & _
                                ",VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark,Category,HSNCode,Commodity,Cess,CessOn,CessOnValue,SchemeValue,GSTIN,StateCode" & _
                                ",Packing,Cess2,Cess2On,Cess2Value) values('" & _
                                 SqlText(DetailsFrom) & "','" & _
                                 SqlText(InvNo) & "','" & _
                                 SqlText(Dated) & "','" & _
                                 SqlText(AccountNo) & "','" & _
                                 SqlText(AccountName) & "','" & _
                                 SqlText(Sl) & "','" & _
                                 SqlText(Groupp) & "','" & _
                                 SqlText(Company) & "','" & _
                                 SqlText(Composition) & "','" & _
                                 SqlText(Unit) & "','" & _
                                 SqlText(City) & "','" & _
                                 SqlText(Station) & "','" & _
                                 SqlText(SalesMan) & "','" & _
                                 SqlText(ProductCode) & "','" & _
                                 SqlText(ProductId) & "','" & _
                                 SqlText(ProductName) & "','" & _
                                 SqlText(BatchId) & "','" & _
                                 SqlText(BatchNo1) & "','" & _
                                 SqlText(BatchNo2) & "','" & _
                                 SqlText(Exp) & "','" & _
                                 Mrp & "','" & _
                                 Rate & "','" & _
                                 SqlText(Qty) & "','" & _
                                 SqlText(Free) & "','" & _
                               SqlText(Plus) & "','" & _
                               SqlText(Rpl) & "','" & _
                                  SqlText(RackNo) & "','" & _
                                 SqlText(Size1) & "','" & _
                                 SqlText(Size2) & "','" & _
                                 SqlText(CbPack) & "','" & _
                                 SqlText(CB) & "','" & _
                                 SqlText(Highlight) & "','" & _
                                 SqlText(Bonus1) & "','" & _
                                 SqlText(Bonus2) & "','" & _
                                 SchemeDisc & "','" & _
                                 Amount & "','" & _
                                 SqlText(Godown) & "','" & _
                                 Cst & "','" & _
                                 CstOn & "','" & _
                                 Cstvalue & "','" & _
                                 Surcharge & "','" & _
                                 SurchargeOn & "','" & _
                                 SurchargeValue & "','" & _
                                 Exice & "','" & _
                                 ExiceOn & "','" & _
                                 ExiceValue & "','" & _
                                 Vat & "','" & _
                                VatOn & "','" & _
                                VatValue & "','" & _
                                DiscValue & "','" & _
                                 SplDisc & "','" & _
                                 SplDiscOn & "','" & _
                                 SplDiscValue & "','" & _
                                     SqlText(BatchToPrint) & "','" & _
                                 NetRate & "','" & _
                                 NetAmount & "','" & _
                                 Profit & "','" & _
                                 VatOn1 & "','" & _
                                 VatValue1 & "','" & _
                                 VatOn2 & "','" & _
                                 VatValue2 & "','" & _
                                 VatOn3 & "','" & _
                                 VatValue3 & "','" & _
                                 VatOn4 & "','" & _
                                 VatValue4 & "','" & _
                                 VatOn5 & "','" & _
                                 VatValue5 & "','" & _
                                  SqlText(VatMark) & "','" & _
                                 SqlText(PackMark) & "','" & _
                                 SqlText(BatchMark) & "','" & _
                                 SqlText(SchemePlus) & "','" & _
                                 SqlText(C1) & " ','" & _
                                 SqlText(C2) & "','" & _
                                 SqlText(C3) & "','" & _
                                 SqlText(C4) & "','" & _
                                 SqlText(C5) & "','" & _
                                 SqlText(Disc1) & "','" & _
                                 SqlText(Disc2) & "','" & _
                                 SqlText(Disc3) & "','" & _
                                 SqlText(DiscMark) & "','" & _
                                 SqlText(SizeMark) & "','" & _
                                 SqlText(Category) & "','" & _
                                 SqlText(HSNCode) & "','" & _
                                 SqlText(Commodity) & "','" & _
                                 Cess & "','" & _
                                 CessOn & "','" & _
                                 CessOnValue & "','" & _
                                 SchemeValue & "','" & _
                                 SqlText(GSTIN) & "','" & _
                                 SqlText(StateCode) & "','" & _
                                 SqlText(Packing) & "','" & _
                                 Cess2 & "','" & _
                                 Cess2On & "','" & _
                                 Cess2Value & "')"
                    ' The value returned for the insert is not checked, so only an exception stops
                    ' the loop.
                    getSQLResult(strQuery, False)
                End If
            Next
            ' Header fields whose names match a line-item variable declared above get a 1 suffix
            ' (DetailsFrom1, InvNo1, Dated1, Station1 and others). VB does not allow two locals
            ' with the same name in one procedure.
            Dim UIdNew, UNameNew, UNameUpdate, UNameDelete, ValidOn, DetailsFrom1, Series, InvNo1, InvNo2, Dated1, DueDate, InvMode, PermitNo, LrNo, LrDate, Transport, Cases, Billingon, CreditAllow, CreditLimit, LockingDays, Station1, SalesMan1, A1, A2, A3, A4, A5, AccountNo1, AccountName1, Address, City1, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessAny, LessAmt, AddAny, AddAmt, RoundOff, ProfitAmount, PayableAmount, InWords, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, [Type], CurrBal, DL, Tin, Time1, VATDescription, InvCategory, InvType, InvStatus, DealerType, State, StateCode1, CessOnAmt, CessAmt, SchemeAmt, ReturnType, TotalCB, TotalQty, Cess2OnAmt, Cess2Amt, GST1, GST2, GST3, GST4, GST5, GST6, IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, CGST1, CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, SGST2, SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, GSTTotal3, GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal, Branch, TCS, RSA, Registration, Loyalti, Exchange, Shield, Taflon, Remodling, PaidAccessories, FreeAccessories, DONo, DODate, DOStatus, Hypothecation, FinanceAmount, DOAmount, DOPercentage, DOCommission, DOPayout, PolicyNo, PolicyDate, Insurance, Premium, OD, InsuranceCommission, V1, V2, V3, V4, V5, V6, V7, V8, V9, V10 As String
            ' Headers are read in SLNO order and only after all line items are copied, so the
            ' archive receives an invoice's lines before its header.
            strQuery = "Select UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays ,Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount," & _
                    "InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL,Tin,Time1,VATDescription,InvCategory,InvType,InvStatus,DealerType,State,StateCode,CessOnAmt,CessAmt,SchemeAmt,ReturnType," & _
                    "TotalCB,TotalQty, Cess2OnAmt,Cess2Amt,GST1,GST2,GST3,GST4,GST5,GST6,IGST1,IGST2,IGST3,IGST4,IGST5,IGST6,IGSTTotal,CGST1,CGST2,CGST3,CGST4,CGST5,CGST6,CGSTTotal,SGST1,SGST2,SGST3,SGST4,SGST5,SGST6,SGSTTotal,GSTTotal1,GSTTotal2,GSTTotal3,GSTTotal4," & _
                    "GSTTotal5,GSTTotal6,GSTTotal,Branch,TCS,RSA, Registration, Loyalti, Exchange, Shield, Taflon, Remodling, PaidAccessories, FreeAccessories, DONo,DODate,DOStatus, Hypothecation,FinanceAmount, DOAmount, DOPercentage, DOCommission, DOPayout, PolicyNo, PolicyDate, ValidOn,Insurance, Premium, OD, InsuranceCommission ,V1,V2,V3,V4,V5,V6,V7,V8,V9,V10  " & _
                    "from tblSalesMaster order by SLNO "
            ' This replaces the line-item table held in mytable; the line-item rows are no longer
            ' reachable after this point.
            mytable = getSQLResult(strQuery, False)
            ' Same index loop as the line items. If the table has no headers the body never runs,
            ' and control still reaches the two deletes.
            For i = 0 To mytable.Rows.Count - 1

                ' Same null rule as the line items: ToString yields "" for a null column.
                UIdNew = mytable.Rows(i).Item("UIdNew").ToString
                ' UIdNew through UNameDelete are carried over as plain text. Each is quoted
                ' through SqlText, with no check against any user table.
                UNameNew = mytable.Rows(i).Item("UNameNew").ToString
                UNameUpdate = mytable.Rows(i).Item("UNameUpdate").ToString
                UNameDelete = mytable.Rows(i).Item("UNameDelete").ToString
                ' DetailsFrom1 holds the header's own DetailsFrom column. It has no link to the
                ' DetailsFrom value read in the line-item pass.
                DetailsFrom1 = mytable.Rows(i).Item("DetailsFrom").ToString
                Series = mytable.Rows(i).Item("Series").ToString
                ' InvNo1 is the header key used in the duplicate check below. InvNo2, read next,
                ' is a separate column and plays no part in that check.
                InvNo1 = mytable.Rows(i).Item("InvNo").ToString
                InvNo2 = mytable.Rows(i).Item("InvNo2").ToString
                Dated1 = mytable.Rows(i).Item("Dated").ToString
                ' DueDate, LrDate and the other date-like header columns are copied through
                ' ToString as text. The culture rule noted for the line-item Dated applies to each
                ' of them as well.
                DueDate = mytable.Rows(i).Item("DueDate").ToString
                InvMode = mytable.Rows(i).Item("InvMode").ToString
                PermitNo = mytable.Rows(i).Item("PermitNo").ToString
                LrNo = mytable.Rows(i).Item("LrNo").ToString
                LrDate = mytable.Rows(i).Item("LrDate").ToString
                Transport = mytable.Rows(i).Item("Transport").ToString
                ' Cases and Billingon are raw text and are not validated or converted before the
                ' insert.
                Cases = mytable.Rows(i).Item("Cases").ToString
                Billingon = mytable.Rows(i).Item("Billingon").ToString
                CreditAllow = mytable.Rows(i).Item("CreditAllow").ToString
                ' CreditLimit and LockingDays are copied as text with no Val or Format. They keep
                ' whatever precision and form the working row had.
                CreditLimit = mytable.Rows(i).Item("CreditLimit").ToString
                LockingDays = mytable.Rows(i).Item("LockingDays").ToString
                ' Station1 and SalesMan1 come from the header row only. They are not compared with
                ' the Station and SalesMan values already archived from the line items.
                Station1 = mytable.Rows(i).Item("Station").ToString
                SalesMan1 = mytable.Rows(i).Item("SalesMan").ToString
                ' A1 to A5 are raw text read in slot order. Their order must match the A1 to A5
                ' names in the header insert.
                A1 = mytable.Rows(i).Item("A1").ToString
                A2 = mytable.Rows(i).Item("A2").ToString
                A3 = mytable.Rows(i).Item("A3").ToString
                A4 = mytable.Rows(i).Item("A4").ToString
                A5 = mytable.Rows(i).Item("A5").ToString
                AccountNo1 = mytable.Rows(i).Item("AccountNo").ToString
                AccountName1 = mytable.Rows(i).Item("AccountName").ToString
                ' Address and Remarks may contain quotes or line breaks. SqlText doubles the
                ' quotes, and line breaks stay unchanged inside the quoted literal.
                Address = mytable.Rows(i).Item("Address").ToString
                City1 = mytable.Rows(i).Item("City").ToString
                ' Items is read as text and not counted from the archived line items. A header
                ' whose Items value differs from its real line count is copied as it is.
                Items = mytable.Rows(i).Item("Items").ToString
                Remarks = mytable.Rows(i).Item("Remarks").ToString
                ' Header money fields follow the same Val and Format rule. For example, a null
                ' Total is archived as 0.00.
                Total = Format(CDec(Val(mytable.Rows(i).Item("Total").ToString)), "0.00")
                ' The Cst, Surcharge and Exice header amounts are read in pairs of base and
                ' amount. Each value is rounded to two decimals, and the pair order must match the
                ' insert.
                CstOnAmt = Format(CDec(Val(mytable.Rows(i).Item("CstOnAmt").ToString)), "0.00")
                CstAmt = Format(CDec(Val(mytable.Rows(i).Item("CstAmt").ToString)), "0.00")
                SurchargeOnAmt = Format(CDec(Val(mytable.Rows(i).Item("SurchargeOnAmt").ToString)), "0.00")
                SurchargeAmt = Format(CDec(Val(mytable.Rows(i).Item("SurchargeAmt").ToString)), "0.00")
                ExiceOnAmt = Format(CDec(Val(mytable.Rows(i).Item("ExiceOnAmt").ToString)), "0.00")
                ExiceAmt = Format(CDec(Val(mytable.Rows(i).Item("ExiceAmt").ToString)), "0.00")
                VatOnAmt = Format(CDec(Val(mytable.Rows(i).Item("VatOnAmt").ToString)), "0.00")
                VatAmt = Format(CDec(Val(mytable.Rows(i).Item("VatAmt").ToString)), "0.00")
                ' CustomerDisc is rounded like a money field, so a stored 3.456 is archived as
                ' 3.46.
                CustomerDisc = Format(CDec(Val(mytable.Rows(i).Item("CustomerDisc").ToString)), "0.00")
                DiscOnAmt = Format(CDec(Val(mytable.Rows(i).Item("DiscOnAmt").ToString)), "0.00")
                DiscAmt = Format(CDec(Val(mytable.Rows(i).Item("DiscAmt").ToString)), "0.00")
                SplDiscOnAmt = Format(CDec(Val(mytable.Rows(i).Item("SplDiscOnAmt").ToString)), "0.00")
                SplDiscAmt = Format(CDec(Val(mytable.Rows(i).Item("SplDiscAmt").ToString)), "0.00")
                ' LessAny and AddAny are copied as text; only their amounts are rounded.
                LessAny = mytable.Rows(i).Item("LessAny").ToString
                ' Val reads a leading minus sign, so "-12.5" gives -12.50 and a negative
                ' adjustment keeps its sign. The same holds for AddAmt and RoundOff below.
                LessAmt = Format(CDec(Val(mytable.Rows(i).Item("LessAmt").ToString)), "0.00")
                AddAny = mytable.Rows(i).Item("AddAny").ToString
                AddAmt = Format(CDec(Val(mytable.Rows(i).Item("AddAmt").ToString)), "0.00")
                ' RoundOff is rounded again to two decimals. A stored -0.45 is archived as -0.45,
                ' so a value already at two decimals passes through with no change.
                RoundOff = Format(CDec(Val(mytable.Rows(i).Item("RoundOff").ToString)), "0.00")
                ProfitAmount = Format(CDec(Val(mytable.Rows(i).Item("ProfitAmount").ToString)), "0.00")
                ' PayableAmount is taken as stored. Nothing here derives it from Total, the
                ' adjustments or RoundOff, so the archive keeps exactly what the header held.
                PayableAmount = Format(CDec(Val(mytable.Rows(i).Item("PayableAmount").ToString)), "0.00")
                ' InWords is free text and goes through SqlText, so a quote inside the written
                ' amount does not end the literal early.
                InWords = mytable.Rows(i).Item("InWords").ToString
                ' The five header VAT slots repeat the line-item pair pattern with Amt names. Each
                ' pair must stay in slot order 1 to 5 in the insert.
                VatOnAmt1 = Format(CDec(Val(mytable.Rows(i).Item("VatOnAmt1").ToString)), "0.00")
                VatAmt1 = Format(CDec(Val(mytable.Rows(i).Item("VatAmt1").ToString)), "0.00")
                VatOnAmt2 = Format(CDec(Val(mytable.Rows(i).Item("VatOnAmt2").ToString)), "0.00")
                VatAmt2 = Format(CDec(Val(mytable.Rows(i).Item("VatAmt2").ToString)), "0.00")
                VatOnAmt3 = Format(CDec(Val(mytable.Rows(i).Item("VatOnAmt3").ToString)), "0.00")
                VatAmt3 = Format(CDec(Val(mytable.Rows(i).Item("VatAmt3").ToString)), "0.00")
                VatOnAmt4 = Format(CDec(Val(mytable.Rows(i).Item("VatOnAmt4").ToString)), "0.00")
                VatAmt4 = Format(CDec(Val(mytable.Rows(i).Item("VatAmt4").ToString)), "0.00")
                VatOnAmt5 = Format(CDec(Val(mytable.Rows(i).Item("VatOnAmt5").ToString)), "0.00")
                VatAmt5 = Format(CDec(Val(mytable.Rows(i).Item("VatAmt5").ToString)), "0.00")
                ' Type needs brackets because it is a reserved word in VB. The column in the SQL
                ' text stays plain Type.
                [Type] = mytable.Rows(i).Item("Type").ToString
                ' CurrBal is copied as raw text without rounding, unlike the money fields read
                ' around it.
                CurrBal = mytable.Rows(i).Item("CurrBal").ToString
                DL = mytable.Rows(i).Item("DL").ToString
                Tin = mytable.Rows(i).Item("Tin").ToString
                ' Time1 is copied as text. Whatever form ToString gives it is what the archive
                ' receives.
                Time1 = mytable.Rows(i).Item("Time1").ToString
                VATDescription = mytable.Rows(i).Item("VATDescription").ToString
                InvCategory = mytable.Rows(i).Item("InvCategory").ToString
                InvType = mytable.Rows(i).Item("InvType").ToString
                InvStatus = mytable.Rows(i).Item("InvStatus").ToString
                DealerType = mytable.Rows(i).Item("DealerType").ToString
                State = mytable.Rows(i).Item("State").ToString
                ' StateCode1 reads the header's StateCode column and is separate from the
                ' line-item StateCode. The two are never compared.
                StateCode1 = mytable.Rows(i).Item("StateCode").ToString
                CessOnAmt = Format(CDec(Val(mytable.Rows(i).Item("CessOnAmt").ToString)), "0.00")
                CessAmt = Format(CDec(Val(mytable.Rows(i).Item("CessAmt").ToString)), "0.00")
                SchemeAmt = Format(CDec(Val(mytable.Rows(i).Item("SchemeAmt").ToString)), "0.00")
                ' ReturnType, TotalCB and TotalQty are raw text. The totals are read from the
                ' header, not summed from the archived lines.
                ReturnType = mytable.Rows(i).Item("ReturnType").ToString
                TotalCB = mytable.Rows(i).Item("TotalCB").ToString
                TotalQty = mytable.Rows(i).Item("TotalQty").ToString
                ' Cess2OnAmt and Cess2Amt are rounded like the other cess amounts and come just
                ' before the GST slots in both SQL lists.
                Cess2OnAmt = Format(CDec(Val(mytable.Rows(i).Item("Cess2OnAmt").ToString)), "0.00")
                Cess2Amt = Format(CDec(Val(mytable.Rows(i).Item("Cess2Amt").ToString)), "0.00")
                ' GST1 to GST6 are rounded and read in slot order. Each slot's position in the
                ' insert must match its position here.
                GST1 = Format(CDec(Val(mytable.Rows(i).Item("GST1").ToString)), "0.00")
                GST2 = Format(CDec(Val(mytable.Rows(i).Item("GST2").ToString)), "0.00")
                GST3 = Format(CDec(Val(mytable.Rows(i).Item("GST3").ToString)), "0.00")
                GST4 = Format(CDec(Val(mytable.Rows(i).Item("GST4").ToString)), "0.00")
                GST5 = Format(CDec(Val(mytable.Rows(i).Item("GST5").ToString)), "0.00")
                GST6 = Format(CDec(Val(mytable.Rows(i).Item("GST6").ToString)), "0.00")
                ' IGST1 to IGST6 follow the same slot pattern as GST1 to GST6, with two decimals
                ' each.
                IGST1 = Format(CDec(Val(mytable.Rows(i).Item("IGST1").ToString)), "0.00")
                IGST2 = Format(CDec(Val(mytable.Rows(i).Item("IGST2").ToString)), "0.00")
                IGST3 = Format(CDec(Val(mytable.Rows(i).Item("IGST3").ToString)), "0.00")
                IGST4 = Format(CDec(Val(mytable.Rows(i).Item("IGST4").ToString)), "0.00")
                IGST5 = Format(CDec(Val(mytable.Rows(i).Item("IGST5").ToString)), "0.00")
                IGST6 = Format(CDec(Val(mytable.Rows(i).Item("IGST6").ToString)), "0.00")
                SGST6 = Format(CDec(Val(mytable.Rows(i).Item("SGST6").ToString)), "0.00")
                SGST6 = Format(CDec(Val(mytable.Rows(i).Item("SGST6").ToString)), "0.00")
                ' IGSTTotal is read from its own column and not summed from the IGST slots. A
                ' header whose total disagrees with its slots is archived as stored.
                IGSTTotal = Format(CDec(Val(mytable.Rows(i).Item("IGSTTotal").ToString)), "0.00")
                ' CGST1 to CGST6 and CGSTTotal follow the IGST pattern of six rounded slots plus a
                ' stored total.
                CGST1 = Format(CDec(Val(mytable.Rows(i).Item("CGST1").ToString)), "0.00")
                SGST6 = Format(CDec(Val(mytable.Rows(i).Item("SGST6").ToString)), "0.00")
                CGST2 = Format(CDec(Val(mytable.Rows(i).Item("CGST2").ToString)), "0.00")
                CGST3 = Format(CDec(Val(mytable.Rows(i).Item("CGST3").ToString)), "0.00")
                CGST4 = Format(CDec(Val(mytable.Rows(i).Item("CGST4").ToString)), "0.00")
                CGST5 = Format(CDec(Val(mytable.Rows(i).Item("CGST5").ToString)), "0.00")
                CGST6 = Format(CDec(Val(mytable.Rows(i).Item("CGST6").ToString)), "0.00")
                ' CGSTTotal, like IGSTTotal, is taken as stored and is not recomputed from its six
                ' slots.
                CGSTTotal = Format(CDec(Val(mytable.Rows(i).Item("CGSTTotal").ToString)), "0.00")
                SGST1 = Format(CDec(Val(mytable.Rows(i).Item("SGST1").ToString)), "0.00")
                SGST2 = Format(CDec(Val(mytable.Rows(i).Item("SGST2").ToString)), "0.00")
                SGST3 = Format(CDec(Val(mytable.Rows(i).Item("SGST3").ToString)), "0.00")
                SGST6 = Format(CDec(Val(mytable.Rows(i).Item("SGST6").ToString)), "0.00")
                SGST4 = Format(CDec(Val(mytable.Rows(i).Item("SGST4").ToString)), "0.00")
                SGST6 = Format(CDec(Val(mytable.Rows(i).Item("SGST6").ToString)), "0.00")
                SGST5 = Format(CDec(Val(mytable.Rows(i).Item("SGST5").ToString)), "0.00")
                SGST6 = Format(CDec(Val(mytable.Rows(i).Item("SGST6").ToString)), "0.00")
                ' SGSTTotal is read from its own column and is not derived from the SGST slots.
                SGSTTotal = Format(CDec(Val(mytable.Rows(i).Item("SGSTTotal").ToString)), "0.00")
                ' GSTTotal1 to GSTTotal6 and GSTTotal are rounded. The combined GSTTotal is read
                ' as stored, not added up from the other totals.
                GSTTotal1 = Format(CDec(Val(mytable.Rows(i).Item("GSTTotal1").ToString)), "0.00")
                GSTTotal2 = Format(CDec(Val(mytable.Rows(i).Item("GSTTotal2").ToString)), "0.00")
                GSTTotal3 = Format(CDec(Val(mytable.Rows(i).Item("GSTTotal3").ToString)), "0.00")
                GSTTotal4 = Format(CDec(Val(mytable.Rows(i).Item("GSTTotal4").ToString)), "0.00")
                SGST6 = Format(CDec(Val(mytable.Rows(i).Item("SGST6").ToString)), "0.00")
                GSTTotal5 = Format(CDec(Val(mytable.Rows(i).Item("GSTTotal5").ToString)), "0.00")
                GSTTotal6 = Format(CDec(Val(mytable.Rows(i).Item("GSTTotal6").ToString)), "0.00")
                GSTTotal = Format(CDec(Val(mytable.Rows(i).Item("GSTTotal").ToString)), "0.00")
                ' Branch is raw text that sits between GSTTotal and TCS in both SQL lists.
                Branch = mytable.Rows(i).Item("Branch").ToString
                ' TCS and the amounts from RSA to FreeAccessories are all rounded to two decimals.
                ' Each of them becomes 0.00 when the column is null.
                TCS = Format(CDec(Val(mytable.Rows(i).Item("TCS").ToString)), "0.00")
                RSA = Format(CDec(Val(mytable.Rows(i).Item("RSA").ToString)), "0.00")
                Registration = Format(CDec(Val(mytable.Rows(i).Item("Registration").ToString)), "0.00")
                Loyalti = Format(CDec(Val(mytable.Rows(i).Item("Loyalti").ToString)), "0.00")
                Exchange = Format(CDec(Val(mytable.Rows(i).Item("Exchange").ToString)), "0.00")
                Shield = Format(CDec(Val(mytable.Rows(i).Item("Shield").ToString)), "0.00")
                Taflon = Format(CDec(Val(mytable.Rows(i).Item("Taflon").ToString)), "0.00")
                Remodling = Format(CDec(Val(mytable.Rows(i).Item("Remodling").ToString)), "0.00")
                PaidAccessories = Format(CDec(Val(mytable.Rows(i).Item("PaidAccessories").ToString)), "0.00")
                FreeAccessories = Format(CDec(Val(mytable.Rows(i).Item("FreeAccessories").ToString)), "0.00")
                ' DONo, DODate, DOStatus and Hypothecation are raw text. DODate gets no date
                ' parsing before it is archived.
                DONo = mytable.Rows(i).Item("DONo").ToString
                DODate = mytable.Rows(i).Item("DODate").ToString
                DOStatus = mytable.Rows(i).Item("DOStatus").ToString
                Hypothecation = mytable.Rows(i).Item("Hypothecation").ToString
                ' FinanceAmount and DOAmount are rounded money fields.
                FinanceAmount = Format(CDec(Val(mytable.Rows(i).Item("FinanceAmount").ToString)), "0.00")
                DOAmount = Format(CDec(Val(mytable.Rows(i).Item("DOAmount").ToString)), "0.00")
                ' DOPercentage is rounded like a money field, so 7.126 becomes 7.13.
                DOPercentage = Format(CDec(Val(mytable.Rows(i).Item("DOPercentage").ToString)), "0.00")
                DOCommission = Format(CDec(Val(mytable.Rows(i).Item("DOCommission").ToString)), "0.00")
                ' DOPayout is copied as text without rounding, unlike the other DO amounts around
                ' it.
                DOPayout = mytable.Rows(i).Item("DOPayout").ToString
                ' PolicyNo and PolicyDate are raw text copied as stored.
                PolicyNo = mytable.Rows(i).Item("PolicyNo").ToString
                PolicyDate = mytable.Rows(i).Item("PolicyDate").ToString
                ' ValidOn is read here, after PolicyDate, which matches where it sits in both the
                ' select and insert lists. Its early place in the Dim list has no effect, because
                ' only the order in the SQL lists matters.
                ValidOn = mytable.Rows(i).Item("ValidOn").ToString
                Insurance = mytable.Rows(i).Item("Insurance").ToString
                ' Premium, OD and InsuranceCommission are rounded money fields and come just
                ' before V1 in both SQL lists.
                Premium = Format(CDec(Val(mytable.Rows(i).Item("Premium").ToString)), "0.00")
                OD = Format(CDec(Val(mytable.Rows(i).Item("OD").ToString)), "0.00")
                InsuranceCommission = Format(CDec(Val(mytable.Rows(i).Item("InsuranceCommission").ToString)), "0.00")

                ' V1 to V10 are copied as raw text.
                V1 = mytable.Rows(i).Item("V1").ToString
                V2 = mytable.Rows(i).Item("V2").ToString
                V3 = mytable.Rows(i).Item("V3").ToString
                V4 = mytable.Rows(i).Item("V4").ToString
                V5 = mytable.Rows(i).Item("V5").ToString
                V6 = mytable.Rows(i).Item("V6").ToString
                V7 = mytable.Rows(i).Item("V7").ToString
                V8 = mytable.Rows(i).Item("V8").ToString
                V9 = mytable.Rows(i).Item("V9").ToString
                ' V10 is the last header value, and the insert closes its literal with a quote and
                ' a bracket right after it. Any column added after V10 has to go before that
                ' closing text.
                V10 = mytable.Rows(i).Item("V10").ToString

                ' A header counts as archived when tblSalesMaster3 has any row with the same
                ' InvNo. Series is not part of the key, so when two headers share an InvNo across
                ' series, only the first in SLNO order is copied.
                If Not isidexist("select count(InvNo) from tblSalesMaster3 where InvNo = '" & SqlText(InvNo1) & "' ") Then
                    ' Column and value lists must stay aligned position for position, as in the
                    ' line-item insert.
                    strQuery = "insert into tblSalesMaster3(UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo" & _
                        ",LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays ,Station,SalesMan,A1,A2,A3,A4" & _
                        ",A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt" & _
                        ",ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt" & _
                        ",AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount" & _
                        ",InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3" & _
                        ",VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL" & _
                        ",Tin,Time1,VATDescription,InvCategory,InvType,InvStatus" & _
                        ",DealerType,State,StateCode,CessOnAmt,CessAmt,SchemeAmt,ReturnType" & _
                        ",TotalCB,TotalQty, Cess2OnAmt,Cess2Amt" & _
                        ",GST1,GST2,GST3,GST4,GST5,GST6,IGST1,IGST2,IGST3,IGST4,IGST5,IGST6,IGSTTotal,CGST1,CGST2,CGST3,CGST4,CGST5,CGST6,CGSTTotal,SGST1,SGST2,SGST3,SGST4,SGST5,SGST6,SGSTTotal" & _
                        ",GSTTotal1,GSTTotal2,GSTTotal3,GSTTotal4,GSTTotal5,GSTTotal6,GSTTotal,Branch,TCS,RSA, Registration, Loyalti, Exchange, Shield, Taflon, Remodling" & _
                        ", PaidAccessories, FreeAccessories, DONo,DODate,DOStatus, Hypothecation,FinanceAmount, DOAmount, DOPercentage, DOCommission, DOPayout, PolicyNo, PolicyDate, ValidOn,Insurance, Premium, OD, InsuranceCommission" & _
                        " ,V1,V2,V3,V4,V5,V6,V7,V8,V9,V10) values('" & _
                             SqlText(UIdNew) & "','" & _
                             SqlText(UNameNew) & "','" & _
                             SqlText(UNameUpdate) & "','" & _
                             SqlText(UNameDelete) & "','" & _
                             SqlText(DetailsFrom1) & "','" & _
                             SqlText(Series) & "','" & _
                             SqlText(InvNo1) & "','" & _
                             SqlText(InvNo2) & "','" & _
                             SqlText(Dated1) & "','" & _
                             SqlText(DueDate) & "','" & _
                             SqlText(InvMode) & "','" & _
                             SqlText(PermitNo) & "','" & _
                             SqlText(LrNo) & "','" & _
                             SqlText(LrDate) & "','" & _
                             SqlText(Transport) & "','" & _
                             SqlText(Cases) & "','" & _
                             SqlText(Billingon) & "','" & _
                             SqlText(CreditAllow) & "','" & _
                             SqlText(CreditLimit) & "','" & _
                             SqlText(LockingDays) & "','" & _
                             SqlText(Station1) & "','" & _
                             SqlText(SalesMan1) & "','" & _
                             SqlText(A1) & "','" & _
                             SqlText(A2) & "','" & _
                             SqlText(A3) & "','" & _
                             SqlText(A4) & "','" & _
                             SqlText(A5) & "','" & _
                             SqlText(AccountNo1) & "','" & _
                             SqlText(AccountName1) & "','" & _
                             SqlText(Address) & "','" & _
                             SqlText(City1) & "','" & _
                             SqlText(Items) & "','" & _
                             SqlText(Remarks) & "','" & _
                             Total & "','" & _
                             CstOnAmt & "','" & _
                             CstAmt & "','" & _
                             SurchargeOnAmt & "','" & _
                             SurchargeAmt & "','" & _
                             ExiceOnAmt & "','" & _
                             ExiceAmt & "','" & _
                             VatOnAmt & "','" & _
                             VatAmt & "','" & _
                             CustomerDisc & "','" & _
                             DiscOnAmt & "','" & _
                             DiscAmt & "','" & _
                             SplDiscOnAmt & "','" & _
                             SplDiscAmt & "','" & _
                             SqlText(LessAny) & "','" & _
                             LessAmt & "','" & _
                             SqlText(AddAny) & "','" & _
                             AddAmt & "','" & _
                             RoundOff & "','" & _
                             ProfitAmount & "','" & _
                             PayableAmount & "','" & _
                             SqlText(InWords) & "','" & _
                             VatOnAmt1 & "','" & _
                             VatAmt1 & "','" & _
                             VatOnAmt2 & "','" & _
                             VatAmt2 & "','" & _
                             VatOnAmt3 & "','" & _
                             VatAmt3 & "','" & _
                             VatOnAmt4 & "','" & _
                             VatAmt4 & "','" & _
                             VatOnAmt5 & "','" & _
                             VatAmt5 & "','" & _
                             SqlText([Type]) & "','" & _
                             SqlText(CurrBal) & "','" & _
                             SqlText(DL) & "','" & _
                             SqlText(Tin) & "','" & _
                             SqlText(Time1) & "','" & _
                             SqlText(VATDescription) & "','" & _
                             SqlText(InvCategory) & "','" & _
                             SqlText(InvType) & "','" & _
                             SqlText(InvStatus) & "','" & _
                             SqlText(DealerType) & "','" & _
                             SqlText(State) & "','" & _
                             SqlText(StateCode1) & "','" & _
                             CessOnAmt & "','" & _
                             CessAmt & "','" & _
                             SchemeAmt & "','" & _
                             SqlText(ReturnType) & "','" & _
                             SqlText(TotalCB) & "','" & _
                             SqlText(TotalQty) & "','" & _
                             Cess2OnAmt & "','" & _
                             Cess2Amt & "','" & _
                             GST1 & "','" & _
                             GST2 & "','" & _
                             GST3 & "','" & _
                             GST4 & "','" & _
                             GST5 & "','" & _
                             GST6 & "','" & _
                             IGST1 & "','" & _
                             IGST2 & "','" & _
                             IGST3 & "','" & _
                             IGST4 & "','" & _
                             IGST5 & "','" & _
                             IGST6 & "','" & _
                             IGSTTotal & "','" & _
                             CGST1 & "','" & _
                             CGST2 & "','" & _
                             CGST3 & "','" & _
                             CGST4 & "','" & _
                             CGST5 & "','" & _
                             CGST6 & "','" & _
                             CGSTTotal & "','" & _
                             SGST1 & "','" & _
                             SGST2 & "','" & _
                             SGST3 & "','" & _
                             SGST4 & "','" & _
                             SGST5 & "','" & _
                             SGST6 & "','" & _
                             SGSTTotal & "','" & _
                             GSTTotal1 & "','" & _
                             GSTTotal2 & "','" & _
                             GSTTotal3 & "','" & _
                             GSTTotal4 & "','" & _
                             GSTTotal5 & "','" & _
                             GSTTotal6 & "','" & _
                             GSTTotal & "','" & _
                             SqlText(Branch) & "','" & _
                             TCS & "','" & _
                             RSA & "','" & _
                             Registration & "' ,'" & _
                             Loyalti & "','" & _
                             Exchange & "','" & _
                             Shield & "','" & _
                             Taflon & "','" & _
                             Remodling & "','" & _
                             PaidAccessories & "','" & _
                             FreeAccessories & "','" & _
                             SqlText(DONo) & "','" & _
                             SqlText(DODate) & "','" & _
                             SqlText(DOStatus) & "','" & _
                             SqlText(Hypothecation) & "','" & _
                             FinanceAmount & "','" & _
                             DOAmount & "','" & _
                             DOPercentage & "','" & _
                             DOCommission & "','" & _
                             SqlText(DOPayout) & "','" & _
                             SqlText(PolicyNo) & "','" & _
                             SqlText(PolicyDate) & "','" & _
                             SqlText(ValidOn) & "','" & _
                             SqlText(Insurance) & "','" & _
                             Premium & "','" & _
                             OD & "','" & _
                             InsuranceCommission & "','" & _
                             SqlText(V1) & "','" & _
                             SqlText(V2) & "','" & _
                             SqlText(V3) & "','" & _
                             SqlText(V4) & "','" & _
                             SqlText(V5) & "','" & _
                             SqlText(V6) & "','" & _
                             SqlText(V7) & "','" & _
                             SqlText(V8) & "','" & _
                             SqlText(V9) & "','" & _
                             SqlText(V10) & "')"
                    ' As with the line items, only an exception stops the loop; the returned value
                    ' is not checked.
                    getSQLResult(strQuery, False)
                End If
            Next

            ' The working tables are emptied only after both copy passes finish. An exception in
            ' either pass jumps to the Catch and leaves both tables untouched. Rows that were
            ' skipped as already archived are deleted too, because the archive holds a row with
            ' the same key; their contents are not compared. Line items are deleted first, then
            ' headers.
            getSQLResult("Delete from tblSalesDetails", False)
            ' tblSalesMaster is emptied second. If this delete fails after tblSalesDetails has
            ' already been emptied, the Catch shows the error while the header rows remain and the
            ' line items are gone from the working tables.
            getSQLResult("Delete from tblSalesMaster", False)

            ' This message is shown even when both working tables were empty and nothing was
            ' copied.
            MsgBox("Data Transfer successfully.")
        Catch ex As Exception
            ' Inside a Catch block, Err reflects the caught exception, so this shows its message.
            ' No rollback follows: rows inserted before the failure stay in the archive, and the
            ' working tables still hold every row.
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

End Class
