' Hosts the handlers behind the main MDI window's accounts and utility menus, plus a routine that
' moves pending sales rows into the tblSalesDetails3 and tblSalesMaster3 tables. Most handlers set
' a form's MdiParent to this window and call Show. Some first require a string permission flag to
' equal "True", otherwise calling MsgPermision or showing their own message. SalesDataTransfer and
' the remarks setting send SQL through getSQLResult and write to strQuery, mytable and Remarks,
' which are not declared in these methods. The updater handler launches Update.exe from the
' program's folder and then ends this program.
Partial Public Class MDIForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every pending row of tblSalesDetails and then tblSalesMaster, copies them into
    ''' tblSalesDetails3 and tblSalesMaster3, and empties both tables only after that. An exception
    ''' at any step jumps to the Catch, so the Delete statements never run and the pending rows are
    ''' kept.
    ''' </summary>
    Private Sub SalesDataTransfer()
        ' Everything below sits in one Try, so the first exception skips straight to the message
        ' box. No transaction is opened in this method, so any getSQLResult statement that already
        ' ran before that point stays applied.
        Try
            Dim Idetails, InvoiceNo, Dates, AcNo, AcName, SlNo, Gr, Comp, Composition, Unit, City, Station, DName, code, Item1, Item, Batch, z1, z2, z3 As String
            Dim Price, InvStyle, CbPack, HighLight, Qty, Rate, Free, Plus, Rpl, DiscA, VatA, MarkA, rOf, AmtofBill, strNew As String
            Dim Cst, CstPer, CstAmt, Sur, SurAmt, Ex, ExAmt, InvBase, SerN, SerD, NetRate, NetAmt, Total As String
            Dim AddAny, AddAmt, LessAny, LessAmt, ProfitAmt, Less1, Less2, Less3, Less4, Less5, Less6 As String
            Dim UNameDelete, DetailsFrom, Series, InvNoM, InvNo2, Dated, InvMode, PermitNo, LrNo, LrDate, Transport, Cases, Billingon, LockingDays As String
            Dim StationM, SalesMan, A1, A2, A3, A4, A5, AccountNo, AccountName, Address, CityM, Items, Remarks, TotalM As String
            Dim CstOnAmt, CstAmtM, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt As String
            Dim SplDiscOnAmt, SplDiscAmt, LessAnyM, LessAmtM, AddAnyM, AddAmtM, RoundOff, ProfitAmount, PayableAmount, VatOnAmt1, VatAmt1 As String
            Dim Drow As Integer

            ' The loops below read fields by ordinal position, so the order of this select list
            ' fixes each index: 0 is DetailsFrom, 1 is InvNo, 13 is ProductCode, and so on.
            ' Inserting or moving a name here shifts every later index.
            strQuery = "Select DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp,Company,Composition,Unit,City,Station,SalesMan," + _
            "ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl,RackNo,Size1,Size2,CbPack,CB,Highlight," + _
            "Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn," + _
            "VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3," + _
            "VatValue3,VatOn4,VatValue4,VatOn5,VatValue5,VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark" + _
            " from tblSalesDetails order by Id "
            ' strQuery and mytable are assigned but not declared here, so they outlive this call
            ' and hold whatever this method last put in them.
            mytable = getSQLResult(strQuery, False)

            For Drow = 0 To mytable.Rows.Count - 1
                Idetails = mytable.Rows(Drow)(0).ToString
                InvoiceNo = mytable.Rows(Drow)(1).ToString
                Dates = mytable.Rows(Drow)(2).ToString
                AcNo = mytable.Rows(Drow)(3).ToString
                AcName = mytable.Rows(Drow)(4).ToString
                SlNo = mytable.Rows(Drow)(5).ToString
                Gr = mytable.Rows(Drow)(6).ToString
                Comp = mytable.Rows(Drow)(7).ToString
                Composition = mytable.Rows(Drow)(8).ToString
                Unit = mytable.Rows(Drow)(9).ToString
                City = mytable.Rows(Drow)(10).ToString
                Station = mytable.Rows(Drow)(11).ToString
                DName = mytable.Rows(Drow)(12).ToString
                code = mytable.Rows(Drow)(13).ToString
                Item1 = mytable.Rows(Drow)(14).ToString
                Item = mytable.Rows(Drow)(15).ToString
                Batch = mytable.Rows(Drow)(16).ToString
                z1 = mytable.Rows(Drow)(17).ToString
                z2 = mytable.Rows(Drow)(18).ToString
                z3 = mytable.Rows(Drow)(19).ToString
                Price = mytable.Rows(Drow)(20).ToString
                InvStyle = mytable.Rows(Drow)(21).ToString
                CbPack = mytable.Rows(Drow)(22).ToString
                HighLight = mytable.Rows(Drow)(23).ToString
                Qty = mytable.Rows(Drow)(24).ToString
                Rate = mytable.Rows(Drow)(25).ToString
                Free = mytable.Rows(Drow)(26).ToString
                Plus = mytable.Rows(Drow)(27).ToString
                Rpl = mytable.Rows(Drow)(28).ToString
                DiscA = mytable.Rows(Drow)(29).ToString
                VatA = mytable.Rows(Drow)(30).ToString
                MarkA = mytable.Rows(Drow)(31).ToString
                rOf = mytable.Rows(Drow)(32).ToString
                AmtofBill = mytable.Rows(Drow)(33).ToString
                strNew = mytable.Rows(Drow)(34).ToString
                Cst = mytable.Rows(Drow)(35).ToString
                CstPer = mytable.Rows(Drow)(36).ToString
                CstAmt = mytable.Rows(Drow)(37).ToString
                Sur = mytable.Rows(Drow)(38).ToString
                SurAmt = mytable.Rows(Drow)(39).ToString
                Ex = mytable.Rows(Drow)(40).ToString
                ExAmt = mytable.Rows(Drow)(41).ToString
                InvBase = mytable.Rows(Drow)(42).ToString
                SerN = mytable.Rows(Drow)(43).ToString
                SerD = mytable.Rows(Drow)(44).ToString
                NetRate = mytable.Rows(Drow)(45).ToString
                NetAmt = mytable.Rows(Drow)(46).ToString
                Total = mytable.Rows(Drow)(47).ToString
                AddAny = mytable.Rows(Drow)(48).ToString
                AddAmt = mytable.Rows(Drow)(49).ToString
                LessAny = mytable.Rows(Drow)(50).ToString
                LessAmt = mytable.Rows(Drow)(51).ToString
                ProfitAmt = mytable.Rows(Drow)(52).ToString
                Less1 = mytable.Rows(Drow)(53).ToString
                Less2 = mytable.Rows(Drow)(54).ToString
                Less3 = mytable.Rows(Drow)(55).ToString
                Less4 = mytable.Rows(Drow)(56).ToString
                Less5 = mytable.Rows(Drow)(57).ToString
                Less6 = mytable.Rows(Drow)(58).ToString
                getSQLResult(strQuery, False)
            Next

            ' The master query is ordered by SLNO, the same order the master copy uses further
            ' down, while the details table is ordered by Id.
            strQuery = "Select UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport," + _
            "Cases,Billingon,CreditAllow,CreditLimit,LockingDays ,Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total," + _
            "CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt," + _
            "AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL,Tin" + _
            " from tblSalesMaster order by SLNO "
            ' This replaces mytable, so the detail rows fetched above are no longer reachable
            ' through it from here on.
            mytable = getSQLResult(strQuery, False)


            For Drow = 0 To mytable.Rows.Count - 1
                Less6 = mytable.Rows(Drow)(0).ToString
                Idetails = mytable.Rows(Drow)(1).ToString
                InvoiceNo = mytable.Rows(Drow)(2).ToString
                UNameDelete = mytable.Rows(Drow)(3).ToString
                DetailsFrom = mytable.Rows(Drow)(4).ToString
                Series = mytable.Rows(Drow)(5).ToString
                InvNoM = mytable.Rows(Drow)(6).ToString
                InvNo2 = mytable.Rows(Drow)(7).ToString
                Dated = mytable.Rows(Drow)(8).ToString
                z2 = mytable.Rows(Drow)(9).ToString
                InvMode = mytable.Rows(Drow)(10).ToString
                PermitNo = mytable.Rows(Drow)(11).ToString
                LrNo = mytable.Rows(Drow)(12).ToString
                LrDate = mytable.Rows(Drow)(13).ToString
                Transport = mytable.Rows(Drow)(14).ToString
                Cases = mytable.Rows(Drow)(15).ToString
                Billingon = mytable.Rows(Drow)(16).ToString
                Dates = mytable.Rows(Drow)(17).ToString
                AcNo = mytable.Rows(Drow)(18).ToString
                LockingDays = mytable.Rows(Drow)(19).ToString
                StationM = mytable.Rows(Drow)(20).ToString
                SalesMan = mytable.Rows(Drow)(21).ToString
                A1 = mytable.Rows(Drow)(22).ToString
                A2 = mytable.Rows(Drow)(23).ToString
                A3 = mytable.Rows(Drow)(24).ToString
                A4 = mytable.Rows(Drow)(25).ToString
                A5 = mytable.Rows(Drow)(26).ToString
                AccountNo = mytable.Rows(Drow)(27).ToString
                AccountName = mytable.Rows(Drow)(28).ToString
                Address = mytable.Rows(Drow)(29).ToString
                CityM = mytable.Rows(Drow)(30).ToString
                Items = mytable.Rows(Drow)(31).ToString
                Remarks = mytable.Rows(Drow)(32).ToString
                TotalM = mytable.Rows(Drow)(33).ToString
                CstOnAmt = mytable.Rows(Drow)(34).ToString
                CstAmtM = mytable.Rows(Drow)(35).ToString
                SurchargeOnAmt = mytable.Rows(Drow)(36).ToString
                SurchargeAmt = mytable.Rows(Drow)(37).ToString
                ExiceOnAmt = mytable.Rows(Drow)(38).ToString
                ExiceAmt = mytable.Rows(Drow)(39).ToString
                VatOnAmt = mytable.Rows(Drow)(40).ToString
                VatAmt = mytable.Rows(Drow)(41).ToString
                CustomerDisc = mytable.Rows(Drow)(42).ToString
                DiscOnAmt = mytable.Rows(Drow)(43).ToString
                InWords = mytable.Rows(Drow)(44).ToString
                SplDiscOnAmt = mytable.Rows(Drow)(45).ToString
                SplDiscAmt = mytable.Rows(Drow)(46).ToString
                LessAnyM = mytable.Rows(Drow)(47).ToString
                LessAmtM = mytable.Rows(Drow)(48).ToString
                AddAnyM = mytable.Rows(Drow)(49).ToString
                AddAmtM = mytable.Rows(Drow)(50).ToString
                RoundOff = mytable.Rows(Drow)(51).ToString
                ProfitAmount = mytable.Rows(Drow)(52).ToString
                PayableAmount = mytable.Rows(Drow)(53).ToString
                Less1 = mytable.Rows(Drow)(54).ToString
                Less3 = mytable.Rows(Drow)(55).ToString
                VatOnAmt1 = mytable.Rows(Drow)(56).ToString
                VatAmt1 = mytable.Rows(Drow)(57).ToString
            Next
            ' The pending rows are copied into tblSalesDetails3 and tblSalesMaster3, column for
            ' column, before the working tables are emptied.
            Dim Columns As String = "DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp,Company,Composition,Unit," & _
                        "City,Station,SalesMan,ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl," & _
                        "RackNo,Size1,Size2,CbPack,CB,Highlight,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue," & _
                        "Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue," & _
                        "BatchToPrint,NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5," & _
                        "VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark,Category,HSNCode,Commodity,Cess,CessOn,CessOnValue,SchemeValue,GSTIN,StateCode," & _
                        "Packing,Cess2,Cess2On,Cess2Value"
            ' One INSERT ... SELECT copies every row of tblSalesDetails in a single statement. The
            ' same Columns text serves as both the target list and the source list, so each name
            ' must exist in both tables, and values pair up by position. Adding a column to the
            ' copy means adding it to this list once. The list is wider than the read query above
            ' (Category, HSNCode, GSTIN, Cess2Value and others), so the copy does not depend on
            ' what the loop reads.
            getSQLResult("insert into tblSalesDetails3(" & Columns & ") select " & Columns & " from tblSalesDetails order by Id ", False)
            ' Columns is reused for the master copy. The spaces after some commas, such as
            ' "LockingDays ," and " Registration", are ignored by SQL, so the names still match on
            ' both sides.
            Columns = "UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays ,Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount," & _
                    "InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL,Tin,Time1,VATDescription,InvCategory,InvType,InvStatus,DealerType,State,StateCode,CessOnAmt,CessAmt,SchemeAmt,ReturnType," & _
                    "TotalCB,TotalQty, Cess2OnAmt,Cess2Amt,GST1,GST2,GST3,GST4,GST5,GST6,IGST1,IGST2,IGST3,IGST4,IGST5,IGST6,IGSTTotal,CGST1,CGST2,CGST3,CGST4,CGST5,CGST6,CGSTTotal,SGST1,SGST2,SGST3,SGST4,SGST5,SGST6,SGSTTotal,GSTTotal1,GSTTotal2,GSTTotal3,GSTTotal4," & _
                    "GSTTotal5,GSTTotal6,GSTTotal,Branch,TCS,RSA, Registration, Loyalti, Exchange, Shield, Taflon, Remodling, PaidAccessories, FreeAccessories, DONo,DODate,DOStatus, Hypothecation,FinanceAmount, DOAmount, DOPercentage, DOCommission, DOPayout, PolicyNo, PolicyDate, ValidOn,Insurance, Premium, OD, InsuranceCommission ,V1,V2,V3,V4,V5,V6,V7,V8,V9,V10"
            ' The master rows follow the details rows, so by the time tblSalesMaster3 is filled,
            ' its lines are already in tblSalesDetails3.
            getSQLResult("insert into tblSalesMaster3(" & Columns & ") select " & Columns & " from tblSalesMaster order by SLNO ", False)
            ' Neither Delete has a WHERE clause, so each removes every row present in its table
            ' when it runs. Details are emptied before masters, the same order in which they were
            ' copied.
            getSQLResult("Delete from tblSalesDetails", False)
            getSQLResult("Delete from tblSalesMaster", False)
            ' With both source tables empty, the inserts copy nothing and the deletes remove
            ' nothing, yet this success message still appears.
            MsgBox("Transfer successfully.")

        Catch ex As Exception
            ' Err.Description carries the message of the exception just caught. The user sees only
            ' that text, and execution continues after the End Try with nothing retried.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub mnuUpdateNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdateNow.Click
        Dim proc As New System.Diagnostics.Process
        ' StartupPath is the folder of the running executable, so Update.exe must sit beside it.
        ' Windows accepts the forward slash as a path separator.
        proc.StartInfo.FileName = Application.StartupPath & "/Update.exe"
        ' Start launches the updater as a separate process, and the End statement that follows
        ' stops this program at once, without raising the forms' closing events. If the file is
        ' missing, Start throws, and since there is no handler here, End is never reached.
        proc.Start()
        End
    End Sub


    Private Sub mnuCashBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashBook.Click
        ' The permission flags are strings, so only a value equal to "True" opens the cash book.
        ' Any other value, including an empty one, goes to MsgPermision.
        If CashBook = "True" Then
            ' Setting MdiParent before Show makes the form open inside this window's client area.
            ' Because frmCashBook is the same default instance on each click, a second click shows
            ' the existing window instead of a new copy.
            frmCashBook.MdiParent = Me
            frmCashBook.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuCreditNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCreditNote.Click
        ' CreditNote, DebitNote and LetterHead gate their entry forms the same way as the cash
        ' book, each with its own flag.
        If CreditNote = "True" Then
            frmCreditNote.MdiParent = Me
            frmCreditNote.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuDebitNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDebitNote.Click
        If DebitNote = "True" Then
            frmDebitNote.MdiParent = Me
            frmDebitNote.Show()
        Else
            MsgPermision()
        End If
    End Sub


    Private Sub mnuLetterHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLetterHead.Click
        If LetterHead = "True" Then
            frmLetter.MdiParent = Me
            frmLetter.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdCashBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCashBook.Click
        If CashBook = "True" Then
            ' The flag is checked here and again inside mnuCashBook_Click, so both paths obey the
            ' same CashBook setting. A denied user sees MsgPermision once, from this branch.
            mnuCashBook_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister.Click
        ' Like the other register and report items below, this opens its form without consulting a
        ' permission flag. Only the cash book, notes, letter head and user master items do.
        frmRegisterNew.MdiParent = Me
        frmRegisterNew.Show()
    End Sub

    Private Sub mnuOutstanding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOutstanding.Click
        frmOutstanding.MdiParent = Me
        frmOutstanding.Show()
    End Sub

    Private Sub mnuLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLedger.Click
        frmLedger.MdiParent = Me
        frmLedger.Show()
    End Sub

    Private Sub mnuVatReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVatReport.Click
        frmVatReports.MdiParent = Me
        frmVatReports.Show()
    End Sub

    Private Sub mnuBalanceSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBalanceSheet.Click
        frmBalanceSheet.MdiParent = Me
        frmBalanceSheet.Show()
    End Sub

    Private Sub mnuCashInHand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashInHand.Click
        frmCashInHand.MdiParent = Me
        frmCashInHand.Show()
    End Sub

    Private Sub mnuPrintingMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintingMaster.Click
        frmPrintingMaster.MdiParent = Me
        frmPrintingMaster.Show()
    End Sub

    Private Sub mnuVATMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVATMaster.Click
        frmVATMaster.MdiParent = Me
        frmVATMaster.Show()

    End Sub

    ''' <summary>
    ''' The method name differs from its control, but the Handles clause binds it to
    ''' mnuProfitLoss.Click, so renaming the method leaves the menu wired.
    ''' </summary>
    Private Sub mnuProfitLossAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProfitLoss.Click
        frmProfitAndLoss.MdiParent = Me
        frmProfitAndLoss.Show()
    End Sub

    Private Sub mnuUserMaster_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserMaster.Click
        ' The user master is gated by the UserMaster flag. On denial, it shows its own critical
        ' message box instead of calling MsgPermision.
        If UserMaster = "True" Then
            frmUser.MdiParent = Me
            frmUser.Show()
        Else
            MsgBox("Sorry! You have not right for open this.", vbCritical)
        End If
    End Sub

    Private Sub mnuSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSummary.Click
        ' This item opens frmAcWiseSummary1, while mnuAcSummary further down opens
        ' frmAcWiseSalesSummary1, so the two summary items lead to different forms.
        frmAcWiseSummary1.MdiParent = Me
        frmAcWiseSummary1.Show()
    End Sub

    Private Sub mnuRemarksSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemarksSetting.Click
        ' InputBox returns an empty string on Cancel, so an empty answer leaves the stored remarks
        ' as they are.
        Dim NewRemarks As String = InputBox("Please enter Remarks")
        If NewRemarks = "" Then Exit Sub
        ' The in-memory Remarks value changes before the database write, so code that reads it
        ' sees the new text at once, even before tblControl is updated.
        Remarks = NewRemarks
        ' Each single quote is doubled so the text stays inside the SQL string literal; for
        ' example, O'Neil is sent as O''Neil. The Update has no WHERE clause, so it sets Remarks
        ' on every row of tblControl.
        getSQLResult("Update tblControl set Remarks='" & Replace(Remarks, "'", "''") & "'", False)
    End Sub

    Private Sub mnuInterest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInterest.Click
        ' The interest, SMS, email, import, barcode and backup items each show their form as a
        ' child of this window, with no flag check and no setup beforehand.
        frmInterest.MdiParent = Me
        frmInterest.Show()
    End Sub

    Private Sub mnuSMSMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSMSMaster.Click
        frmSMSMaster.MdiParent = Me
        frmSMSMaster.Show()
    End Sub

    Private Sub mnuEmailMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmailMaster.Click
        frmEmailMaster.MdiParent = Me
        frmEmailMaster.Show()
    End Sub

    Private Sub mnuSMSPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSMSPanel.Click
        frmSMSPanel.MdiParent = Me
        frmSMSPanel.Show()
    End Sub

    Private Sub mnuImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportData.Click
        frmImportData.MdiParent = Me
        frmImportData.Show()
    End Sub

    Private Sub mnuPrintBarCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintBarCode.Click
        frmPrintBarCode.MdiParent = Me
        frmPrintBarCode.Show()
    End Sub

    Private Sub mnuCashBookRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashBookRegister.Click
        frmCashBookRegister.MdiParent = Me
        frmCashBookRegister.Show()
    End Sub

    Private Sub mnuBackupEmailToCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackupEmailToCompany.Click
        frmBackupEmail.MdiParent = Me
        frmBackupEmail.Show()
    End Sub


    Private Sub mnuQuotation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuotation.Click
        frmQuotation.MdiParent = Me
        frmQuotation.Show()
    End Sub

    Private Sub mnuAcSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAcSummary.Click
        ' frmAcWiseSalesSummary1 is a default instance like the others, so repeated clicks bring
        ' the same window forward.
        frmAcWiseSalesSummary1.MdiParent = Me
        frmAcWiseSalesSummary1.Show()
    End Sub


End Class
