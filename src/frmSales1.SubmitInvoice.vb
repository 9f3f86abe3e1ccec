Imports Microsoft.Office.Interop
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the full-sale flags on tblStockMaster for the batches picked on the form. CurrQty is
    ''' read right after CurrentQtyBatchWiseNew runs, so that call stays first. Both updates match
    ''' on the batch number together with ProductId, so only that product's row for the batch is
    ''' touched.
    ''' </summary>
    Private Sub SaveFullSaleBatch()
        Try
            Dim sql As String

            CurrentQtyBatchWiseNew()
            ' Val turns the quantity text into a number before the test. An empty or "0" quantity
            ' gives 0 and sets Fullsale to 'Y', while "5" gives 5 and sets it back to 'N'.
            If Val(CurrQty) = "0" Then
                sql = "update tblStockMaster set Fullsale='Y' where BatchNo1= '" & cboBatchNo1.Text & "' and ProductId='" & ProductId & "'  "
                getSQLResult(sql, False)
            Else
                sql = "update tblStockMaster set Fullsale='N' where BatchNo1= '" & cboBatchNo1.Text & "' and ProductId='" & ProductId & "'  "
                getSQLResult(sql, False)
            End If
            ' The second batch is updated only when one is chosen. Its Fullsale2 flag is only ever
            ' set to 'Y' here and never reset, and no quantity check is made for it.
            If cboBatchNo2.Text <> "" Then
                sql = "update tblStockMaster set Fullsale2='Y' where BatchNo2= '" & cboBatchNo2.Text & "' and ProductId='" & ProductId & "'  "
                getSQLResult(sql, False)
            End If
        Catch ex As Exception
            ' Errors are shown in a message box and not rethrown, so the caller carries on after a
            ' failed update.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the customer's mobile number with the name from txtA1 and today's date, but only for a
    ''' new number of the right length.
    ''' </summary>
    Private Sub MobileNoSave()
        Try
            ' Only text exactly ten characters long is saved. Shorter or longer entries are
            ' skipped without a message.
            If txtA3.TextLength = "10" Then
                ' The count query guards against duplicates, so each mobile number gets at most
                ' one row in tblMobileNo.
                If Not isidexist("select count(MobileNo) from tblMobileNo where MobileNo = '" & txtA3.Text & "' ") Then
                    ' The date is formatted as day, abbreviated month name and two-digit year.
                    ' Var1 is a shared field, and Submit assigns its own value to it before using
                    ' it.
                    Var1 = Format(Today, "dd-MMM-yy")

                    strQuery = "insert into tblMobileNo(Dated,MobileNo,Name) values('" & Var1 & "','" & txtA3.Text & "','" & txtA1.Text & "')"
                    getSQLResult(strQuery, False)
                End If
            End If
        Catch ex As Exception
            ' Any failure is only reported, so a missing mobile row does not stop the caller.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the invoice header to tblSalesMaster, inserting it when the invoice number is new and
    ''' updating it otherwise. It then stamps the invoice date and return type on every
    ''' tblSalesdetails row with the same number. All values come from form controls and shared
    ''' fields, so those must be filled before this runs.
    ''' </summary>
    Private Sub Submit()
        Try
            Dim sqQ1 As String

            ' GST is compared as the text "True". An Interstate billing type gives the category
            ' "Registered", and any other type gives "Non Registered". When GST is not "True",
            ' InvCategory, InvType, InvStatus and DealerType keep their earlier values.
            If GST = "True" Then
                If BillingType = "Interstate" Then

                    InvCategory = "Registered"
                Else

                    InvCategory = "Non Registered"
                End If

                InvType = "Original"

                InvStatus = "Regular"
                DealerType = BillingType
            End If

            ' Var1 becomes the return type written to both tables. With no TinNo, a taxable amount
            ' of 300000 gives "b2cl", while 250000 or less gives "b2cs" because the test is
            ' strictly greater. Any TinNo gives an empty return type.
            If TinNo = "" Then
                If Val(txtVatOn.Text) > 250000 Then
                    Var1 = "b2cl"
                Else
                    Var1 = "b2cs"
                End If
            Else
                Var1 = ""
            End If

            ' Time1 holds the current time on a 12-hour clock with AM/PM. Only the insert path
            ' writes it.
            Time1 = Format(Now, "hh:mm tt")

            ' Capitalises the first letter of each word in the amount-in-words text before it is
            ' saved.
            InWords = StrConv(InWords, VbStrConv.ProperCase, 3)

            ' For these company natures, A5 is overwritten with the case total or the quantity
            ' total. For any other nature, A5 keeps whatever was typed.
            If CompanyNature = "FMCG Wholesale / Distributor" Then
                txtA5.Text = TotalCB
            ElseIf CompanyNature = "Textile Wholesale / Distributor" Or CompanyNature = "Mines" Then
                txtA5.Text = TotalQty
            End If

            ' The existence check on InvNo is the only thing that chooses between inserting a new
            ' header and updating the existing one.
            If Not isidexist("select count(InvNo) from tblSalesMaster where InvNo = '" & txtInvNo.Text & "' ") Then
                ' Columns and values are matched by position, so any column added to the list
                ' needs its value at the same place in the values list. New rows get Status
                ' 'Pending', empty UNameUpdate and UNameDelete, and the user in UIdNew and
                ' UNameNew.
                strQuery = "insert into tblSalesMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays " & _
                        ",Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt" & _
                        ",SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt" & _
                        ",AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5" & _
                        ",Type,CurrBal,DL,Tin,Time1,VATDescription,InvCategory,InvType,InvStatus,DealerType,State,StateCode,CessOnAmt,CessAmt,SchemeAmt,ReturnType,TotalCB,TotalQty, " & _
                        "Cess2OnAmt,Cess2Amt,GST1,GST2,GST3,GST4,GST5,GST6,IGST1,IGST2,IGST3,IGST4,IGST5,IGST6,IGSTTotal,CGST1,CGST2,CGST3,CGST4,CGST5,CGST6,CGSTTotal,SGST1,SGST2,SGST3,SGST4,SGST5,SGST6,SGSTTotal,GSTTotal1," & _
                        "GSTTotal2,GSTTotal3,GSTTotal4,GSTTotal5,GSTTotal6,GSTTotal,Branch,TCS,RSA, Registration, Loyalti, Exchange, Shield, Taflon, Remodling, PaidAccessories, FreeAccessories, DONo,DODate,DOStatus, Hypothecation,FinanceAmount, DOAmount, " & _
                        "DOPercentage, DOCommission, DOPayout, PolicyNo, PolicyDate, ValidOn,Insurance, Premium, OD, InsuranceCommission ,V1,V2,V3,V4,V5,V6,V7,V8,V9,V10,Status) values('" & UserId & "','" & UserName & "',''" & _
                        ",'','" & cboDetailsFrom.Text & "','" & cboSeries.Text & "','" & txtInvNo.Text & "','" & txtInvNo2.Text & "','" & DtpDate.Text & "','" & dtpDueDate.Text & "','" & cboMode.Text & "','" & txtPermitNo.Text & "'" & _
                        ",'" & txtLrNo.Text & "','" & txtLrDate.Text & "','" & txtTransport.Text & "','" & txtCases.Text & "','" & BillingOn & "','" & CreditAllow & "','" & CreditLimit & "','" & LockingDays & "'" & _
                        ",'" & Station & "','" & cboSalesMan.Text & "','" & txtA1.Text & "','" & txtA2.Text & "','" & txtA3.Text & "','" & txtA4.Text & "','" & txtA5.Text & "'" & _
                        ",'" & txtAccountNo.Text & "','" & cboAccountName.Text & "','" & txtAddress1.Text & "','" & City & "','" & txtItems.Text & "','" & txtRemarks.Text & "','" & txtTotal.Text & "'" & _
                        ",'" & txtCstOn.Text & "','" & txtCstAmount.Text & "','" & txtSurOn.Text & "','" & txtSurAmount.Text & "','" & txtExiceOn.Text & "','" & txtExiceAmount.Text & "'" & _
                        ",'" & txtVatOn.Text & "','" & txtVatAmount.Text & "','" & txtDiscPercent.Text & "','" & txtDiscOn.Text & "','" & txtDiscAmount.Text & "'" & _
                        ",'" & txtSplDiscOn.Text & "','" & txtSplDiscAmount.Text & "','" & cboLess.Text & "','" & txtLessAmount.Text & "','" & cboAdd.Text & "','" & txtAddAmount.Text & "'" & _
                        ",'" & RoundOff & "','" & ProfitAmount & "','" & txtPayableAmount.Text & "','" & InWords & "','" & VatOnAmt1 & "','" & VatAmt1 & "','" & VatOnAmt2 & "'" & _
                        ",'" & VatAmt2 & "','" & VatOnAmt3 & "','" & VatAmt3 & "','" & VatOnAmt4 & "','" & VatAmt4 & "','" & VatOnAmt5 & "','" & VatAmt5 & "'" & _
                        ",'" & [Type] & "','" & txtCurrentBalance.Text & "','" & DL & "','" & TinNo & "','" & Time1 & "','" & VATDescription & "','" & InvCategory & "','" & InvType & "','" & InvStatus & "','" & DealerType & "','" & State & "','" & StateCode & "','" & CessOnAmt & "','" & CessAmt & "','" & SchemeAmt & "','" & Var1 & "','" & TotalCB & "','" & TotalQty & "','" & Cess2OnAmt & "','" & Cess2Amt & "','" & GST1 & "','" & GST2 & "','" & GST3 & "','" & GST4 & "','" & GST5 & "','" & GST6 & "','" & IGST1 & "','" & IGST2 & "','" & IGST3 & "','" & IGST4 & "','" & IGST5 & "','" & IGST6 & "','" & IGSTTotal & "','" & CGST1 & "','" & CGST2 & "','" & CGST3 & "','" & CGST4 & "','" & CGST5 & "','" & CGST6 & "','" & CGSTTotal & "','" & SGST1 & "','" & SGST2 & "','" & SGST3 & "','" & SGST4 & "','" & SGST5 & "','" & SGST6 & "','" & SGSTTotal & "','" & GSTTotal1 & "','" & GSTTotal2 & "','" & GSTTotal3 & "','" & GSTTotal4 & "','" & GSTTotal5 & "','" & GSTTotal6 & "','" & GSTTotal & "','" & cboBranch.Text & "','" & txtTCS.Text & "','" & txtRSA.Text & "','" & txtRegistration.Text & "' ,'" & txtLoyalti.Text & "','" & txtExchange.Text & "','" & txtShield.Text & "','" & txtTaflon.Text & "','" & _
                        txtRemodling.Text & "','" & txtPaidAccessories.Text & "','" & txtFreeAccessories.Text & "','" & txtDONo.Text & "','" & dtpDODate.Text & "','" & DOStatus & "','" & cboHypothecation.Text & "','" & txtFinanceAmount.Text & "','" & txtDOAmount.Text & "','" & txtDOPercentage.Text & "','" & txtDOCommission.Text & "','" & txtDOPayoutValue.Text & "','" & txtPolicyNo.Text & "','" & dtpPolicyDate.Text & "','" & dtpValidOn.Text & "','" & cboInsurance.Text & "','" & txtPremium.Text & "','" & txtOD.Text & "','" & txtInsuranceCommission.Text & "','" & V1 & "','" & V2 & "','" & V3 & "','" & V4 & "','" & V5 & "','" & V6 & "','" & V7 & "','" & V8 & "','" & V9 & "','" & V10 & "','Pending')"
                getSQLResult(strQuery, False)
            Else
                ' The update changes the tax, amount and party fields but leaves DetailsFrom,
                ' Type, CurrBal, Time1, the invoice category fields, DOStatus, Status and the
                ' creating user as they were first inserted. UIdUpdate and UNameUpdate record the
                ' current user.
                strQuery = "update tblSalesMaster set UIdUpdate='" & UserId & "',UNameUpdate='" & UserName & "',Series='" & cboSeries.Text & "',InvNo='" & txtInvNo.Text & "',InvNo2='" & txtInvNo2.Text & "',Dated='" & DtpDate.Text & "',DueDate='" & dtpDueDate.Text & "',InvMode='" & cboMode.Text & "',PermitNo='" & txtPermitNo.Text & "'" & _
                        ",LrNo='" & txtLrNo.Text & "',LrDate='" & txtLrDate.Text & "',Transport='" & txtTransport.Text & "',Cases='" & txtCases.Text & "',BillingOn='" & BillingOn & "',CreditAllow='" & CreditAllow & "',CreditLimit='" & CreditLimit & "',LockingDays='" & LockingDays & "',Station='" & _
                        Station & "',SalesMan='" & cboSalesMan.Text & "',A1='" & txtA1.Text & "',A2='" & txtA2.Text & "',A3='" & txtA3.Text & "',A4='" & txtA4.Text & "',A5='" & txtA5.Text & "',AccountNo='" & txtAccountNo.Text & "',AccountName='" & cboAccountName.Text & "'" & _
                        ",Address='" & txtAddress1.Text & "',City='" & City & "',Items='" & txtItems.Text & "',Remarks='" & txtRemarks.Text & "',Total='" & txtTotal.Text & "',CstOnAmt='" & txtCstOn.Text & "',CstAmt='" & txtCstAmount.Text & "',SurchargeOnAmt='" & txtSurOn.Text & "'" & _
                        ",SurchargeAmt='" & txtSurAmount.Text & "',ExiceOnAmt='" & txtExiceOn.Text & "',ExiceAmt='" & txtExiceAmount.Text & "',VatOnAmt='" & txtVatOn.Text & "',VatAmt='" & txtVatAmount.Text & "',CustomerDisc='" & txtDiscPercent.Text & "',DiscOnAmt='" & txtDiscOn.Text & "'" & _
                        ",DiscAmt='" & txtDiscAmount.Text & "',SplDiscOnAmt='" & txtSplDiscOn.Text & "',SplDiscAmt='" & txtSplDiscAmount.Text & "',LessAny='" & cboLess.Text & "',LessAmt='" & txtLessAmount.Text & "',AddAny='" & cboAdd.Text & "',AddAmt='" & txtAddAmount.Text & "'" & _
                        ",RoundOff='" & RoundOff & "',ProfitAmount='" & ProfitAmount & "',PayableAmount='" & txtPayableAmount.Text & "',InWords='" & InWords & "',VatOnAmt1='" & VatOnAmt1 & "',VatAmt1='" & VatAmt1 & "',VatOnAmt2='" & VatOnAmt2 & "',VatAmt2='" & VatAmt2 & "',VatOnAmt3='" & VatOnAmt3 & "',VatAmt3='" & VatAmt3 & "',VatOnAmt4='" & VatOnAmt4 & "',VatAmt4='" & VatAmt4 & "',VatOnAmt5='" & VatOnAmt5 & "',VatAmt5='" & VatAmt5 & "',DL='" & DL & "',Tin='" & TinNo & "',VATDescription='" & VATDescription & "',State='" & State & "',StateCode='" & StateCode & "',CessOnAmt='" & CessOnAmt & "',CessAmt='" & CessAmt & "',SchemeAmt='" & SchemeAmt & "',ReturnType='" & Var1 & "',TotalCB='" & TotalCB & "',TotalQty='" & TotalQty & "'" & _
                        ",Cess2OnAmt='" & Cess2OnAmt & "',Cess2Amt='" & Cess2Amt & "',GST1='" & GST1 & "',GST2='" & GST2 & "',GST3='" & GST3 & "',GST4='" & GST4 & "',GST5='" & GST5 & "',GST6='" & GST6 & "',IGST1='" & IGST1 & "',IGST2='" & IGST2 & "',IGST3='" & IGST3 & "',IGST4='" & IGST4 & "',IGST5='" & IGST5 & "',IGST6='" & IGST6 & "'" & _
                        ",IGSTTotal='" & IGSTTotal & "',CGST1='" & CGST1 & "',CGST2='" & CGST2 & "',CGST3='" & CGST3 & "',CGST4='" & CGST4 & "',CGST5='" & CGST5 & "',CGST6='" & CGST6 & "',CGSTTotal='" & CGSTTotal & "',SGST1='" & SGST1 & "',SGST2='" & SGST2 & "',SGST3='" & SGST3 & "',SGST4='" & SGST4 & "',SGST5='" & SGST5 & "',SGST6='" & SGST6 & "'" & _
                        ",SGSTTotal='" & SGSTTotal & "',GSTTotal1='" & GSTTotal1 & "',GSTTotal2='" & GSTTotal2 & "',GSTTotal3='" & GSTTotal3 & "',GSTTotal4='" & GSTTotal4 & "',GSTTotal5='" & GSTTotal5 & "',GSTTotal6='" & GSTTotal6 & "',GSTTotal='" & GSTTotal & "' where InvNo='" & txtInvNo.Text & "'  "
                getSQLResult(strQuery, False)

                ' Before the second update, Panel4 is shown at a 10 by 10 size if it was hidden.
                If Not Panel4.Visible Then

                    Panel4.Size = New Point(10, 10)
                    Panel4.Visible = True
                End If

                ' The branch, vehicle, finance, insurance and V1 to V10 fields are written in a
                ' separate statement against the same InvNo. So on the update path these columns
                ' change even if the first statement changed nothing.
                strQuery = "update tblSalesMaster set  Branch='" & cboBranch.Text & "', TCS='" & txtTCS.Text & "', RSA='" & txtRSA.Text & "', Registration='" & txtRegistration.Text & "', Loyalti='" & txtLoyalti.Text & "', Exchange='" & txtExchange.Text & "', Shield='" & txtShield.Text & "', Taflon='" & txtTaflon.Text & "', Remodling='" & txtRemodling.Text & _
                        "', PaidAccessories='" & txtPaidAccessories.Text & "', FreeAccessories='" & txtFreeAccessories.Text & "', DONo='" & txtDONo.Text & "',DODate='" & dtpDODate.Text & "', Hypothecation='" & cboHypothecation.Text & "',FinanceAmount='" & txtFinanceAmount.Text & "', DOAmount='" & txtDOAmount.Text & "', DOPercentage='" & txtDOPercentage.Text & "', DOCommission='" & txtDOCommission.Text & "', DOPayout='" & txtDOPayoutValue.Text & "', PolicyNo='" & txtPolicyNo.Text & "', PolicyDate='" & dtpPolicyDate.Text & "', ValidOn='" & dtpValidOn.Text & "', Insurance='" & cboInsurance.Text & "', Premium='" & txtPremium.Text & "', OD='" & txtOD.Text & "', InsuranceCommission='" & txtInsuranceCommission.Text & "',V1='" & V1 & "',V2='" & V2 & "',V3='" & V3 & "',V4='" & V4 & "',V5='" & V5 & "',V6='" & V6 & "',V7='" & V7 & "',V8='" & V8 & "',V9='" & V9 & "',V10='" & V10 & "' where InvNo='" & txtInvNo.Text & "'  "
                getSQLResult(strQuery, False)
                ' After the second update the panel is hidden and set to 885 by 452. This happens
                ' whether or not it was visible before Submit ran.
                If Panel4.Visible Then
                    Panel4.Visible = False
                    Panel4.Size = New Point(885, 452)
                End If
            End If

            ' This runs on both the insert and update paths. Dated is written inside # delimiters
            ' as a date literal, unlike the quoted dates in the header statements.
            sqQ1 = "Update tblSalesdetails set Dated=#" & DtpDate.Text & "#,ReturnType='" & Var1 & "' where InvNo='" & txtInvNo.Text & "'"
            getSQLResult(sqQ1, False)

        Catch ex As Exception
            ' Errors are only shown. Statements that already ran stay applied, so a failure after
            ' the header insert leaves the header saved without the detail rows being restamped.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
