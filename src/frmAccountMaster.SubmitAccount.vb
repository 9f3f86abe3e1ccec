Imports System.Data.OleDb
Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    Dim flagSubmit, flagInsert, flagUpdate As Boolean
    Dim BillingType As String

    Private Sub Submit()
        Try
            If flagInsert Then

                If (isidexist("select count(AccountName) from tblAccountMaster where  AccountName = '" & txtAcName.Text & "' ") = True) Then
                    MsgBox("Name is already exists.")
                    txtAcName.Focus()
                    Exit Sub
                End If

                AutoCode()
                strQuery = "insert into tblAccountMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,AccountNo,AccountCode,AccountName,Prefix,Type,NameToPrint,Proprietor,Partner,Groupp,Status,BillingOn,Station,SalesMan,CreditAllow,DlNo,TinNo,Cst,CashDisc,CreditDisc,Address1,Address2,City,Distric,State,StateCode,GSTIN,Pincode,RefrenceBy,History,ContactNo1,ContactNo2,ContactNo3,Faxno,Email,CreditDays,CreditLimit,LockingDays,BillsForLocking,Bank,Transport,VehicleNo,ContactNo,OpeningDate,AreaSl,Marzine,LastRate,ODr,OCr,C1,C2,DuesAdjust,BillingType,Aadhaar,PAN,GSTINDate) values( '" & UserId & "','" & UserName & "','','','" & txtAcNo.Text & "','" & txtCode.Text & "','" & txtAcName.Text & "','" & _
                                              txtPrefix.Text & "','" & cboType.Text & "','" & txtNameToPrint.Text & "','" & txtProprietor.Text & "','" & txtPartner.Text & "','" & cboGroup.Text & "','" & _
                                              cboStatus.Text & "','" & cboBillingOn.Text & "','" & cboStation.Text & "','" & cboSalesMan.Text & "','" & cboCreditAllow.Text & "','" & txtDLNo.Text & "','" & _
                                              txtTinNo.Text & "','" & txtCST.Text & "','" & txtCashDisc.Text & "','" & txtCreditDisc.Text & "','" & txtAddress1.Text & "','" & txtAddress2.Text & "','" & _
                                              cboCity.Text & "','" & txtDistric.Text & "','" & cboState.Text & "','" & txtStateCode.Text & "','" & txtGSTIN.Text & "','" & txtPinCode.Text & "','" & txtRefrenceBy.Text & "','" & _
                                              txtHistory.Text & "','" & txtMobileNo.Text & "','" & txtContact2.Text & "','" & txtContact3.Text & "','" & txtFaxNo.Text & "','" & txtEmail.Text & "','" & _
                                              txtCreditDays.Text & "','" & txtCreditLimit.Text & "','" & txtLockingDays.Text & "','" & txtBillsForLocking.Text & "','" & txtBank.Text & "','" & _
                                              txtTransport.Text & "','" & txtVehicleNo.Text & "','" & txtContactNo.Text & "','" & dtpOpDate.Text & "','" & txtAreaSl.Text & "','" & _
                                              txtMarzine.Text & "','" & txtLastRate.Text & "','" & txtODr.Text & "','" & txtOCr.Text & "','" & cboMode.Text & "','" & txtWages.Text & "','" & cboDuesAdjust.Text & "','" & BillingType & "','" & _
                                              txtAadhaar.Text & "','" & txtPAN.Text & "','" & dtpGSTINDate.Text & "')"
                getSQLResult(strQuery, False)
            ElseIf flagUpdate Then
                strQuery = "update tblAccountMaster set  UIdUpdate='" & UserId & "',UNameUpdate='" & UserName & "',AccountNo='" & txtAcNo.Text & _
                                                   "',AccountCode='" & txtCode.Text & "',AccountName='" & txtAcName.Text & "',Prefix='" & txtPrefix.Text & "',Type='" & cboType.Text & _
                                                   "',NameToPrint='" & txtNameToPrint.Text & "',Proprietor='" & txtProprietor.Text & "',Partner='" & txtPartner.Text & "',Groupp='" & cboGroup.Text & _
                                                   "',Status='" & cboStatus.Text & "',BillingOn='" & cboBillingOn.Text & "',Station='" & cboStation.Text & "',SalesMan='" & cboSalesMan.Text & "',CreditAllow='" & cboCreditAllow.Text & _
                                                   "',DlNo='" & txtDLNo.Text & "',TinNo='" & txtTinNo.Text & "',Cst='" & txtCST.Text & "',CashDisc='" & txtCashDisc.Text & "',CreditDisc='" & txtCreditDisc.Text & _
                                                   "',Address1='" & txtAddress1.Text & "',Address2='" & txtAddress2.Text & "',City='" & cboCity.Text & "',Distric='" & txtDistric.Text & "',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "',GSTIN='" & txtGSTIN.Text & "',Pincode='" & txtPinCode.Text & "',RefrenceBy='" & _
                                                   txtRefrenceBy.Text & "',History='" & txtHistory.Text & "',ContactNo1='" & txtMobileNo.Text & "',ContactNo2='" & txtContact2.Text & "',ContactNo3='" & txtContact3.Text & "',FaxNo='" & txtFaxNo.Text & "',Email='" & txtEmail.Text & _
                                                   "',CreditDays='" & txtCreditDays.Text & "',CreditLimit='" & txtCreditLimit.Text & "',LockingDays='" & txtLockingDays.Text & "',BillsForLocking='" & txtBillsForLocking.Text & "',Bank='" & txtBank.Text & "',Transport='" & txtTransport.Text & _
                                                   "',VehicleNo='" & txtVehicleNo.Text & "',ContactNo='" & txtContactNo.Text & "',OpeningDate='" & dtpOpDate.Text & "',AreaSl='" & txtAreaSl.Text & "',Marzine='" & txtMarzine.Text & "',LastRate='" & txtLastRate.Text & _
                                                   "',ODr='" & txtODr.Text & "',OCr='" & txtOCr.Text & "',C1='" & cboMode.Text & "',C2='" & txtWages.Text & "',DuesAdjust='" & cboDuesAdjust.Text & "',BillingType='" & BillingType & "',Aadhaar='" & _
                                                   txtAadhaar.Text & "',PAN='" & txtPAN.Text & "',GSTINDate='" & dtpGSTINDate.Text & "' where AccountNo='" & _
                                                   txtAcNo.Text & "' "
                getSQLResult(strQuery, False)

                getSQLResult("Update tblSalesDetails set Station='" & cboStation.Text & "'  where AccountNo='" & txtAcNo.Text & "'  ", False)
                getSQLResult("Update tblSalesDetails2 set Station='" & cboStation.Text & "'  where AccountNo='" & txtAcNo.Text & "'  ", False)
                getSQLResult("Update tblSalesDetails3 set Station='" & cboStation.Text & "'  where AccountNo='" & txtAcNo.Text & "'  ", False)

                getSQLResult("Update tblSalesMaster set AccountName='" & txtAcName.Text & "', Address='" & txtAddress1.Text & "', City='" & cboCity.Text & "', DL='" & txtDLNo.Text & "',DealerType='" & BillingType & "' where AccountNo='" & txtAcNo.Text & "'  ", False)
                getSQLResult("Update tblSalesMaster2 set AccountName='" & txtAcName.Text & "', Address='" & txtAddress1.Text & "', City='" & cboCity.Text & "',  DL='" & txtDLNo.Text & "',DealerType='" & BillingType & "' where AccountNo='" & txtAcNo.Text & "'  ", False)
                getSQLResult("Update tblPurchaseMaster set AccountName='" & txtAcName.Text & "', Address='" & txtAddress1.Text & "', City='" & cboCity.Text & "', DL='" & txtDLNo.Text & "',DealerType='" & BillingType & "' where AccountNo='" & txtAcNo.Text & "'  ", False)
                getSQLResult("Update tblCreditNoteMaster set AccountName='" & txtAcName.Text & "', Address='" & txtAddress1.Text & "',DealerType='" & BillingType & "'  where AccountNo='" & txtAcNo.Text & "'  ", False)
                getSQLResult("Update tblDebitNoteMaster set AccountName='" & txtAcName.Text & "', Address='" & txtAddress1.Text & "',DealerType='" & BillingType & "' where AccountNo='" & txtAcNo.Text & "'  ", False)
                getSQLResult("Update tblDuesMaster set AccountName='" & txtAcName.Text & "' where AccountNo='" & txtAcNo.Text & "' ", False)
                getSQLResult("Update tblCashBook set AcName='" & txtAcName.Text & "' where AcNo='" & txtAcNo.Text & "' ", False)
                getSQLResult("Update tblRetailSale set AccountName='" & txtAcName.Text & "', Address='" & txtAddress1.Text & "' where AccountNo='" & txtAcNo.Text & "' ", False)

                If txtGSTIN.Text <> "" Then
                    getSQLResult("Update tblSalesMaster set Tin='" & txtGSTIN.Text & "',ReturnType='b2b',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails set GSTIN='" & txtGSTIN.Text & "',ReturnType='b2b',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesMaster2 set Tin='" & txtGSTIN.Text & "',ReturnType='b2b',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails2 set GSTIN='" & txtGSTIN.Text & "',ReturnType='b2b',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesMaster3 set Tin='" & txtGSTIN.Text & "',ReturnType='b2b',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails3 set GSTIN='" & txtGSTIN.Text & "',ReturnType='b2b',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblPurchaseMaster set Tin='" & txtGSTIN.Text & "',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblCreditNoteMaster set Tin='" & txtGSTIN.Text & "',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblDebitNoteMaster set Tin='" & txtGSTIN.Text & "',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblCashBook set GSTIN='" & txtGSTIN.Text & "',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AcNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                Else
                    getSQLResult("Update tblSalesMaster set Tin='',ReturnType='b2cs',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails set GSTIN='',ReturnType='b2cs',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesMaster2 set Tin='',ReturnType='b2cs',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails2 set GSTIN='',ReturnType='b2cs',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesMaster3 set Tin='',ReturnType='b2cs',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblSalesDetails3 set GSTIN='',ReturnType='b2cs',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblPurchaseMaster set Tin='',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblCreditNoteMaster set Tin='',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblDebitNoteMaster set Tin='',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AccountNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                    getSQLResult("Update tblCashBook set GSTIN='',State='" & cboState.Text & "',StateCode='" & txtStateCode.Text & "' where AcNo='" & txtAcNo.Text & "' and Dated >=#01-Jul-17# ", False)
                End If
            End If
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            ReadOnlyPanel1(True)
            EnabledTruePanel1(False)
            If flagInsert Then
                If BackgroundMusic = "True" Then
                    Var1 = Application.StartupPath + "\Files\Audio\DataSave.mp3"
                    If System.IO.File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
                End If
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            ElseIf flagUpdate Then
                If BackgroundMusic = "True" Then
                    Var1 = Application.StartupPath + "\Files\Audio\DataUpdate.mp3"
                    If System.IO.File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
                End If
                lblMsg.Text = "Update Successfully."
                cmdNew.Focus()
            End If
            flagSubmit = False
            flagInsert = False
            flagUpdate = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
