Imports System.Data.OleDb
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the form's debit note header to tblDebitNoteMaster. It inserts a row when no row has
    ''' txtInvNo's number and updates the row with that number otherwise. Arguments are matched to
    ''' the ? marks purely by position, so a column added to either statement needs its value at the
    ''' same place in the argument list. A database error is shown in a message box and nothing
    ''' further happens.
    ''' </summary>
    Private Sub Submit()
        Try
            ' GST and BillingType are compared as strings. With GST "True", a billing type of
            ' "Interstate" gives InvCategory "Registered" and any other value gives "Non
            ' Registered", and InvType, InvStatus and DealerType are set alongside. With any other
            ' GST value these four keep whatever they held before.
            If GST = "True" Then
                If BillingType = "Interstate" Then
                    InvCategory = "Registered"
                Else : InvCategory = "Non Registered"
                End If
                InvType = "Original"
                InvStatus = "Regular"
                DealerType = BillingType
            End If
            ' The "hh:mm tt" format gives a 12-hour clock, so 14:05 is stored as "02:05 PM".
            Time1 = Format(Now, "hh:mm tt")
            ' Proper casing capitalises each word of the amount text, e.g. "one hundred only"
            ' becomes "One Hundred Only".
            InWords = StrConv(InWords, VbStrConv.ProperCase, 3)
            ' The existence check chooses insert or update. RecordExists is True only when the
            ' count in its first cell is above zero, so a new number inserts and a known one
            ' updates.
            If RecordExists("select count(InvNo) from tblDebitNoteMaster where InvNo = ?", txtInvNo.Text) = False Then
                ' The insert writes literal empty strings for UNameUpdate and UNameDelete, so the
                ' values run UserId, UserName and then continue from DetailsFrom. Only this
                ' statement stores DetailsFrom, CurrBal, Time1, InvCategory, InvType, InvStatus
                ' and DealerType. The GST fields and time set above are therefore written only
                ' when the note is first saved.
                ExecuteWithParameters("insert into tblDebitNoteMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays ,Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL,Tin,Time1,VATDescription,InvCategory,InvType,InvStatus,DealerType,State,StateCode,CessOnAmt,CessAmt,SchemeAmt,TotalCB,TotalQty, Cess2OnAmt,Cess2Amt,GST1,GST2,GST3,GST4,GST5,GST6,IGST1,IGST2,IGST3,IGST4,IGST5,IGST6,IGSTTotal,CGST1,CGST2,CGST3,CGST4,CGST5,CGST6,CGSTTotal,SGST1,SGST2,SGST3,SGST4,SGST5,SGST6,SGSTTotal,GSTTotal1,GSTTotal2,GSTTotal3,GSTTotal4,GSTTotal5,GSTTotal6,GSTTotal) values(?,?,'','',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", _
                        UserId, UserName, cboDetailsFrom.Text, cboSeries.Text, txtInvNo.Text, txtInvNo2.Text, DtpDate.Text, dtpDueDate.Text,  _
                        cboMode.Text, txtPermitNo.Text, txtLrNo.Text, txtLrDate.Text, txtTransport.Text, txtCases.Text, BillingOn, CreditAllow,  _
                        CreditLimit, LockingDays, Station, cboSalesMan.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtA4.Text,  _
                        txtA5.Text, txtAccountNo.Text, cboAccountName.Text, txtAddress1.Text, City, txtItems.Text, txtRemarks.Text, txtTotal.Text,  _
                        txtCstOn.Text, txtCstAmount.Text, txtSurOn.Text, txtSurAmount.Text, txtExiceOn.Text, txtExiceAmount.Text, txtVatOn.Text, txtVatAmount.Text,  _
                        txtDiscPercent.Text, txtDiscOn.Text, txtDiscAmount.Text, txtSplDiscOn.Text, txtSplDiscAmount.Text, txtLess.Text, txtLessAmount.Text, txtAdd.Text,  _
                        txtAddAmount.Text, RoundOff, ProfitAmount, txtPayableAmount.Text, InWords, VatOnAmt1, VatAmt1, VatOnAmt2,  _
                        VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, Type,  _
                        txtCurrentBalance.Text, DL, TinNo, Time1, VATDescription, InvCategory, InvType, InvStatus,  _
                        DealerType, State, StateCode, CessOnAmt, CessAmt, SchemeAmt, TotalCB, TotalQty,  _
                        Cess2OnAmt, Cess2Amt, GST1, GST2, GST3, GST4, GST5, GST6,  _
                        IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, CGST1,  _
                        CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, SGST2,  _
                        SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, GSTTotal3,  _
                        GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal)
            Else
                ' The update sets UIdUpdate and UNameUpdate from the current user and leaves the
                ' creating user's columns as they are. txtInvNo.Text appears twice: once as the
                ' new InvNo value and once, last, for the where clause. The final argument must
                ' stay the key.
                ExecuteWithParameters("update tblDebitNoteMaster set UIdUpdate=?,UNameUpdate=?,Series=?,InvNo=?,InvNo2=?,Dated=?,DueDate=?,InvMode=?,PermitNo=?,LrNo=?,LrDate=?,Transport=?,Cases=?,BillingOn=?,CreditAllow=?,CreditLimit=?,LockingDays=?,Station=?,SalesMan=?,A1=?,A2=?,A3=?,A4=?,A5=?,AccountNo=?,AccountName=?,Address=?,City=?,Items=?,Remarks=?,Total=?,CstOnAmt=?,CstAmt=?,SurchargeOnAmt=?,SurchargeAmt=?,ExiceOnAmt=?,ExiceAmt=?,VatOnAmt=?,VatAmt=?,CustomerDisc=?,DiscOnAmt=?,DiscAmt=?,SplDiscOnAmt=?,SplDiscAmt=?,LessAny=?,LessAmt=?,AddAny=?,AddAmt=?,RoundOff=?,ProfitAmount=?,PayableAmount=?,InWords=?,VatOnAmt1=?,VatAmt1=?,VatOnAmt2=?,VatAmt2=?,VatOnAmt3=?,VatAmt3=?,VatOnAmt4=?,VatAmt4=?,VatOnAmt5=?,VatAmt5=?,Type=?,DL=?,Tin=?,VATDescription=?,State=?,StateCode=?,CessOnAmt=?,CessAmt=?,SchemeAmt=?,TotalCB=?,TotalQty=?,Cess2OnAmt=?,Cess2Amt=?,GST1=?,GST2=?,GST3=?,GST4=?,GST5=?,GST6=?,IGST1=?,IGST2=?,IGST3=?,IGST4=?,IGST5=?,IGST6=?,IGSTTotal=?,CGST1=?,CGST2=?,CGST3=?,CGST4=?,CGST5=?,CGST6=?,CGSTTotal=?,SGST1=?,SGST2=?,SGST3=?,SGST4=?,SGST5=?,SGST6=?,SGSTTotal=?,GSTTotal1=?,GSTTotal2=?,GSTTotal3=?,GSTTotal4=?,GSTTotal5=?,GSTTotal6=?,GSTTotal=? where InvNo=?", _
                        UserId, UserName, cboSeries.Text, txtInvNo.Text, txtInvNo2.Text, DtpDate.Text, dtpDueDate.Text, cboMode.Text,  _
                        txtPermitNo.Text, txtLrNo.Text, txtLrDate.Text, txtTransport.Text, txtCases.Text, BillingOn, CreditAllow, CreditLimit,  _
                        LockingDays, Station, cboSalesMan.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtA4.Text, txtA5.Text,  _
                        txtAccountNo.Text, cboAccountName.Text, txtAddress1.Text, City, txtItems.Text, txtRemarks.Text, txtTotal.Text, txtCstOn.Text,  _
                        txtCstAmount.Text, txtSurOn.Text, txtSurAmount.Text, txtExiceOn.Text, txtExiceAmount.Text, txtVatOn.Text, txtVatAmount.Text, txtDiscPercent.Text,  _
                        txtDiscOn.Text, txtDiscAmount.Text, txtSplDiscOn.Text, txtSplDiscAmount.Text, txtLess.Text, txtLessAmount.Text, txtAdd.Text, txtAddAmount.Text,  _
                        RoundOff, ProfitAmount, txtPayableAmount.Text, InWords, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2,  _
                        VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, Type, DL,  _
                        TinNo, VATDescription, State, StateCode, CessOnAmt, CessAmt, SchemeAmt, TotalCB,  _
                        TotalQty, Cess2OnAmt, Cess2Amt, GST1, GST2, GST3, GST4, GST5,  _
                        GST6, IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal,  _
                        CGST1, CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1,  _
                        SGST2, SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2,  _
                        GSTTotal3, GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal, txtInvNo.Text)
            End If
        Catch ex As Exception
            ' Any exception from either statement lands here, and the note is left as the database
            ' had it before the failing command.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the current debit note as deleted instead of removing rows. The master row gets
    ''' DeleteMode 'Y' plus a timestamp, then each detail row with the same InvNo gets DeleteMode
    ''' 'Y'. The rows stay in both tables.
    ''' </summary>
    Private Sub DeleteMode()
        Try
            Dim DateTime1$
            Dim result As DialogResult
            ' The confirmation appears only when DeleteAlert is the string "True"; with any other
            ' value the note is marked at once.
            If DeleteAlert = "True" Then
                result = MessageBox.Show("Do you want to delete the record ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.No Then : Exit Sub : End If
            End If
            ' DateTime1 is a String because of the $ suffix, so Now is stored in its text form
            ' under the current culture's date format.
            DateTime1 = Now
            ' The master and detail updates are separate commands. An exception from either is
            ' shown by the Catch and ends the method.
            ExecuteWithParameters("Update tblDebitNoteMaster set DeleteMode='Y',DateTime1=? where InvNo=?", DateTime1, txtInvNo.Text)
            ExecuteWithParameters("Update tblDebitNoteDetails set DeleteMode='Y' where InvNo=?", txtInvNo.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one detail line, the first row that strsql returns, into the item-entry controls and
    ''' the form's item fields, with values bound to strsql's ? marks. When no row matches,
    ''' ClearControlsSave resets the entry area instead.
    ''' </summary>
    Private Sub loadindividualSave(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim dsSub As New DataSet
            dsSub.Clear()
            Dim adpSub As New OleDbDataAdapter(strsql, conSoft)
            AddParameters(adpSub.SelectCommand, values)
            adpSub.Fill(dsSub, "tblDebitNoteDetails")
            If dsSub.Tables("tblDebitNoteDetails").Rows.Count > 0 Then
                Dim drSub As DataRow = dsSub.Tables("tblDebitNoteDetails").Rows(0)

                ' Sl takes the raw column value, unlike the fields below, which go through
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
                ' Money columns pass through CDec and Format "0.00", so a stored 12.5 shows as
                ' "12.50". A null column gives "" from ToString and CDec then throws. The Catch
                ' shows the error, and every field after that point keeps its previous value.
                txtMrp.Text = Format(CDec(drSub("Mrp").ToString()), "0.00")
                txtRate.Text = Format(CDec(drSub("Rate").ToString()), "0.00")
                txtQty.Text = drSub("Qty").ToString()
                txtFree.Text = drSub("Free").ToString()
                txtRpl.Text = drSub("Rpl").ToString()
                RackNo = drSub("RackNo").ToString()
                txtSize1.Text = drSub("Size1").ToString()
                txtSize2.Text = drSub("Size2").ToString()
                CbPack = drSub("CbPack").ToString()
                txtCB.Text = drSub("CB").ToString()
                Highlight = drSub("Highlight").ToString()
                txtBonus1.Text = drSub("Bonus1").ToString()
                txtBonus2.Text = drSub("Bonus2").ToString()
                txtSchemeDisc.Text = Format(CDec(drSub("SchemeDisc").ToString()), "0.00")
                txtAmount.Text = Format(CDec(drSub("Amount").ToString()), "0.00")
                cboGodown.Text = drSub("Godown").ToString()
                txtCst.Text = Format(CDec(drSub("Cst").ToString()), "0.00")
                txtSurcharge.Text = Format(CDec(drSub("Surcharge").ToString()), "0.00")
                txtExice.Text = Format(CDec(drSub("Exice").ToString()), "0.00")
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
                ' With no matching line, ClearControlsSave runs in place of the field-by-field
                ' load.
                ClearControlsSave()
                adpSub.Dispose()
                dsSub.Dispose()

            End If
        Catch ex As Exception
            ' Err.Description reports the same exception that the Catch received.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first master row that strsql returns into the header controls and form fields, or
    ''' blanks them when none matches. On the blank path txtInvNo, txtInvNo2, the two dates, the
    ''' permit number, BillingOn and the credit fields are not touched. cboSalesMan is cleared there
    ''' but is not loaded on the found path.
    ''' </summary>
    Private Sub loadindividualSubmit(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim myData As OleDbDataAdapter
            Dim myDataSet As DataSet
            Dim dt As DataRow
            myDataSet = New DataSet
            myDataSet.Clear()
            myData = New OleDbDataAdapter(strsql, conSoft)
            AddParameters(myData.SelectCommand, values)
            myData.Fill(myDataSet, "tblDebitNoteMaster")
            If myDataSet.Tables("tblDebitNoteMaster").Rows.Count > 0 Then
                dt = myDataSet.Tables("tblDebitNoteMaster").Rows(0)
                cboSeries.Text = dt.Item("Series").ToString()
                txtInvNo.Text = dt.Item("InvNo").ToString()
                txtInvNo2.Text = dt.Item("InvNo2").ToString()
                Type = dt.Item("Type").ToString()
                DL = dt.Item("DL").ToString()
                cboMode.Text = dt.Item("InvMode").ToString()
                DtpDate.Text = dt.Item("Dated").ToString()
                txtPermitNo.Text = dt.Item("PermitNo").ToString()
                dtpDueDate.Text = dt.Item("DueDate").ToString()
                txtLrNo.Text = dt.Item("LrNo").ToString()
                txtLrDate.Text = dt.Item("LrDate").ToString()
                txtTransport.Text = dt.Item("Transport").ToString()
                txtCases.Text = dt.Item("Cases").ToString()
                BillingOn = dt.Item("BillingOn").ToString()
                CreditAllow = dt.Item("CreditAllow").ToString()
                ' CreditLimit and LockingDays use CInt on the raw value, so a null column throws
                ' here and the rest of the header is not loaded.
                CreditLimit = CInt(dt.Item("CreditLimit"))
                LockingDays = CInt(dt.Item("LockingDays"))
                Station = dt.Item("Station").ToString()
                City = dt.Item("City").ToString()
                txtA1.Text = dt.Item("A1").ToString()
                txtA2.Text = dt.Item("A2").ToString()
                txtA3.Text = dt.Item("A3").ToString()
                txtA4.Text = dt.Item("A4").ToString()
                txtA5.Text = dt.Item("A5").ToString()
                txtAccountNo.Text = dt.Item("AccountNo").ToString()
                cboAccountName.Text = dt.Item("AccountName").ToString()
                txtAddress1.Text = dt.Item("Address").ToString()
                txtItems.Text = dt.Item("Items").ToString()
                txtRemarks.Text = dt.Item("Remarks").ToString()
                txtTotal.Text = dt.Item("Total").ToString()
                txtCstOn.Text = dt.Item("CstOnAmt").ToString()
                txtCstAmount.Text = dt.Item("CstAmt").ToString()
                txtSurOn.Text = dt.Item("SurchargeOnAmt").ToString()
                txtSurAmount.Text = dt.Item("SurchargeAmt").ToString()
                txtExiceOn.Text = dt.Item("ExiceOnAmt").ToString()
                txtExiceAmount.Text = dt.Item("ExiceAmt").ToString()
                txtVatOn.Text = dt.Item("VatOnAmt").ToString()
                txtVatAmount.Text = dt.Item("VatAmt").ToString()
                txtDiscPercent.Text = dt.Item("CustomerDisc").ToString()
                txtDiscOn.Text = dt.Item("DiscOnAmt").ToString()
                txtDiscAmount.Text = dt.Item("DiscAmt").ToString()
                txtSplDiscOn.Text = dt.Item("SplDiscOnAmt").ToString()
                txtSplDiscAmount.Text = dt.Item("SplDiscAmt").ToString()
                txtLess.Text = dt.Item("LessAny").ToString()
                txtLessAmount.Text = dt.Item("LessAmt").ToString()
                txtAdd.Text = dt.Item("AddAny").ToString()
                txtAddAmount.Text = dt.Item("AddAmt").ToString()
                txtPayableAmount.Text = dt.Item("PayableAmount").ToString()
                InvCategory = dt.Item("InvCategory").ToString()
                InvType = dt.Item("InvType").ToString()
                InvStatus = dt.Item("InvStatus").ToString()
                DealerType = dt.Item("DealerType").ToString()
                ' BillingType is restored from the saved DealerType, which Submit took from
                ' BillingType on insert. A reloaded GST note therefore takes the same Interstate
                ' branch when saved again.
                BillingType = dt.Item("DealerType").ToString()
                State = dt.Item("State").ToString()
                StateCode = dt.Item("StateCode").ToString()
                CessOnAmt = dt.Item("CessOnAmt").ToString()
                CessAmt = dt.Item("CessAmt").ToString()
                Cess2OnAmt = dt.Item("Cess2OnAmt").ToString()
                Cess2Amt = dt.Item("Cess2Amt").ToString()
                myData.Dispose()
                myDataSet.Dispose()
            Else
                ' No master row has this number. The header is blanked so that no value from the
                ' previously shown note carries over.
                Type = ""
                DL = ""
                cboSeries.Text = ""
                cboMode.Text = ""
                txtLrNo.Text = ""
                txtLrDate.Text = ""
                txtTransport.Text = ""
                txtCases.Text = ""
                Station = ""
                City = ""
                txtA1.Text = ""
                txtA2.Text = ""
                txtA3.Text = ""
                txtA4.Text = ""
                txtA5.Text = ""
                cboSalesMan.Text = ""
                txtAccountNo.Text = ""
                cboAccountName.Text = ""
                txtAddress1.Text = ""
                txtItems.Text = ""
                txtRemarks.Text = ""
                txtTotal.Text = ""
                txtCstOn.Text = ""
                txtCstAmount.Text = ""
                txtSurOn.Text = ""
                txtSurAmount.Text = ""
                txtExiceOn.Text = ""
                txtExiceAmount.Text = ""
                txtVatOn.Text = ""
                txtVatAmount.Text = ""
                txtDiscPercent.Text = ""
                txtDiscOn.Text = ""
                txtDiscAmount.Text = ""
                txtSplDiscOn.Text = ""
                txtSplDiscAmount.Text = ""
                txtLess.Text = ""
                txtLessAmount.Text = ""
                txtAdd.Text = ""
                txtAddAmount.Text = ""
                ProfitAmount = ""
                txtPayableAmount.Text = ""
                InvCategory = ""
                InvType = ""
                InvStatus = ""
                DealerType = ""
                BillingType = ""
                State = ""
                StateCode = ""
                ' The cess amounts reset to "0.00" rather than to empty, unlike the other fields.
                CessOnAmt = "0.00"
                CessAmt = "0.00"
                Cess2OnAmt = "0.00"
                Cess2Amt = "0.00"
                myData.Dispose()
                myDataSet.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the note's detail lines in gridDetails, newest Sl first. The batch and C1 column
    ''' headers take the label captions, so the grid uses the same names as the entry fields. With
    ''' SalesGridBatch "True" there are 11 columns and 11 widths. Without the batch column there are
    ''' 10 of each, and the product name gets the freed width (265 = 180 + 85).
    ''' </summary>
    Private Sub fillgrid()
        Dim iWidth() As Integer
        Try
            If SalesGridBatch = "True" Then
                strQuery = "select Sl, ProductName,BatchNo1 as [" & lblBatchNo.Text & "],MRP ,Rate ,Qty,Free,SplDisc as [Disc] ,Amount,VATMark as [GST],C1 as [" & lblC1.Text & "] from tblDebitNoteDetails where InvNo = ? order by sl desc"
                ' txtInvNo.Text fills the single ? mark, so only lines of the note on screen are
                ' listed.
                mytable = ParamTable(conSoft, strQuery, txtInvNo.Text)
                Me.gridDetails.DataSource = mytable
                iWidth = New Integer() {35, 180, 85, 100, 100, 80, 60, 70, 110, 60, 100}
                SetGridColWidth(mytable, Me.gridDetails, iWidth, "Kiran")
                Me.gridDetails.ReadOnly = True
            Else
                strQuery = "select Sl, ProductName,MRP ,Rate ,Qty,Free,SplDisc as [Disc] ,Amount,VATMark as [GST],C1 as [" & lblC1.Text & "] from tblDebitNoteDetails where InvNo = ? order by sl desc"
                mytable = ParamTable(conSoft, strQuery, txtInvNo.Text)
                Me.gridDetails.DataSource = mytable
                iWidth = New Integer() {35, 265, 100, 100, 80, 60, 70, 110, 60, 100}
                SetGridColWidth(mytable, Me.gridDetails, iWidth, "Kiran")
                Me.gridDetails.ReadOnly = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists this account's earlier debit note lines for the current product in
    ''' gridLastSaleDetails, latest date first, and brings that grid in front of the purchase grid.
    ''' CancelButton is pointed at cmdExitPrint so that Escape reaches that button while the grid is
    ''' up.
    ''' </summary>
    Private Sub fillLastSalesF2()
        Dim iWidth() As Integer
        Try
            ' The ? marks take txtAccountNo.Text and ProductId in that order.
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblDebitNoteDetails where (AccountNo=? and ProductId = ?) order by Dated desc"
            mytable = ParamTable(conSoft, strQuery, txtAccountNo.Text, ProductId)
            Me.gridLastSaleDetails.DataSource = mytable
            iWidth = New Integer() {90, 90, 100, 100, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastSaleDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = True
            Me.gridLastPurDetails.Visible = False
            Me.gridLastSaleDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same display as fillLastSalesF2, but it reads tblLS over the second connection conSoft1,
    ''' where the column is already named Disc.
    ''' </summary>
    Private Sub fillLastSalesF3()
        Dim iWidth() As Integer
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where AccountNo=? and ProductId = ?  order by Dated desc"
            mytable = ParamTable(conSoft1, strQuery, txtAccountNo.Text, ProductId)
            Me.gridLastSaleDetails.DataSource = mytable
            iWidth = New Integer() {90, 90, 100, 100, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastSaleDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = True
            Me.gridLastPurDetails.Visible = False
            Me.gridLastSaleDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' As fillLastSalesF2 without the account filter, so lines for this product from every account
    ''' are listed.
    ''' </summary>
    Private Sub fillLastSalesF4()
        Dim iWidth() As Integer
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblDebitNoteDetails where  ProductId = ? order by Dated desc"
            mytable = ParamTable(conSoft, strQuery, ProductId)
            Me.gridLastSaleDetails.DataSource = mytable
            iWidth = New Integer() {90, 90, 100, 100, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastSaleDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = True
            Me.gridLastPurDetails.Visible = False
            Me.gridLastSaleDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' As fillLastSalesF3 without the account filter, reading tblLS on conSoft1 for every account.
    ''' </summary>
    Private Sub fillLastSalesF5()
        Dim iWidth() As Integer
        Try
            strQuery = "select InvNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where   ProductId = ?  order by Dated desc"
            mytable = ParamTable(conSoft1, strQuery, ProductId)
            Me.gridLastSaleDetails.DataSource = mytable
            iWidth = New Integer() {90, 90, 100, 100, 80, 80, 70, 70, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastSaleDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = True
            Me.gridLastPurDetails.Visible = False
            Me.gridLastSaleDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows purchase lines for the current product from tblPurchaseDetails in gridLastPurDetails,
    ''' latest date first, and hides the sales grid. The 12 widths match the 12 selected columns.
    ''' </summary>
    Private Sub fillLastPurchaseF7()
        Dim iWidth() As Integer
        Try
            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblPurchaseDetails where ProductId = ? Order by Dated  desc"
            mytable = ParamTable(conSoft, strQuery, ProductId)
            Me.gridLastPurDetails.DataSource = mytable
            iWidth = New Integer() {100, 80, 80, 100, 100, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastPurDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = False
            Me.gridLastPurDetails.Visible = True
            Me.gridLastPurDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' As fillLastPurchaseF7, but it reads tblLP on conSoft1 and orders by Id descending instead of
    ''' by date.
    ''' </summary>
    Private Sub fillLastPurchaseF9()
        Dim iWidth() As Integer
        Try
            strQuery = "select Prefix,PurNo,Dated,BatchNo1,Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLP where ProductId = ? Order by Id  desc"
            mytable = ParamTable(conSoft1, strQuery, ProductId)
            Me.gridLastPurDetails.DataSource = mytable
            iWidth = New Integer() {100, 80, 80, 100, 100, 70, 70, 50, 50, 60, 60, 60}
            SetGridColWidth(mytable, Me.gridLastPurDetails, iWidth, "Kiran")
            Me.gridLastSaleDetails.Visible = False
            Me.gridLastPurDetails.Visible = True
            Me.gridLastPurDetails.BringToFront()
            Me.CancelButton = Me.cmdExitPrint
            Me.cmdExitPrint.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the stock batches of the current product in gridBatch, with sales rate, purchase rate
    ''' and net rate, and sets BatchMark from the number of batches found.
    ''' </summary>
    Private Sub fillgridBatch()
        Dim iWidth() As Integer
        Dim Oderby As String
        Try
            ' An empty Oderby leaves the SQL default order, ascending by BatchId. Otherwise "desc"
            ' is appended after BatchId.
            If SalesBatchAscending = "True" Then
                Oderby = ""
            Else
                Oderby = "desc"
            End If
            strQuery = "select BatchNo1 as [" & lblBatchNo.Text & "],MRP ,SRateA as [SalesRate],PurchaseRate,NetRate  from tblStockMaster where  ProductId=?  order by BatchId " & Oderby
            mytable = ParamTable(conSoft, strQuery, ProductId)
            Me.gridBatch.DataSource = mytable
            iWidth = New Integer() {200, 100, 100, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable, Me.gridBatch, iWidth, "Kiran")
            Me.gridBatch.ReadOnly = True
            Me.gridBatch.Visible = True
            ' BatchMark becomes "*" only when the product has two or more batches. One batch or
            ' none gives "".
            If mytable.Rows.Count > 1 Then
                BatchMark = "*"
            Else
                BatchMark = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form, asking first only when ExitAlert is "True". Answer is read after
    ''' MsgExitWindow returns, and only Yes closes the form.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the account list from non-deleted accounts in the 'Sundry Creditors' group each
    ''' time the combo gets focus, then opens it.
    ''' </summary>
    Private Sub cboAccountName_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboAccountName.GotFocus
        ' With SecurityAlert "Yes" hidden accounts are listed too; with any other value only
        ' accounts with Status 'Show' appear.
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp='Sundry Creditors' and  DeleteMode='N' ) order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp='Sundry Creditors' and  DeleteMode='N' and Status='Show') order by AccountName", "AccountName", "")
        End If
        ' FlagcomboAccount is set only after the list has been rebuilt.
        Me.FlagcomboAccount = True
        Me.cboAccountName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Rebuilds the product list on focus, narrowed by the company and composition combos when they
    ''' hold text. Last-rate acceptance and FlagcomboProduct are reset first.
    ''' </summary>
    Private Sub cboProductName_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProductName.GotFocus
        Me.AcceptLastRate = False
        Me.FlagcomboProduct = False
        Var1 = ""
        ' Var1 and filterValues grow together, so each ? mark has its value in the same order.
        ' Company "A" and composition "B" give " and Company=?  and Composition=? " with values
        ' {"A","B"}. With both blank, Var1 is "" and no values are passed.
        Dim filterValues As New List(Of Object)
        If Me.cboCompany.Text = "" Then
            Var1 = ""
        Else
            Var1 = " and Company=? "
            filterValues.Add(Me.cboCompany.Text)
        End If
        If Me.cboComposition.Text <> "" Then
            Var1 = Var1 & " and Composition=? "
            filterValues.Add(Me.cboComposition.Text)
        End If
        ' With SecurityAlert "Yes", products with Status 'Hide' are excluded as well as 'Close';
        ' otherwise only 'Close' is excluded. Every path keeps DeleteMode 'N'.
        If SecurityAlert = "Yes" Then
            ' For "Retail Invoice" or "Tax Invoice" only products with AllowInInv 'Yes' are
            ' offered; other DetailsFrom values skip that condition.
            If Me.cboDetailsFrom.Text = "Retail Invoice" Or Me.cboDetailsFrom.Text = "Tax Invoice" Then
                FillComboWithParameters(cboProductName, "select ProductName from tblProductMaster where AllowInInv='Yes' and  DeleteMode='N' and Status<>'Hide' and Status<>'Close' " & Var1 & "  order by ProductName ", "ProductName", filterValues.ToArray())
            Else
                FillComboWithParameters(cboProductName, "select ProductName from tblProductMaster where  DeleteMode='N'  and Status<>'Hide' and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", filterValues.ToArray())
            End If
        Else
            If Me.cboDetailsFrom.Text = "Retail Invoice" Or Me.cboDetailsFrom.Text = "Tax Invoice" Then
                strQuery = "select ProductName from tblProductMaster where AllowInInv='Yes' and  DeleteMode='N'  and Status<>'Close'  " & Var1 & "   order by ProductName "
                FillComboWithParameters(cboProductName, strQuery, "ProductName", filterValues.ToArray())
            Else
                FillComboWithParameters(cboProductName, "select ProductName from tblProductMaster where  DeleteMode='N'    and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", filterValues.ToArray())
            End If
        End If
        ' FlagcomboProduct stays False while the list is rebuilt and becomes True once it is
        ' filled.
        Me.FlagcomboProduct = True
        Me.cboProductName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Copies the MRP and PurchaseRate of the first matching stock row into txtMrp and txtRate, or
    ''' blanks both when nothing matches.
    ''' </summary>
    Private Sub loadindividualProduct(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim myData As OleDbDataAdapter
            Dim myDataSet As DataSet
            Dim dt As DataRow
            myDataSet = New DataSet
            myDataSet.Clear()
            myData = New OleDbDataAdapter(strsql, conSoft)
            AddParameters(myData.SelectCommand, values)
            myData.Fill(myDataSet, "tblStockMaster")
            If myDataSet.Tables("tblStockMaster").Rows.Count > 0 Then
                dt = myDataSet.Tables("tblStockMaster").Rows(0)
                Me.txtMrp.Text = dt.Item("MRP").ToString()
                Me.txtRate.Text = dt.Item("PurchaseRate").ToString()
                myData.Dispose()
                myDataSet.Dispose()
            Else
                Me.txtMrp.Text = ""
                Me.txtRate.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first stock row that strsql returns as the current batch: its id, batch number,
    ''' expiry, MRP, purchase rate, margin and tax figures. txtFormat then runs on the loaded
    ''' values.
    ''' </summary>
    Private Sub loadindividualBatch(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim Ds As DataSet
            Ds = New DataSet
            Ds.Clear()
            Dim da As OleDbDataAdapter
            da = New OleDbDataAdapter(strsql, conSoft)
            AddParameters(da.SelectCommand, values)
            da.Fill(Ds, "tblStockMaster")
            If Ds.Tables("tblStockMaster").Rows.Count > 0 Then
                Dim row As DataRow
                row = Ds.Tables("tblStockMaster").Rows(0)
                BatchId = row.Item("BatchId").ToString
                cboBatchNo1.Text = row.Item("BatchNo1").ToString
                dtpEXP.Text = row.Item("Exp").ToString
                txtMrp.Text = row.Item("MRP").ToString
                'Goods go back to the supplier at the rate they were bought at
                txtRate.Text = row.Item("PurchaseRate").ToString
                Marzine = row.Item("Marzine").ToString
                ' For "Net Sales", CST, surcharge and excise are forced to "0.00" instead of being
                ' taken from the batch.
                If cboDetailsFrom.Text = "Net Sales" Then
                    txtCst.Text = "0.00"
                    txtSurcharge.Text = "0.00"
                    txtExice.Text = "0.00"
                Else
                    txtCst.Text = row.Item("Cst").ToString
                    txtSurcharge.Text = row.Item("Surcharge").ToString
                    txtExice.Text = row.Item("Exice").ToString
                End If
                BatchInInv = row.Item("BatchInInv").ToString
                NetPurRate = row.Item("NetRate").ToString
                txtFormat()
                da.Dispose()
                Ds.Dispose()
            Else
                ' Without a match, the batch fields, rates, discount, bonus and tax boxes are all
                ' blanked, so none carry over from the previous item.
                BatchId = ""
                cboBatchNo1.Text = ""
                dtpEXP.Text = ""
                txtMrp.Text = ""
                txtRate.Text = ""
                PurRate = ""
                Marzine = ""
                txtDisc.Text = ""
                txtBonus1.Text = ""
                txtBonus2.Text = ""
                txtCst.Text = ""
                txtSurcharge.Text = ""
                txtExice.Text = ""
                BatchInInv = ""
            End If
        Catch eBatch As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Enter moves focus to the first field that is both visible and switched on by its SalesStop
    ''' setting. The order is scheme discount, C1 to C5, both batch numbers, expiry, VAT, godown,
    ''' CST, excise and surcharge. When no field qualifies, the line is submitted through
    ''' cmdOk_Click. Up walks back through the step discounts, bonus, discount and free fields and
    ''' ends at txtQty.
    ''' </summary>
    Private Sub txtDisc3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the debit note control form inside the main MDI window only when DebitNoteControlRoom
    ''' is "True"; otherwise MsgPermision runs.
    ''' </summary>
    Private Sub PicControlRoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicControlRoom.Click
        If DebitNoteControlRoom = "True" Then
            frmDebitNoteControl.MdiParent = MDIForm2
            frmDebitNoteControl.Show()
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' The list opens as soon as the combo is focused.
    ''' </summary>
    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        cboCompany.DroppedDown = True
    End Sub

    Private Sub cboComposition_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboComposition.GotFocus
        cboComposition.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter hides the company picker and focuses the product combo. Its GotFocus handler then
    ''' rebuilds the product list with the chosen company as a filter.
    ''' </summary>
    Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            lblCompany2.Visible = False
            cboCompany.Visible = False
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter hides the composition picker and focuses the product combo, whose list is then rebuilt
    ''' with the composition filter.
    ''' </summary>
    Private Sub cboComposition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboComposition.KeyDown
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            lblComposition.Visible = False
            cboComposition.Visible = False
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On each text change the typed code is looked up first as a batch and then as a product code.
    ''' When both lookups fail, nothing else is changed.
    ''' </summary>
    Private Sub txtCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.TextChanged
        If txtCode.Text <> "" Then
            ' A batch id is "B00" plus the typed text, so code "45" is looked up as "B0045".
            ' BatchId keeps that value even when neither lookup matches.
            BatchId = "B00" & txtCode.Text
            If RecordExists("select count(BatchId) from tblStockMaster where BatchId = ?", BatchId) = True Then
                ' ProductId comes from the stock row. The product record and that batch are then
                ' loaded, the batch-wise current quantity is computed, and a quantity of 1 is
                ' proposed.
                mytable = ParamTable(conSoft, "Select ProductId from tblStockMaster where BatchId=?", BatchId)
                ProductId = mytable.Rows(0)(0).ToString
                loadindividualProductId("select * from tblProductMaster where ProductId=?", ProductId)
                loadindividualBatch("select * from tblStockMaster where BatchId=?", BatchId)
                CurrentQtyBatchWiseNew()
                txtCurrentQty.Text = CurrQty
                txtQty.Text = "1"
                txtQty.Focus()
            ElseIf RecordExists("select count(ProductCode) from tblProductMaster where ProductCode = ?", txtCode.Text) = True Then
                loadindividualProductId("select * from tblProductMaster where ProductCode=?", txtCode.Text)
                ' For a product code, the batch is the highest BatchId in stock for the ProductId
                ' that loadindividualProductId left behind.
                mytable = ParamTable(conSoft, "Select Max(BatchId) from tblStockMaster where ProductId= ?", ProductId)
                BatchId = mytable.Rows(0)(0).ToString
                loadindividualBatch("select * from tblStockMaster where BatchId=?", BatchId)
                CurrentQtyBatchWiseNew()
                txtCurrentQty.Text = CurrQty
                txtQty.Text = "1"
                txtQty.Focus()
            End If
        End If
    End Sub

    Private Sub cboC1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboC1.GotFocus
        cboC1.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter continues the field order used by txtDisc3_KeyDown from the field after C1 and submits
    ''' through cmdOk_Click when no field qualifies. Up goes back through scheme discount, step
    ''' discounts, bonus, discount and free, ending at txtQty.
    ''' </summary>
    Private Sub cboC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboC1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the adjust panel only when DebitNoteAdjust is "True". CancelButton points at
    ''' cmdExitAdjust so that Escape closes the panel, and cmdExitAdjust_Click hands it back to
    ''' cmdExit.
    ''' </summary>
    Private Sub cmdAdjust_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdjust.Click
        If DebitNoteAdjust = "True" Then
            Me.CancelButton = cmdExitAdjust
            PanelAdjust.Visible = True
            cboAdjustType.Focus()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cboAdjustType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAdjustType.GotFocus
        cboAdjustType.DroppedDown = True
    End Sub

    Private Sub cmdExitAdjust_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExitAdjust.Click
        PanelAdjust.Visible = False
        Me.CancelButton = cmdExit
    End Sub

    ''' <summary>
    ''' Records how the note is settled. "Adjust in A/c" marks it adjusted and clears BillNo and
    ''' BillDate. "Adjust in Inv" also stores a purchase number and date, after checking that the
    ''' number exists in tblPurchaseMaster and belongs to the same account. A note already marked
    ''' with Adjust 'Y' is changed only after the user agrees.
    ''' </summary>
    Private Sub cmdAdjustSure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdjustSure.Click
        Dim Result As DialogResult
        If cboAdjustType.Text = "" Then
            MsgBox("Please select Type")
            cboAdjustType.Focus()
            Exit Sub
        ElseIf RecordExists("select count(Adjust) from tblDebitNoteMaster where  InvNo = ? and Adjust='Y'", txtInvNo.Text) = True Then
            Result = MessageBox.Show("This Debit Note is already adjust. Do you want to update this adjust?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = DialogResult.No Then
                Exit Sub
            End If
        End If
        If cboAdjustType.Text = "Adjust in A/c" Then
            txtAdjInvNo.Text = ""
            ExecuteWithParameters("update tblDebitNoteMaster set Adjust ='Y', AdjustType =?,BillNo='',BillDate='' where InvNo=?", cboAdjustType.Text, txtInvNo.Text)
        ElseIf cboAdjustType.Text = "Adjust in Inv" Then
            If txtAdjInvNo.Text = "" Then
                MsgBox("Please enter Inv No for adjust.")
                txtAdjInvNo.Focus()
                Exit Sub
            End If
            ' The number is upper-cased before both checks and before it is stored, so "p12" is
            ' matched and saved as "P12".
            txtAdjInvNo.Text = UCase(txtAdjInvNo.Text)
            If RecordExists("select count(PurNo) from tblPurchaseMaster where  PurNo = ?", txtAdjInvNo.Text) = False Then
                MsgBox("This Inv No is not valid")
                Exit Sub
            ElseIf RecordExists("select count(PurNo) from tblPurchaseMaster where  PurNo = ? and AccountNo=?", txtAdjInvNo.Text, txtAccountNo.Text) = False Then
                MsgBox("This Inv No of this Account is not valid")
                Exit Sub
            End If
            ExecuteWithParameters("update tblDebitNoteMaster set Adjust ='Y', AdjustType =?,BillNo=?, BillDate=? where InvNo=?", cboAdjustType.Text, txtAdjInvNo.Text, dtpAdjDate.Text, txtInvNo.Text)
        End If
        MsgBox("Adjust successfully.")
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as the search button.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSearch_Click(Me, e)
        End If
    End Sub

    'Values go to the SQL as parameters, in the order of its ? marks
    Private Sub AddParameters(ByVal cmd As OleDbCommand, ByVal values() As Object)
        ' Each value becomes one positional parameter; OleDb ignores the "?" name and binds by
        ' order. Nothing is sent as an empty string, so a missing value still fills its ? mark.
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
    End Sub

    ''' <summary>
    ''' Runs a parameterised query on the given connection and returns all rows as a new DataTable.
    ''' Fill opens a closed connection and closes it again, and Using disposes the adapter
    ''' afterwards.
    ''' </summary>
    Private Function ParamTable(ByVal con As OleDbConnection, ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using dd As New OleDbDataAdapter(sql, con)
            AddParameters(dd.SelectCommand, values)
            dd.Fill(table)
        End Using
        Return table
    End Function

    Private Function RecordExists(ByVal sql As String, ByVal ParamArray values() As Object) As Boolean
        ' values is passed on as the ParamArray array itself, so its elements stay separate
        ' parameters instead of being wrapped as one.
        Dim table As DataTable = ParamTable(conSoft, sql, values)
        ' Reads the first cell of the count query. Val turns "0" or an empty cell into 0, so only
        ' a positive count returns True.
        Return table.Rows.Count > 0 AndAlso Val(table.Rows(0)(0).ToString) > 0
    End Function

    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        ' conSoft is opened only when it is Closed and is left open afterwards.
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Using cmd As New OleDbCommand(sql, conSoft)
            AddParameters(cmd, values)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    'As FillCombo, with the filter values as parameters
    Private Sub FillComboWithParameters(ByVal Combo As ComboBox, ByVal sql As String, ByVal DisplayMember As String, ByVal ParamArray values() As Object)
        ' Any exception is dropped without a message, and the combo keeps its previous list.
        Try
            Dim dt As DataTable = ParamTable(conSoft, sql, values)
            Combo.DataSource = dt
            Combo.DisplayMember = DisplayMember
        Catch ex As Exception
        End Try
    End Sub
End Class
