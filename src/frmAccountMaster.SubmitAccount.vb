Imports System.Data.OleDb
Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mode flags shared across the form's partial files. CmdNew_Click sets flagInsert, GridClick
    ''' clears it, and Submit picks the insert or update branch from flagInsert and flagUpdate. All
    ''' three are cleared only after a run of Submit that raises no exception.
    ''' </summary>
    Dim flagSubmit, flagInsert, flagUpdate As Boolean
    ''' <summary>
    ''' Billing type sent with every save. It fills BillingType on the account row, and during an
    ''' update it also fills DealerType on the account's sales, purchase, credit-note and debit-note
    ''' masters.
    ''' </summary>
    Dim BillingType As String

    ''' <summary>
    ''' Saves the account shown on the form: it inserts when flagInsert is set, otherwise it updates
    ''' when flagUpdate is set. An update also rewrites the copies of the account's name, address,
    ''' station and GST details held in transaction tables, so existing documents match the master.
    ''' With neither flag set no SQL runs, but the form still returns to its read-only state.
    ''' </summary>
    Private Sub Submit()
        Try
            If flagInsert Then

                ' Only inserts check the name. When the lookup reports a match the sub exits
                ' before AutoCode, leaving flagInsert set and the form editable, so the user can
                ' change the name and save again.
                If (isidexist("select count(AccountName) from tblAccountMaster where  AccountName = ? ", txtAcName.Text) = True) Then
                    MsgBox("Name is already exists.")
                    txtAcName.Focus()
                    Exit Sub
                End If

                ' Runs before the values below are read from the form, so anything it writes into
                ' the form's fields is what gets stored.
                AutoCode()
                ' UNameUpdate and UNameDelete are written as empty literals, so the next
                ' placeholder after UIdNew and UNameNew is AccountNo. That leaves 57 ?
                ' placeholders for 59 columns.
                strQuery = "insert into tblAccountMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,AccountNo,AccountCode,AccountName,Prefix,Type,NameToPrint,Proprietor,Partner,Groupp,Status,BillingOn,Station,SalesMan,CreditAllow,DlNo,TinNo,Cst,CashDisc,CreditDisc,Address1,Address2,City,Distric,State,StateCode,GSTIN,Pincode,RefrenceBy,History,ContactNo1,ContactNo2,ContactNo3,Faxno,Email,CreditDays,CreditLimit,LockingDays,BillsForLocking,Bank,Transport,VehicleNo,ContactNo,OpeningDate,AreaSl,Marzine,LastRate,ODr,OCr,C1,C2,DuesAdjust,BillingType,Aadhaar,PAN,GSTINDate) values( ?,?,'','',?,?,?," & _
                                              "?,?,?,?,?,?," & _
                                              "?,?,?,?,?,?," & _
                                              "?,?,?,?,?,?," & _
                                              "?,?,?,?,?,?,?," & _
                                              "?,?,?,?,?,?," & _
                                              "?,?,?,?,?," & _
                                              "?,?,?,?,?," & _
                                              "?,?,?,?,?,?,?,?," & _
                                              "?,?,?)"
                ' The arguments after False line up one-to-one with the 57 placeholders in column
                ' order; for example cboMode.Text goes to C1 and txtWages.Text to C2. Adding or
                ' moving a column means putting its value at the same position in this list.
                getSQLResult(strQuery, False, UserId, UserName, txtAcNo.Text, txtCode.Text, txtAcName.Text, _
                             txtPrefix.Text, cboType.Text, txtNameToPrint.Text, txtProprietor.Text, txtPartner.Text, cboGroup.Text, _
                             cboStatus.Text, cboBillingOn.Text, cboStation.Text, cboSalesMan.Text, cboCreditAllow.Text, txtDLNo.Text, _
                             txtTinNo.Text, txtCST.Text, txtCashDisc.Text, txtCreditDisc.Text, txtAddress1.Text, txtAddress2.Text, _
                             cboCity.Text, txtDistric.Text, cboState.Text, txtStateCode.Text, txtGSTIN.Text, txtPinCode.Text, txtRefrenceBy.Text, _
                             txtHistory.Text, txtMobileNo.Text, txtContact2.Text, txtContact3.Text, txtFaxNo.Text, txtEmail.Text, _
                             txtCreditDays.Text, txtCreditLimit.Text, txtLockingDays.Text, txtBillsForLocking.Text, txtBank.Text, _
                             txtTransport.Text, txtVehicleNo.Text, txtContactNo.Text, dtpOpDate.Text, txtAreaSl.Text, _
                             txtMarzine.Text, txtLastRate.Text, txtODr.Text, txtOCr.Text, cboMode.Text, txtWages.Text, cboDuesAdjust.Text, BillingType, _
                             txtAadhaar.Text, txtPAN.Text, dtpGSTINDate.Text)
            ElseIf flagUpdate Then
                ' Sets 57 columns and keys on AccountNo through a 58th placeholder. UIdNew and
                ' UNameNew are not in the set list, so the creating user recorded by the insert is
                ' kept.
                strQuery = "update tblAccountMaster set  UIdUpdate=?,UNameUpdate=?,AccountNo=?" & _
                                                   ",AccountCode=?,AccountName=?,Prefix=?,Type=?" & _
                                                   ",NameToPrint=?,Proprietor=?,Partner=?,Groupp=?" & _
                                                   ",Status=?,BillingOn=?,Station=?,SalesMan=?,CreditAllow=?" & _
                                                   ",DlNo=?,TinNo=?,Cst=?,CashDisc=?,CreditDisc=?" & _
                                                   ",Address1=?,Address2=?,City=?,Distric=?,State=?,StateCode=?,GSTIN=?,Pincode=?,RefrenceBy=?" & _
                                                   ",History=?,ContactNo1=?,ContactNo2=?,ContactNo3=?,FaxNo=?,Email=?" & _
                                                   ",CreditDays=?,CreditLimit=?,LockingDays=?,BillsForLocking=?,Bank=?,Transport=?" & _
                                                   ",VehicleNo=?,ContactNo=?,OpeningDate=?,AreaSl=?,Marzine=?,LastRate=?" & _
                                                   ",ODr=?,OCr=?,C1=?,C2=?,DuesAdjust=?,BillingType=?,Aadhaar=?" & _
                                                   ",PAN=?,GSTINDate=? where AccountNo=? "
                ' txtAcNo.Text appears twice, as the AccountNo value and as the final where
                ' argument, so this statement never changes the account number itself.
                getSQLResult(strQuery, False, UserId, UserName, txtAcNo.Text, _
                             txtCode.Text, txtAcName.Text, txtPrefix.Text, cboType.Text, _
                             txtNameToPrint.Text, txtProprietor.Text, txtPartner.Text, cboGroup.Text, _
                             cboStatus.Text, cboBillingOn.Text, cboStation.Text, cboSalesMan.Text, cboCreditAllow.Text, _
                             txtDLNo.Text, txtTinNo.Text, txtCST.Text, txtCashDisc.Text, txtCreditDisc.Text, _
                             txtAddress1.Text, txtAddress2.Text, cboCity.Text, txtDistric.Text, cboState.Text, txtStateCode.Text, txtGSTIN.Text, txtPinCode.Text, _
                             txtRefrenceBy.Text, txtHistory.Text, txtMobileNo.Text, txtContact2.Text, txtContact3.Text, txtFaxNo.Text, txtEmail.Text, _
                             txtCreditDays.Text, txtCreditLimit.Text, txtLockingDays.Text, txtBillsForLocking.Text, txtBank.Text, txtTransport.Text, _
                             txtVehicleNo.Text, txtContactNo.Text, dtpOpDate.Text, txtAreaSl.Text, txtMarzine.Text, txtLastRate.Text, _
                             txtODr.Text, txtOCr.Text, cboMode.Text, txtWages.Text, cboDuesAdjust.Text, BillingType, _
                             txtAadhaar.Text, txtPAN.Text, dtpGSTINDate.Text, _
                             txtAcNo.Text)

                ' Station is copied to the three sales detail tables for every row of this
                ' account, whatever its date.
                getSQLResult("Update tblSalesDetails set Station=?  where AccountNo=?  ", False, cboStation.Text, txtAcNo.Text)
                getSQLResult("Update tblSalesDetails2 set Station=?  where AccountNo=?  ", False, cboStation.Text, txtAcNo.Text)
                getSQLResult("Update tblSalesDetails3 set Station=?  where AccountNo=?  ", False, cboStation.Text, txtAcNo.Text)

                ' Name, first address line, city, DL number and BillingType are pushed into each
                ' transaction master that keeps its own copy. The credit and debit note masters
                ' take only name, address and dealer type. The dues and cash book tables take only
                ' the name, and retail sale takes name and address.
                getSQLResult("Update tblSalesMaster set AccountName=?, Address=?, City=?, DL=?,DealerType=? where AccountNo=?  ", False, txtAcName.Text, txtAddress1.Text, cboCity.Text, txtDLNo.Text, BillingType, txtAcNo.Text)
                getSQLResult("Update tblSalesMaster2 set AccountName=?, Address=?, City=?,  DL=?,DealerType=? where AccountNo=?  ", False, txtAcName.Text, txtAddress1.Text, cboCity.Text, txtDLNo.Text, BillingType, txtAcNo.Text)
                getSQLResult("Update tblPurchaseMaster set AccountName=?, Address=?, City=?, DL=?,DealerType=? where AccountNo=?  ", False, txtAcName.Text, txtAddress1.Text, cboCity.Text, txtDLNo.Text, BillingType, txtAcNo.Text)
                getSQLResult("Update tblCreditNoteMaster set AccountName=?, Address=?,DealerType=?  where AccountNo=?  ", False, txtAcName.Text, txtAddress1.Text, BillingType, txtAcNo.Text)
                getSQLResult("Update tblDebitNoteMaster set AccountName=?, Address=?,DealerType=? where AccountNo=?  ", False, txtAcName.Text, txtAddress1.Text, BillingType, txtAcNo.Text)
                getSQLResult("Update tblDuesMaster set AccountName=? where AccountNo=? ", False, txtAcName.Text, txtAcNo.Text)
                getSQLResult("Update tblCashBook set AcName=? where AcNo=? ", False, txtAcName.Text, txtAcNo.Text)
                getSQLResult("Update tblRetailSale set AccountName=?, Address=? where AccountNo=? ", False, txtAcName.Text, txtAddress1.Text, txtAcNo.Text)

                ' A non-empty GSTIN stores the GSTIN on the account's rows dated on or after the
                ' cutoff literal in each where clause and marks sales rows 'b2b'. A blank GSTIN
                ' clears it and marks them 'b2cs'. In both cases, rows dated before the cutoff
                ' keep their old values.
                If txtGSTIN.Text <> "" Then
                    getSQLResult("Update tblSalesMaster set Tin=?,ReturnType='b2b',State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtGSTIN.Text, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblSalesDetails set GSTIN=?,ReturnType='b2b',StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtGSTIN.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblSalesMaster2 set Tin=?,ReturnType='b2b',State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtGSTIN.Text, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblSalesDetails2 set GSTIN=?,ReturnType='b2b',StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtGSTIN.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblSalesMaster3 set Tin=?,ReturnType='b2b',State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtGSTIN.Text, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblSalesDetails3 set GSTIN=?,ReturnType='b2b',StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtGSTIN.Text, txtStateCode.Text, txtAcNo.Text)
                    ' Purchase, note and cash book rows get the GSTIN, state and state code but no
                    ' ReturnType.
                    getSQLResult("Update tblPurchaseMaster set Tin=?,State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtGSTIN.Text, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblCreditNoteMaster set Tin=?,State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtGSTIN.Text, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblDebitNoteMaster set Tin=?,State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtGSTIN.Text, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblCashBook set GSTIN=?,State=?,StateCode=? where AcNo=? and Dated >=#01-Jul-17# ", False, txtGSTIN.Text, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                Else
                    ' With a blank GSTIN, the tax number columns are set to an empty string rather
                    ' than left alone, so removing a GSTIN from the account also removes it from
                    ' its later documents.
                    getSQLResult("Update tblSalesMaster set Tin='',ReturnType='b2cs',State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblSalesDetails set GSTIN='',ReturnType='b2cs',StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblSalesMaster2 set Tin='',ReturnType='b2cs',State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblSalesDetails2 set GSTIN='',ReturnType='b2cs',StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblSalesMaster3 set Tin='',ReturnType='b2cs',State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblSalesDetails3 set GSTIN='',ReturnType='b2cs',StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblPurchaseMaster set Tin='',State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblCreditNoteMaster set Tin='',State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblDebitNoteMaster set Tin='',State=?,StateCode=? where AccountNo=? and Dated >=#01-Jul-17# ", False, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                    getSQLResult("Update tblCashBook set GSTIN='',State=?,StateCode=? where AcNo=? and Dated >=#01-Jul-17# ", False, cboState.Text, txtStateCode.Text, txtAcNo.Text)
                End If
            End If
            ' Reached only when no statement above threw. The Catch skips this reset, leaving Save
            ' enabled and the flags set so the same save can be retried.
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            ' These two calls reverse the ones CmdNew_Click makes when editing starts.
            ReadOnlyPanel1(True)
            EnabledTruePanel1(False)
            If flagInsert Then
                ' The sound needs the BackgroundMusic setting to be the string "True" and the file
                ' to exist under Files\Audio in the startup path; a missing file is skipped
                ' without a message.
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
            ' Cleared last so the branches above can still tell an insert from an update when
            ' choosing the sound and message.
            flagSubmit = False
            flagInsert = False
            flagUpdate = False
        Catch ex As Exception
            ' Any failure is reported by its message only; this code does not undo statements that
            ' completed before it.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
