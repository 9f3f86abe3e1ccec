Imports System.Data.OleDb
Imports System.Math
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the credit-note header. It inserts a new row when the number in txtInvNo is not in
    ''' tblCreditNoteMaster yet, and updates the matching row otherwise. Totals and tax fields are
    ''' taken as they stand in the form and class fields, so TaxCalculation must already have filled
    ''' them for the saved figures to match the lines.
    ''' </summary>
    Private Sub Submit()
        Try
            ' GST is kept as text, so only the exact string "True" turns on the GST
            ' classification. Any other value leaves InvCategory, InvType, InvStatus and
            ' DealerType as they were.
            If GST = "True" Then
                ' Interstate billing is saved as "Registered". Every other billing type, including
                ' an empty one, is saved as "Non Registered".
                If BillingType = "Interstate" Then
                    InvCategory = "Registered"
                Else : InvCategory = "Non Registered"
                End If
                InvType = "Original"
                InvStatus = "Regular"
                DealerType = BillingType
            End If
            ' The time is kept in 12-hour form with AM/PM, for example "03:07 PM". Only the insert
            ' writes it, so an update keeps the first save time.
            Time1 = Format(Now, "hh:mm tt")
            ' The amount in words is saved with each word capitalised, for example "one thousand
            ' only" becomes "One Thousand Only".
            InWords = StrConv(InWords, VbStrConv.ProperCase, 3)
            Dim values() As Object
            ' The branch depends only on the text in txtInvNo. A count of zero inserts, and one or
            ' more matches updates every row with that number.
            If isidexist("select count(InvNo) from tblCreditNoteMaster where InvNo = ? ", txtInvNo.Text) = False Then
                ' Each ? is bound by position to the values array on the next line, so the column
                ' list and the array must change together, entry for entry. UNameUpdate and
                ' UNameDelete are written as empty literals and take no value.
                strQuery = "insert into tblCreditNoteMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays ,Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL,Tin,Time1,VATDescription,InvCategory,InvType,InvStatus,DealerType,State,StateCode,CessOnAmt,CessAmt,SchemeAmt,TotalCB,TotalQty, Cess2OnAmt,Cess2Amt,GST1,GST2,GST3,GST4,GST5,GST6,IGST1,IGST2,IGST3,IGST4,IGST5,IGST6,IGSTTotal,CGST1,CGST2,CGST3,CGST4,CGST5,CGST6,CGSTTotal,SGST1,SGST2,SGST3,SGST4,SGST5,SGST6,SGSTTotal,GSTTotal1,GSTTotal2,GSTTotal3,GSTTotal4,GSTTotal5,GSTTotal6,GSTTotal) values(?,?,'','',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                ' DetailsFrom, CurrBal, Time1, InvCategory, InvType, InvStatus and DealerType
                ' appear in this array but not in the update array.
                values = {UserId, UserName, cboDetailsFrom.Text, cboSeries.Text, txtInvNo.Text, txtInvNo2.Text, DtpDate.Text, dtpDueDate.Text, cboMode.Text, txtPermitNo.Text, txtLrNo.Text, txtLrDate.Text, txtTransport.Text, txtCases.Text, BillingOn, CreditAllow, CreditLimit, LockingDays, Station, cboSalesMan.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtA4.Text, txtA5.Text, txtAccountNo.Text, cboAccountName.Text, txtAddress1.Text, City, txtItems.Text, txtRemarks.Text, txtTotal.Text, txtCstOn.Text, txtCstAmount.Text, txtSurOn.Text, txtSurAmount.Text, txtExiceOn.Text, txtExiceAmount.Text, txtVatOn.Text, txtVatAmount.Text, txtDiscPercent.Text, txtDiscOn.Text, txtDiscAmount.Text, txtSplDiscOn.Text, txtSplDiscAmount.Text, txtLess.Text, txtLessAmount.Text, txtAdd.Text, txtAddAmount.Text, RoundOff, ProfitAmount, txtPayableAmount.Text, InWords, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, Type, txtCurrentBalance.Text, DL, TinNo, Time1, VATDescription, InvCategory, InvType, InvStatus, DealerType, State, StateCode, CessOnAmt, CessAmt, SchemeAmt, TotalCB, TotalQty, Cess2OnAmt, Cess2Amt, GST1, GST2, GST3, GST4, GST5, GST6, IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, CGST1, CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, SGST2, SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, GSTTotal3, GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal}
            Else
                ' The update writes UIdUpdate and UNameUpdate instead of the creator fields, and
                ' it leaves DetailsFrom, CurrBal, Time1 and the GST classification fields
                ' untouched. The final ? is the where clause.
                strQuery = "update tblCreditNoteMaster set UIdUpdate=?,UNameUpdate=?,Series=?,InvNo=?,InvNo2=?,Dated=?,DueDate=?,InvMode=?,PermitNo=?,LrNo=?,LrDate=?,Transport=?,Cases=?,BillingOn=?,CreditAllow=?,CreditLimit=?,LockingDays=?,Station=?,SalesMan=?,A1=?,A2=?,A3=?,A4=?,A5=?,AccountNo=?,AccountName=?,Address=?,City=?,Items=?,Remarks=?,Total=?,CstOnAmt=?,CstAmt=?,SurchargeOnAmt=?,SurchargeAmt=?,ExiceOnAmt=?,ExiceAmt=?,VatOnAmt=?,VatAmt=?,CustomerDisc=?,DiscOnAmt=?,DiscAmt=?,SplDiscOnAmt=?,SplDiscAmt=?,LessAny=?,LessAmt=?,AddAny=?,AddAmt=?,RoundOff=?,ProfitAmount=?,PayableAmount=?,InWords=?,VatOnAmt1=?,VatAmt1=?,VatOnAmt2=?,VatAmt2=?,VatOnAmt3=?,VatAmt3=?,VatOnAmt4=?,VatAmt4=?,VatOnAmt5=?,VatAmt5=?,Type=?,DL=?,Tin=?,VATDescription=?,State=?,StateCode=?,CessOnAmt=?,CessAmt=?,SchemeAmt=?,TotalCB=?,TotalQty=?,Cess2OnAmt=?,Cess2Amt=?,GST1=?,GST2=?,GST3=?,GST4=?,GST5=?,GST6=?,IGST1=?,IGST2=?,IGST3=?,IGST4=?,IGST5=?,IGST6=?,IGSTTotal=?,CGST1=?,CGST2=?,CGST3=?,CGST4=?,CGST5=?,CGST6=?,CGSTTotal=?,SGST1=?,SGST2=?,SGST3=?,SGST4=?,SGST5=?,SGST6=?,SGSTTotal=?,GSTTotal1=?,GSTTotal2=?,GSTTotal3=?,GSTTotal4=?,GSTTotal5=?,GSTTotal6=?,GSTTotal=? where InvNo=?  "
                ' txtInvNo.Text appears twice: once as the new InvNo value and once, last, as the
                ' key in the where clause. Both must stay in these positions.
                values = {UserId, UserName, cboSeries.Text, txtInvNo.Text, txtInvNo2.Text, DtpDate.Text, dtpDueDate.Text, cboMode.Text, txtPermitNo.Text, txtLrNo.Text, txtLrDate.Text, txtTransport.Text, txtCases.Text, BillingOn, CreditAllow, CreditLimit, LockingDays, Station, cboSalesMan.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtA4.Text, txtA5.Text, txtAccountNo.Text, cboAccountName.Text, txtAddress1.Text, City, txtItems.Text, txtRemarks.Text, txtTotal.Text, txtCstOn.Text, txtCstAmount.Text, txtSurOn.Text, txtSurAmount.Text, txtExiceOn.Text, txtExiceAmount.Text, txtVatOn.Text, txtVatAmount.Text, txtDiscPercent.Text, txtDiscOn.Text, txtDiscAmount.Text, txtSplDiscOn.Text, txtSplDiscAmount.Text, txtLess.Text, txtLessAmount.Text, txtAdd.Text, txtAddAmount.Text, RoundOff, ProfitAmount, txtPayableAmount.Text, InWords, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, Type, DL, TinNo, VATDescription, State, StateCode, CessOnAmt, CessAmt, SchemeAmt, TotalCB, TotalQty, Cess2OnAmt, Cess2Amt, GST1, GST2, GST3, GST4, GST5, GST6, IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, CGST1, CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, SGST2, SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, GSTTotal3, GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal, txtInvNo.Text}
            End If
            ' Any database error ends up in the message box below, and no other state is rolled
            ' back.
            getSQLResult(strQuery, False, values)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Marks a note as deleted by setting DeleteMode to 'Y' on the header and on all its lines. No
    ''' rows are removed. The user is asked to confirm only when DeleteAlert is the text "True".
    ''' </summary>
    Private Sub DeleteMode()
        Try
            Dim DateTime1$
            Dim result As DialogResult
            If DeleteAlert = "True" Then
                result = MessageBox.Show("Do you want to delete the record ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' Answering No leaves both tables unchanged.
                If result = DialogResult.No Then : Exit Sub : End If
            End If
            ' Now is turned into a string in the current culture's date and time format, and that
            ' string is saved as the header's deletion time.
            DateTime1 = Now
            ' Only the header gets the deletion time. Both statements select rows by the number
            ' currently in txtInvNo.
            getSQLResult("Update tblCreditNoteMaster set DeleteMode='Y',DateTime1=? where InvNo=?  ", False, DateTime1, txtInvNo.Text)
            ' The lines are marked after the header, in a separate statement, so an error here
            ' leaves the header marked and the lines not.
            getSQLResult("Update tblCreditNoteDetails set DeleteMode='Y' where InvNo=?  ", False, txtInvNo.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the first row returned by strsql into the line-entry fields so the line can be edited.
    ''' GridClick supplies a query for one Sl of the current note. When no row comes back, the line
    ''' fields are cleared instead.
    ''' </summary>
    Private Sub loadindividualSave(ByVal strsql As String)
        Try
            Dim dsSub As New DataSet
            dsSub.Clear()
            Dim adpSub As New OleDbDataAdapter(strsql, conSoft)
            adpSub.Fill(dsSub, "tblCreditNoteDetails")
            If dsSub.Tables("tblCreditNoteDetails").Rows.Count > 0 Then
                ' Only row 0 is read. A query that matches several rows loads just the first.
                Dim drSub As DataRow = dsSub.Tables("tblCreditNoteDetails").Rows(0)

                ' Sl is taken as the raw field value, unlike the other fields, which go through
                ' ToString.
                Sl = drSub("Sl")
                Groupp = drSub("Groupp").ToString()
                Company = drSub("Company").ToString()
                cboComposition.Text = drSub("Composition").ToString()
                Unit = drSub("Unit").ToString()
                City = drSub("City").ToString()
                Station = drSub("Station").ToString()
                cboSalesMan.Text = drSub("SalesMan").ToString()
                txtCode.Text = drSub("ProductCode").ToString()
                ProductId = drSub("ProductId").ToString()
                cboProductName.Text = drSub("ProductName").ToString()
                BatchId = drSub("BatchId").ToString()
                cboBatchNo1.Text = drSub("BatchNo1").ToString()
                cboBatchNo2.Text = drSub("BatchNo2").ToString()
                dtpEXP.Text = drSub("Exp").ToString()
                ' CDec of an empty string throws, so a null Mrp, Rate or other formatted amount
                ' stops the load at that field. Fields after it keep their earlier values. A
                ' stored 12.5 shows as "12.50".
                txtMrp.Text = Format(CDec(drSub("Mrp").ToString()), "0.00")
                txtRate.Text = Format(CDec(drSub("Rate").ToString()), "0.00")
                txtQty.Text = drSub("Qty").ToString()
                txtFree.Text = drSub("Free").ToString()
                txtRpl.Text = drSub("Rpl").ToString()
                RackNo = drSub("RackNo").ToString.ToString()
                txtSize1.Text = drSub("Size1").ToString.ToString()
                txtSize2.Text = drSub("Size2").ToString.ToString()
                CbPack = drSub("CbPack").ToString.ToString()
                txtCB.Text = drSub("CB").ToString.ToString()
                Highlight = drSub("Highlight").ToString.ToString()
                txtBonus1.Text = drSub("Bonus1").ToString()
                txtBonus2.Text = drSub("Bonus2").ToString()
                txtSchemeDisc.Text = Format(CDec(drSub("SchemeDisc").ToString()), "0.00")
                txtAmount.Text = Format(CDec(drSub("Amount").ToString()), "0.00")
                cboGodown.Text = drSub("Godown").ToString()
                txtCst.Text = Format(CDec(drSub("Cst").ToString()), "0.00")
                txtSurcharge.Text = Format(CDec(drSub("Surcharge").ToString()), "0.00")
                txtExice.Text = Format(CDec(drSub("Exice").ToString()), "0.00")
                ' The VAT rate text is loaded as it was stored. GSTDescription later matches this
                ' same text exactly, for example '5.00'.
                cboVat.Text = drSub("Vat").ToString()
                txtDisc.Text = Format(CDec(drSub("SplDisc").ToString()), "0.00")
                txtBatchToPrint.Text = drSub("BatchToPrint").ToString()
                cboC1.Text = drSub("C1").ToString()
                txtC2.Text = drSub("C2").ToString()
                txtC3.Text = drSub("C3").ToString()
                txtC4.Text = drSub("C4").ToString()
                txtC5.Text = drSub("C5").ToString()
                txtDisc1.Text = drSub("Disc1").ToString()
                txtDisc2.Text = drSub("Disc2").ToString()
                txtDisc3.Text = drSub("Disc3").ToString()
                Category = drSub("Category").ToString()
                HSNCode = drSub("HSNCode").ToString()
                Commodity = drSub("Commodity").ToString()
                Cess = drSub("Cess").ToString()
                CessOn = drSub("CessOn").ToString()
                CessValue = drSub("CessValue").ToString()
                Cess2 = drSub("Cess2").ToString()
                Cess2On = drSub("Cess2On").ToString()
                Cess2Value = drSub("Cess2Value").ToString()

                adpSub.Dispose()
                dsSub.Dispose()
            Else
                ' With no matching line, the entry fields are reset to empty or "0", just as after
                ' a save.
                ClearControlsSave()
                adpSub.Dispose()
                dsSub.Dispose()

            End If
        Catch ex As Exception
            ' Inside the Catch block, Err.Description holds the same message as ex.Message.
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
