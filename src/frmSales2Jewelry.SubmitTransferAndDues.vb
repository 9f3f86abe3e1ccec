Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Works out the return-type code, then inserts or updates the invoice header, then copies the
    ''' code to the detail rows. Any exception is shown in a message box and swallowed, so later
    ''' statements are skipped and the caller carries on as if the save worked.
    ''' </summary>
    Private Sub Submit()
        Try
            ' Only invoices with no TinNo get a code. The amount must be strictly greater than
            ' 250000. Example: txtVatOn 300000 gives "b2cl", while exactly 250000 gives "b2cs".
            ' Text that Val cannot read counts as 0, which gives "b2cs". A TinNo gives an empty
            ' code.
            If TinNo = "" Then
                If Val(txtVatOn.Text) > "250000" Then
                    Var1 = "b2cl"
                Else
                    Var1 = "b2cs"
                End If
            Else
                Var1 = ""
            End If
            ' Uses a 12-hour clock with AM/PM, e.g. "02:05 PM". Only the insert writes Time1; the
            ' update leaves the first value in place.
            Time1 = Format(Now, "hh:mm tt")
            ' Puts the amount in words into proper case, so "one thousand" becomes "One Thousand".
            InWords = StrConv(InWords, vbProperCase, 3)
            ' The invoice number alone decides the path: a new number is inserted, and an existing
            ' one is updated.
            If isidexist("select count(InvNo) from tblSalesMaster2 where InvNo = ? ", txtInvNo.Text) = False Then

                If CompanyNature = "Jewelry Wholesale / Distributor" Then
                    txtA5.Text = Format(Now, "hh:mm tt")
                End If
                ' The header's A5 column takes the group picker's text.
                txtA5.Text = cboGroupp.Text
                ' The ? placeholders are filled by position from the argument list below. A column
                ' added here needs its ? and its argument at the same place in both lists.
                ' UNameUpdate and UNameDelete start empty, and every column after Branch gets a
                ' fixed default literal.
                strQuery = "insert into tblSalesMaster2(UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays ,Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL,Tin,Time1,VATDescription,State,StateCode,CessOnAmt,CessAmt,SchemeAmt,ReturnType,TotalCB,TotalQty, Cess2OnAmt,Cess2Amt,GST1,GST2,GST3,GST4,GST5,GST6,IGST1,IGST2,IGST3,IGST4,IGST5,IGST6,IGSTTotal,CGST1,CGST2,CGST3,CGST4,CGST5,CGST6,CGSTTotal,SGST1,SGST2,SGST3,SGST4,SGST5,SGST6,SGSTTotal,GSTTotal1,GSTTotal2,GSTTotal3,GSTTotal4,GSTTotal5,GSTTotal6,GSTTotal,Branch,TCS,RSA, Registration, Loyalti, Exchange, Shield, Taflon, Remodling, PaidAccessories, FreeAccessories, DONo,DODate,ReceivedOn,NoofDays,DOStatus, Hypothecation,FinanceAmount, DOAmount, DOPercentage, DOCommission, DOPayout, PolicyNo, PolicyDate, ValidOn,Insurance, Premium, OD, InsuranceCommission ,V1,V2,V3,V4,V5,V6,V7,V8,V9,V10 ) values(?,?,'','',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'','0.00','0.00','0.00','0.00','0.00','0.00','0.00','0.00','0.00','0.00','','01-Jul-17','01-07-2017','','Pending','','0.00','0.00','0.00','0.00','0.00','','01-Jul-2017','01-Jul-2017','','0.00', '0.00','0.00','','','','','','','','','','')"
                getSQLResult(strQuery, False, UserId, UserName, cboDetailsFrom.Text, cboSeries.Text, txtInvNo.Text, txtInvNo2.Text, DtpDate.Text, dtpDueDate.Text, cboMode.Text, txtPermitNo.Text, txtLrNo.Text, txtLrDate.Text, txtTransport.Text, txtCases.Text, BillingOn, CreditAllow, CreditLimit, LockingDays, Station, cboSalesMan.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtA4.Text, txtA5.Text, txtAccountNo.Text, cboAccountName.Text, txtAddress1.Text, City, txtItems.Text, txtRemarks.Text, txtTotal.Text, txtCstOn.Text, txtCstAmount.Text, txtSurOn.Text, txtSurAmount.Text, txtExiceOn.Text, txtExiceAmount.Text, txtVatOn.Text, txtVatAmount.Text, txtDiscPercent.Text, txtDiscOn.Text, txtDiscAmount.Text, txtSplDiscOn.Text, txtSplDiscAmount.Text, cboLess.Text, txtLessAmount.Text, cboAdd.Text, txtAddAmount.Text, RoundOff, ProfitAmount, txtPayableAmount.Text, InWords, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, Type, txtCurrentBalance.Text, DL, TinNo, Time1, VATDescription, State, StateCode, CessOnAmt, CessAmt, SchemeAmt, Var1, TotalCB, TotalQty, Cess2OnAmt, Cess2Amt, GST1, GST2, GST3, GST4, GST5, GST6, IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, CGST1, CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, SGST2, SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, GSTTotal3, GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal)

            Else
                ' This update does not touch DetailsFrom, Type, CurrBal, Time1, State, StateCode
                ' or the creator columns, so those keep the values the insert wrote. The final ?
                ' is the WHERE invoice number.
                strQuery = "update tblSalesMaster2 set UIdUpdate=?,UNameUpdate=?,Series=?,InvNo=?,InvNo2=?,Dated=?,DueDate=?,InvMode=?,PermitNo=?,LrNo=?,LrDate=?,Transport=?,Cases=?,BillingOn=?,CreditAllow=?,CreditLimit=?,LockingDays=?,Station=?,SalesMan=?,A1=?,A2=?,A3=?,A4=?,A5=?,AccountNo=?,AccountName=?,Address=?,City=?,Items=?,Remarks=?,Total=?,CstOnAmt=?,CstAmt=?,SurchargeOnAmt=?,SurchargeAmt=?,ExiceOnAmt=?,ExiceAmt=?,VatOnAmt=?,VatAmt=?,CustomerDisc=?,DiscOnAmt=?,DiscAmt=?,SplDiscOnAmt=?,SplDiscAmt=?,LessAny=?,LessAmt=?,AddAny=?,AddAmt=?,RoundOff=?,ProfitAmount=?,PayableAmount=?,InWords=?,VatOnAmt1=?,VatAmt1=?,VatOnAmt2=?,VatAmt2=?,VatOnAmt3=?,VatAmt3=?,VatOnAmt4=?,VatAmt4=?,VatOnAmt5=?,VatAmt5=?,DL=?,Tin=?,VATDescription=?,CessOnAmt=?,CessAmt=?,SchemeAmt=?,ReturnType=?,TotalCB=?,TotalQty=?,Cess2OnAmt=?,Cess2Amt=?,GST1=?,GST2=?,GST3=?,GST4=?,GST5=?,GST6=?,IGST1=?,IGST2=?,IGST3=?,IGST4=?,IGST5=?,IGST6=?,IGSTTotal=?,CGST1=?,CGST2=?,CGST3=?,CGST4=?,CGST5=?,CGST6=?,CGSTTotal=?,SGST1=?,SGST2=?,SGST3=?,SGST4=?,SGST5=?,SGST6=?,SGSTTotal=?,GSTTotal1=?,GSTTotal2=?,GSTTotal3=?,GSTTotal4=?,GSTTotal5=?,GSTTotal6=?,GSTTotal=? where InvNo=?  "
                getSQLResult(strQuery, False, UserId, UserId, cboSeries.Text, txtInvNo.Text, txtInvNo2.Text, DtpDate.Text, dtpDueDate.Text, cboMode.Text, txtPermitNo.Text, txtLrNo.Text, txtLrDate.Text, txtTransport.Text, txtCases.Text, BillingOn, CreditAllow, CreditLimit, LockingDays, Station, cboSalesMan.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtA4.Text, txtA5.Text, txtAccountNo.Text, cboAccountName.Text, txtAddress1.Text, City, txtItems.Text, txtRemarks.Text, txtTotal.Text, txtCstOn.Text, txtCstAmount.Text, txtSurOn.Text, txtSurAmount.Text, txtExiceOn.Text, txtExiceAmount.Text, txtVatOn.Text, txtVatAmount.Text, txtDiscPercent.Text, txtDiscOn.Text, txtDiscAmount.Text, txtSplDiscOn.Text, txtSplDiscAmount.Text, cboLess.Text, txtLessAmount.Text, cboAdd.Text, txtAddAmount.Text, RoundOff, ProfitAmount, txtPayableAmount.Text, InWords, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, DL, TinNo, VATDescription, CessOnAmt, CessAmt, SchemeAmt, Var1, TotalCB, TotalQty, Cess2OnAmt, Cess2Amt, GST1, GST2, GST3, GST4, GST5, GST6, IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, CGST1, CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, SGST2, SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, GSTTotal3, GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal, txtInvNo.Text)
                ' Resets the extra columns to the same fixed defaults the insert writes, so an
                ' edited invoice ends up in the same state as a new one.
                strQuery = "update tblSalesMaster2 set  Branch='', TCS='0.00', RSA='0.00', Registration='0.00', Loyalti='0.00', Exchange='0.00', Shield='0.00', Taflon='0.00', Remodling='0.00', PaidAccessories='0.00', FreeAccessories='0.00', DONo='',DODate='01-Jul-17',ReceivedOn='01-07-2017',NoofDays='',DOStatus='', Hypothecation='',FinanceAmount='0.00', DOAmount='0.00', DOPercentage='0.00', DOCommission='0.00', DOPayout='0.00', PolicyNo='', PolicyDate='01-Jul-2017', ValidOn='01-Jul-2017', Insurance='', Premium='0.00', OD='0.00', InsuranceCommission='0.00',V1='',V2='',V3='',V4='',V5='',V6='',V7='',V8='',V9='',V10='' where InvNo=?  "
                getSQLResult(strQuery, False, txtInvNo.Text)
            End If
            ' Runs on both paths so every detail row of the invoice carries the header's
            ' ReturnType code.
            getSQLResult("Update tblSalesdetails2 set ReturnType=? where InvNo=?", False, Var1, txtInvNo.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletion is a soft delete: rows are flagged with DeleteMode 'Y' and are not removed.
    ''' </summary>
    Private Sub DeleteMode()
        Dim ap As String
        Dim rw As DialogResult
        Try
            ' The confirmation is asked only when DeleteAlert is exactly "True". Otherwise the
            ' delete goes ahead without a prompt.
            If DeleteAlert = "True" Then
                rw = MessageBox.Show("Do you want to delete the record ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If rw = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' Now is turned into text in the current culture's format, and that text is stored as
            ' the header's deletion timestamp.
            ap = Now

            ' The header is flagged before the details. If the header update throws, the details
            ' stay unflagged.
            getSQLResult("Update tblSalesMaster2 set DeleteMode='Y',DateTime1=? where InvNo=?  ", False, ap, txtInvNo.Text)
            getSQLResult("Update tblSalesDetails2 set DeleteMode='Y' where InvNo=?  ", False, txtInvNo.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the invoice that txtSearch names to a fresh number. The matching dues entry is
    ''' renumbered first, then the header, which also gets DetailsFrom set to DetailsFromSales.
    ''' </summary>
    Private Sub TransferToSalesMaster()
        Dim NewInvNo As String
        Try
            NewInvNo = AutoCodeInvNo()
            'Updating tblDues

            strQuery = "Update  tblDuesMaster set InvNo=?  where  InvNo=?  and FYear=? and Dated=#" & DtpDate.Text & "# and DF='Sales'"
            getSQLResult(strQuery, False, NewInvNo, txtSearch.Text, FYear)
            strQuery = "update tblSalesMaster2 set DetailsFrom=?,InvNo=? where InvNo=?  "
            getSQLResult(strQuery, False, DetailsFromSales, NewInvNo, txtSearch.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Renumbers the detail rows with its own AutoCodeInvNo call. The details end up under the
    ''' header's number only if that call returns the same value as the one in
    ''' TransferToSalesMaster.
    ''' </summary>
    Private Sub TransferToSalesDetails()
        Dim NewInvNo As String
        Try

            NewInvNo = AutoCodeInvNo()
            strQuery = "update tblSalesDetails2 set DetailsFrom=?,InvNo=? where InvNo=?  "
            getSQLResult(strQuery, False, DetailsFromSales, NewInvNo, txtSearch.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the receivable entry for the invoice into tblDuesMaster. It does nothing when
    ''' CalculateSales2Stock is exactly "False", and it skips packing slips.
    ''' </summary>
    Private Sub SaveDues()
        Try
            If CalculateSales2Stock = "False" Then Exit Sub
            Dim days As Integer
            Dim productdays As String
            Dim values() As Object
            ' The number of days runs from the invoice date to the date in MDIForm2's dtpFYear2.
            ' It is negative if the invoice date is later.
            days = DateDiff(DateInterval.Day, DtpDate.Value, MDIForm2.dtpFYear2.Value)
            ' Example: a payable of 1000 over 10 days gives DrProduct 10000.
            productdays = Val(txtPayableAmount.Text) * Val(days)

            If cboDetailsFrom.Text <> "Packing Slip" Then
                ' The dues row is keyed on invoice number, financial year and DF 'Sales'. Saving
                ' the same invoice again updates that row rather than adding a second one.
                If isidexist("select count(InvNo) from tblDuesMaster where InvNo = ?  and FYear=? and DF='Sales' ", txtInvNo.Text, FYear) Then
                    strQuery = "update tblDuesMaster set UIdUpdate=?,Dated=?,DueDate=?,AccountNo=?,AccountName=?,A1=?,A2=?,A3=?,Debit=?,Remarks=?,DrDays=?,DrProduct=? where InvNo=?  and FYear=? and DF='Sales' "
                    values = {UserId, DtpDate.Text, dtpDueDate.Text, txtAccountNo.Text, cboAccountName.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtPayableAmount.Text, txtRemarks.Text, days, productdays, txtInvNo.Text, FYear}
                Else
                    ' AutoCodeDuesId runs first so that DuesId holds the new id before the insert
                    ' values are built. OpDate takes the invoice date.
                    Call AutoCodeDuesId()
                    strQuery = "insert into tblDuesMaster(UIdNew,FYear,DF,DuesId,InvNo, Dated,DueDate,AccountNo,AccountName,A1,A2,A3,Debit,OpDate,Remarks,DrDays,DrProduct) values(?,?,'Sales',?,?, ?,?,?,?,?,?,?, ?,?,?,?,?)"
                    values = {UserId, FYear, DuesId, txtInvNo.Text, DtpDate.Text, dtpDueDate.Text, txtAccountNo.Text, cboAccountName.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtPayableAmount.Text, DtpDate.Text, txtRemarks.Text, days, productdays}
                End If
                ' One call serves both branches, with the values array that the chosen branch
                ' built.
                getSQLResult(strQuery, False, values)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
