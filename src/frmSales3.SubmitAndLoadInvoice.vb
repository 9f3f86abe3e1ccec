Imports System.Data.OleDb
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    Dim BatchNo2 As String

    ''' <summary>
    ''' Writes the invoice header to tblSalesMaster3 (insert for a new number, update otherwise), as
    ''' frmSales1's Submit does for tblSalesMaster, then stamps the date and return type on its lines.
    ''' </summary>
    Private Sub Submit()
        ' Any exception from the steps below is shown as a message and ends the method. Each
        ' ExecuteWithValues call stands on its own, so a failure after the header write leaves
        ' that header saved and skips the update of the lines at the end.
        Try
            ' GST must be exactly the string "True". When it is, InvCategory follows BillingType:
            ' "Interstate" gives "Registered" and any other value gives "Non Registered". When it
            ' is not, InvCategory, InvType, InvStatus and DealerType keep whatever the form
            ' already holds, such as the values loaded by loadindividualSubmit or cleared by its
            ' no-row branch.
            If GST = "True" Then
                If BillingType = "Interstate" Then
                    InvCategory = "Registered"
                Else
                    InvCategory = "Non Registered"
                End If
                ' InvType, InvStatus and DealerType are bound only by the insert below. The update
                ' statement has no columns for them, so editing an existing invoice keeps the
                ' values written when it was first saved.
                InvType = "Original"
                InvStatus = "Regular"
                DealerType = BillingType
            End If

            ' Var1 becomes the ReturnType written to both the header and the lines. With no TinNo,
            ' a taxable amount strictly above 250000 gives "b2cl", so "300000.00" gives "b2cl" and
            ' exactly "250000" gives "b2cs". Any non-empty TinNo gives "". Var1 is a shared form
            ' field that the size entry also uses as a separator, so it must be set here, right
            ' before the writes that read it.
            If TinNo = "" Then
                If Val(txtVatOn.Text) > 250000 Then
                    Var1 = "b2cl"
                Else
                    Var1 = "b2cs"
                End If
            Else
                Var1 = ""
            End If

            ' A 12-hour time with AM/PM, so 14:05 becomes "02:05 PM". Only the insert writes
            ' Time1, so an invoice keeps the time of its first save.
            Time1 = Format(Now, "hh:mm tt")
            ' Capitalises each word of the amount in words, so "one hundred only" becomes "One
            ' Hundred Only".
            InWords = StrConv(InWords, VbStrConv.ProperCase, 3)

            ' For these two company natures, A5 is replaced by the form's TotalCB or TotalQty just
            ' before saving, so the A5 column carries that total. Any other nature saves A5 as
            ' typed.
            If CompanyNature = "FMCG Wholesale / Distributor" Then
                txtA5.Text = TotalCB
            ElseIf CompanyNature = "Textile Wholesale / Distributor" Or CompanyNature = "Mines" Then
                txtA5.Text = TotalQty
            End If

            ' A count aggregate always returns one row, so Rows(0) exists even when no invoice
            ' matches. A count of 0 means the number is new and takes the insert path. Any other
            ' count takes the update path.
            Dim found As DataTable = GetTableWithValues("select count(InvNo) from tblSalesMaster3 where InvNo = ?", txtInvNo.Text)
            If Val(found.Rows(0).Item(0).ToString) = 0 Then
                ' The ? markers are positional. ExecuteWithValues fills them strictly in argument
                ' order, so adding a column means adding a ? and an argument at the same position.
                ' UNameUpdate and UNameDelete are written as empty literals and Status as
                ' 'Pending', so those three columns take no argument.
                strQuery = "insert into tblSalesMaster3(" & _
                        "UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays," & _
                        "Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt," & _
                        "VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3," & _
                        "VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL,Tin,Time1,VATDescription,InvCategory,InvType,InvStatus,DealerType,State,StateCode,CessOnAmt,CessAmt,SchemeAmt," & _
                        "ReturnType,TotalCB,TotalQty,Cess2OnAmt,Cess2Amt,GST1,GST2,GST3,GST4,GST5,GST6,IGST1,IGST2,IGST3,IGST4,IGST5,IGST6,IGSTTotal,CGST1,CGST2," & _
                        "CGST3,CGST4,CGST5,CGST6,CGSTTotal,SGST1,SGST2,SGST3,SGST4,SGST5,SGST6,SGSTTotal,GSTTotal1,GSTTotal2,GSTTotal3,GSTTotal4,GSTTotal5,GSTTotal6,GSTTotal," & _
                        "TCS,RSA,Registration,Loyalti,Exchange,Shield,Taflon,Remodling,PaidAccessories,FreeAccessories,DONo,DODate,DOStatus,Hypothecation,FinanceAmount,DOAmount,DOPercentage,DOCommission,DOPayout,PolicyNo," & _
                        "PolicyDate,ValidOn,Insurance,Premium,OD,InsuranceCommission,V1,V2,V3,V4,V5,V6,V7,V8,V9,V10,Status) values(?,?,'','',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'Pending')"
                ' Arguments follow the column list one for one. For example, Tin takes TinNo,
                ' CustomerDisc takes txtDiscPercent.Text, and ReturnType takes Var1. Moving one
                ' argument shifts every value after it into the wrong column.
                ExecuteWithValues(strQuery, UserId, UserName, cboDetailsFrom.Text, cboSeries.Text, txtInvNo.Text, txtInvNo2.Text, DtpDate.Text, dtpDueDate.Text, _
                        cboMode.Text, txtPermitNo.Text, txtLrNo.Text, txtLrDate.Text, txtTransport.Text, txtCases.Text, BillingOn, CreditAllow, _
                        CreditLimit, LockingDays, Station, cboSalesMan.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtA4.Text, _
                        txtA5.Text, txtAccountNo.Text, cboAccountName.Text, txtAddress1.Text, City, txtItems.Text, txtRemarks.Text, txtTotal.Text, _
                        txtCstOn.Text, txtCstAmount.Text, txtSurOn.Text, txtSurAmount.Text, txtExiceOn.Text, txtExiceAmount.Text, txtVatOn.Text, txtVatAmount.Text, _
                        txtDiscPercent.Text, txtDiscOn.Text, txtDiscAmount.Text, txtSplDiscOn.Text, txtSplDiscAmount.Text, cboLess.Text, txtLessAmount.Text, cboAdd.Text, _
                        txtAddAmount.Text, RoundOff, ProfitAmount, txtPayableAmount.Text, InWords, VatOnAmt1, VatAmt1, VatOnAmt2, _
                        VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, [Type], _
                        txtCurrentBalance.Text, DL, TinNo, Time1, VATDescription, InvCategory, InvType, InvStatus, _
                        DealerType, State, StateCode, CessOnAmt, CessAmt, SchemeAmt, Var1, TotalCB, _
                        TotalQty, Cess2OnAmt, Cess2Amt, GST1, GST2, GST3, GST4, GST5, _
                        GST6, IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, _
                        CGST1, CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, _
                        SGST2, SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, _
                        GSTTotal3, GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal, txtTCS.Text, txtRSA.Text, _
                        txtRegistration.Text, txtLoyalti.Text, txtExchange.Text, txtShield.Text, txtTaflon.Text, txtRemodling.Text, txtPaidAccessories.Text, txtFreeAccessories.Text, _
                        txtDONo.Text, dtpDODate.Text, DOStatus, cboHypothecation.Text, txtFinanceAmount.Text, txtDOAmount.Text, txtDOPercentage.Text, txtDOCommission.Text, _
                        txtDOPayoutValue.Text, txtPolicyNo.Text, dtpPolicyDate.Text, dtpValidOn.Text, cboInsurance.Text, txtPremium.Text, txtOD.Text, txtInsuranceCommission.Text, _
                        V1, V2, V3, V4, V5, V6, V7, V8, _
                        V9, V10)
            Else
                ' The update leaves out DetailsFrom, Type, CurrBal, Time1, InvCategory, InvType,
                ' InvStatus, DealerType, UIdNew, UNameNew and Status, so those keep their inserted
                ' values. InvNo is set to the same number that the WHERE clause matches.
                strQuery = "update tblSalesMaster3 set " & _
                        "UIdUpdate=?,UNameUpdate=?,Series=?,InvNo=?,InvNo2=?,Dated=?,DueDate=?,InvMode=?,PermitNo=?,LrNo=?,LrDate=?,Transport=?,Cases=?,Billingon=?,CreditAllow=?," & _
                        "CreditLimit=?,LockingDays=?,Station=?,SalesMan=?,A1=?,A2=?,A3=?,A4=?,A5=?,AccountNo=?,AccountName=?,Address=?,City=?,Items=?,Remarks=?," & _
                        "Total=?,CstOnAmt=?,CstAmt=?,SurchargeOnAmt=?,SurchargeAmt=?,ExiceOnAmt=?,ExiceAmt=?,VatOnAmt=?,VatAmt=?,CustomerDisc=?,DiscOnAmt=?,DiscAmt=?,SplDiscOnAmt=?,SplDiscAmt=?,LessAny=?," & _
                        "LessAmt=?,AddAny=?,AddAmt=?,RoundOff=?,ProfitAmount=?,PayableAmount=?,InWords=?,VatOnAmt1=?,VatAmt1=?,VatOnAmt2=?,VatAmt2=?,VatOnAmt3=?,VatAmt3=?,VatOnAmt4=?,VatAmt4=?," & _
                        "VatOnAmt5=?,VatAmt5=?,DL=?,Tin=?,VATDescription=?,State=?,StateCode=?,CessOnAmt=?,CessAmt=?,SchemeAmt=?,ReturnType=?,TotalCB=?,TotalQty=?,Cess2OnAmt=?,Cess2Amt=?," & _
                        "GST1=?,GST2=?,GST3=?,GST4=?,GST5=?,GST6=?,IGST1=?,IGST2=?,IGST3=?,IGST4=?,IGST5=?,IGST6=?,IGSTTotal=?,CGST1=?,CGST2=?," & _
                        "CGST3=?,CGST4=?,CGST5=?,CGST6=?,CGSTTotal=?,SGST1=?,SGST2=?,SGST3=?,SGST4=?,SGST5=?,SGST6=?,SGSTTotal=?,GSTTotal1=?,GSTTotal2=?,GSTTotal3=?," & _
                        "GSTTotal4=?,GSTTotal5=?,GSTTotal6=?,GSTTotal=?,TCS=?,RSA=?,Registration=?,Loyalti=?,Exchange=?,Shield=?,Taflon=?,Remodling=?,PaidAccessories=?,FreeAccessories=?," & _
                        "DONo=?,DODate=?,DOStatus=?,Hypothecation=?,FinanceAmount=?,DOAmount=?,DOPercentage=?,DOCommission=?,DOPayout=?,PolicyNo=?,PolicyDate=?,ValidOn=?,Insurance=?,Premium=?,OD=?," & _
                        "InsuranceCommission=?,V1=?,V2=?,V3=?,V4=?,V5=?,V6=?,V7=?,V8=?,V9=?,V10=? where InvNo=?"
                ' txtInvNo.Text appears twice: once for the InvNo=? in the SET list and once,
                ' last, for the WHERE clause.
                ExecuteWithValues(strQuery, UserId, UserName, cboSeries.Text, txtInvNo.Text, txtInvNo2.Text, DtpDate.Text, dtpDueDate.Text, cboMode.Text, _
                        txtPermitNo.Text, txtLrNo.Text, txtLrDate.Text, txtTransport.Text, txtCases.Text, BillingOn, CreditAllow, CreditLimit, _
                        LockingDays, Station, cboSalesMan.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtA4.Text, txtA5.Text, _
                        txtAccountNo.Text, cboAccountName.Text, txtAddress1.Text, City, txtItems.Text, txtRemarks.Text, txtTotal.Text, txtCstOn.Text, _
                        txtCstAmount.Text, txtSurOn.Text, txtSurAmount.Text, txtExiceOn.Text, txtExiceAmount.Text, txtVatOn.Text, txtVatAmount.Text, txtDiscPercent.Text, _
                        txtDiscOn.Text, txtDiscAmount.Text, txtSplDiscOn.Text, txtSplDiscAmount.Text, cboLess.Text, txtLessAmount.Text, cboAdd.Text, txtAddAmount.Text, _
                        RoundOff, ProfitAmount, txtPayableAmount.Text, InWords, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, _
                        VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, DL, TinNo, _
                        VATDescription, State, StateCode, CessOnAmt, CessAmt, SchemeAmt, Var1, TotalCB, _
                        TotalQty, Cess2OnAmt, Cess2Amt, GST1, GST2, GST3, GST4, GST5, _
                        GST6, IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, _
                        CGST1, CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, _
                        SGST2, SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, _
                        GSTTotal3, GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal, txtTCS.Text, txtRSA.Text, _
                        txtRegistration.Text, txtLoyalti.Text, txtExchange.Text, txtShield.Text, txtTaflon.Text, txtRemodling.Text, txtPaidAccessories.Text, txtFreeAccessories.Text, _
                        txtDONo.Text, dtpDODate.Text, DOStatus, cboHypothecation.Text, txtFinanceAmount.Text, txtDOAmount.Text, txtDOPercentage.Text, txtDOCommission.Text, _
                        txtDOPayoutValue.Text, txtPolicyNo.Text, dtpPolicyDate.Text, dtpValidOn.Text, cboInsurance.Text, txtPremium.Text, txtOD.Text, txtInsuranceCommission.Text, _
                        V1, V2, V3, V4, V5, V6, V7, V8, _
                        V9, V10, txtInvNo.Text)
            End If

            ' This runs after both the insert and the update. It copies the header date and return
            ' type onto every line of the invoice, so the lines match the header after a date
            ' change on edit.
            ExecuteWithValues("Update tblSalesDetails3 set Dated=?,ReturnType=? where InvNo=?", DtpDate.Text, Var1, txtInvNo.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like GetTableWithValues but runs on the connection passed in, which lets F3 read from
    ''' conSoft1. Every value binds as a string, in the order given. Fill opens a closed connection
    ''' and closes it again, and the Using blocks dispose the command and the adapter.
    ''' </summary>
    Private Function GetTableWithValuesOn(ByVal con As OleDbConnection, ByVal query As String, ByVal ParamArray values() As String) As DataTable
        Using cmd As New OleDbCommand(query, con)
            For Each value As String In values
                ' OLE DB ignores parameter names and binds by position, so "?" works for every
                ' parameter. A Nothing argument binds as an empty string instead of a missing
                ' value.
                cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            Using da As New OleDbDataAdapter(cmd)
                Dim table As New DataTable
                da.Fill(table)
                Return table
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Lists the lines of the invoice in txtInvNo, highest Sl first.
    ''' </summary>
    Private Sub fillgrid()
        Try
            ' The query replaces the shared mytable, which ShowLastSales also reads. Ordering by
            ' Sl descending puts the most recently added line at the top of the grid.
            mytable = GetTableWithValues("select Sl, ProductName,MRP ,Rate ,Qty,Free,SplDisc as [Disc] ,Amount,VATMark as [GST],DiscMark,NetRate,NetAmount,Profit from tblSalesDetails3 where InvNo = ? order by sl desc", txtInvNo.Text)
            gridDetails.DataSource = mytable
            ' One width per selected column, in select order: 13 widths for the 13 columns from Sl
            ' to Profit. Adding or removing a column in the query needs a matching change here.
            Dim setcolno() As Integer = {35, 265, 100, 100, 80, 60, 70, 110, 60, 70, 60, 80, 100}
            SetGridColWidth(mytable, gridDetails, setcolno, "Ralridex")
            gridDetails.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows whatever the last fillLastSales call put in mytable, so it must run after one of them.
    ''' The 11 widths match the 11 columns those queries select. Setting CancelButton makes Esc
    ''' click cmdExitPrint while this grid is up.
    ''' </summary>
    Private Sub ShowLastSales()
        Dim setcolno() As Integer = {90, 90, 100, 80, 80, 80, 70, 70, 60, 60, 60}
        gridLastSaleDetails.DataSource = mytable
        SetGridColWidth(mytable, gridLastSaleDetails, setcolno, "Ralridex")
        gridLastSaleDetails.Visible = True
        gridLastPurDetails.Visible = False
        gridLastSaleDetails.BringToFront()
        Me.CancelButton = cmdExitPrint
        cmdExitPrint.Visible = True
    End Sub
    ''' <summary>
    ''' F2: earlier sales of the current product to the current account, newest first.
    ''' </summary>
    Private Sub fillLastSalesF2()
        Try
            ' The batch column's header is taken from lblBatchNo.Text, so the grid heading follows
            ' the label's caption. Account and product are bound as parameters, and the newest
            ' sale comes first.
            mytable = GetTableWithValues("select InvNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblSalesDetails3 where AccountNo=? and ProductId = ? order by Dated desc", txtAccountNo.Text, ProductId)
            ShowLastSales()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' F3: the same view from the previous years' sales (tblLS).
    ''' </summary>
    Private Sub fillLastSalesF3()
        Try
            ' The previous-years table names its discount column Disc directly. Its column set
            ' matches F2, so the widths in ShowLastSales still fit.
            mytable = GetTableWithValuesOn(conSoft1, "select InvNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,Disc from tblLS where AccountNo=? and ProductId = ?  order by Dated desc", txtAccountNo.Text, ProductId)
            ShowLastSales()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' F4: the same view as F2, as the sibling screens have it.
    ''' </summary>
    Private Sub fillLastSalesF4()
        Try
            ' The query is the same as F2's, so F2 and F4 show the same rows.
            mytable = GetTableWithValues("select InvNo,Dated,BatchNo1 as [" & lblBatchNo.Text & "],Exp,Mrp,Rate,Qty,Free,Bonus1,Bonus2,SplDisc as [Disc] from tblSalesDetails3 where AccountNo=? and ProductId = ? order by Dated desc", txtAccountNo.Text, ProductId)
            ShowLastSales()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first row of the line query (tblSalesDetails3) into the line-entry fields. An
    ''' empty result clears the line entry instead.
    ''' </summary>
    Private Sub loadindividualSave(ByVal strsql As String)
        ' strsql is run exactly as the caller built it, on conSoft. Only the first row is used,
        ' even when the query matches several lines.
        Try
            Dim ds As New DataSet
            Dim adp As OleDbDataAdapter
            Dim myROw As DataRow
            adp = New OleDbDataAdapter(strsql, conSoft)
            adp.Fill(ds, "tblSalesDetails3")
            If ds.Tables("tblSalesDetails3").Rows.Count > 0 Then
                myROw = ds.Tables("tblSalesDetails3").Rows(0)
                ' CInt on Sl, and the CDec calls below, throw on an empty or null column. The
                ' Catch then shows the message, and fields assigned before the failing one keep
                ' their new values.
                Sl = CInt(myROw("Sl"))
                Groupp = myROw("Groupp").ToString
                Company = myROw("Company").ToString
                Composition = myROw("Composition").ToString
                Unit = myROw("Unit").ToString
                Packing = myROw("Packing").ToString
                City = myROw("City").ToString
                Station = myROw("Station").ToString
                cboSalesMan.Text = myROw("SalesMan").ToString
                txtCode.Text = myROw("ProductCode").ToString
                ProductId = myROw("ProductId").ToString
                cboProductName.Text = myROw("ProductName").ToString
                BatchId = myROw("BatchId").ToString
                cboBatchNo1.Text = myROw("BatchNo1").ToString
                cboBatchNo2.Text = myROw("BatchNo2").ToString
                dtpEXP.Text = myROw("Exp").ToString
                ' Money fields are reformatted to two decimals, so a stored 12.5 shows as "12.50".
                ' Quantity, size and C fields are copied as stored.
                txtMrp.Text = Format(CDec(myROw("Mrp").ToString), "0.00")
                txtRate.Text = Format(CDec(myROw("Rate").ToString), "0.00")
                txtQty.Text = myROw("Qty").ToString
                txtFree.Text = myROw("Free").ToString
                txtRpl.Text = myROw("Rpl").ToString
                RackNo = myROw("RackNo").ToString
                txtSize1.Text = myROw("Size1").ToString
                txtSize2.Text = myROw("Size2").ToString
                CbPack = myROw("CbPack").ToString
                txtCB.Text = myROw("CB").ToString
                Highlight = myROw("Highlight").ToString
                txtBonus1.Text = myROw("Bonus1").ToString
                txtBonus2.Text = myROw("Bonus2").ToString
                txtSchemeDisc.Text = Format(CDec(myROw("SchemeDisc").ToString), "0.00")
                txtAmount.Text = Format(CDec(myROw("Amount").ToString), "0.00")
                cboGodown.Text = myROw("Godown").ToString
                txtCst.Text = Format(CDec(myROw("Cst").ToString), "0.00")
                txtSurcharge.Text = Format(CDec(myROw("Surcharge").ToString), "0.00")
                txtExice.Text = Format(CDec(myROw("Exice").ToString), "0.00")
                cboVat.Text = myROw("Vat").ToString
                txtDisc.Text = Format(CDec(myROw("SplDisc").ToString), "0.00")
                txtBatchToPrint.Text = myROw("BatchToPrint").ToString
                txtC1.Text = myROw("C1").ToString
                txtC2.Text = myROw("C2").ToString
                txtC3.Text = myROw("C3").ToString
                txtC4.Text = myROw("C4").ToString
                txtC5.Text = myROw("C5").ToString
                txtDisc1.Text = myROw("Disc1").ToString
                txtDisc2.Text = myROw("Disc2").ToString
                txtDisc3.Text = myROw("Disc3").ToString
                Category = myROw("Category").ToString
                HSNCode = myROw("HSNCode").ToString
                Commodity = myROw("Commodity").ToString
                Cess = myROw("Cess").ToString
                CessOn = myROw("CessOn").ToString
                CessValue = myROw("CessOnValue").ToString
                Cess2 = myROw("Cess2").ToString
                Cess2On = myROw("Cess2On").ToString
                Cess2Value = myROw("Cess2Value").ToString
            Else
                ' With no matching row the line-entry fields are cleared, so stale values from an
                ' earlier line do not carry into a new one.
                ClearControlsSave()
            End If
            adp.Dispose()
            ds.Dispose()
        Catch ex As Exception
            ' Inside a Catch, Err.Description holds the message of the exception just caught.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first row of the invoice-header query (tblSalesMaster3) into the header fields,
    ''' the totals and the automobile/insurance panel that Submit writes. With no row, the header is
    ''' cleared.
    ''' </summary>
    Private Sub loadindividualSubmit(ByVal strsql As String)
        ' The columns read here are the ones Submit writes, so opening an invoice and submitting
        ' it again writes back the same values unless they are edited.
        Try
            Dim ds As New DataSet
            Dim adp As OleDbDataAdapter
            Dim myROw As DataRow
            adp = New OleDbDataAdapter(strsql, conSoft)
            adp.Fill(ds, "tblSalesMaster3")
            If ds.Tables("tblSalesMaster3").Rows.Count > 0 Then
                myROw = ds.Tables("tblSalesMaster3").Rows(0)
                cboDetailsFrom.Text = myROw("DetailsFrom").ToString
                cboSeries.Text = myROw("Series").ToString
                txtInvNo.Text = myROw("InvNo").ToString
                txtInvNo2.Text = myROw("InvNo2").ToString
                Type = myROw("Type").ToString
                DL = myROw("DL").ToString
                TinNo = myROw("Tin").ToString
                cboMode.Text = myROw("InvMode").ToString
                DtpDate.Text = myROw("Dated").ToString
                txtPermitNo.Text = myROw("PermitNo").ToString
                dtpDueDate.Text = myROw("DueDate").ToString
                txtLrNo.Text = myROw("LrNo").ToString
                txtLrDate.Text = myROw("LrDate").ToString
                txtTransport.Text = myROw("Transport").ToString
                txtCases.Text = myROw("Cases").ToString
                BillingOn = myROw("BillingOn").ToString
                CreditAllow = myROw("CreditAllow").ToString
                ' Val turns the stored text into a number, so "5000.00" gives 5000 and an empty
                ' value gives 0.
                CreditLimit = Val(myROw("CreditLimit").ToString)
                LockingDays = Val(myROw("LockingDays").ToString)
                Station = myROw("Station").ToString
                City = myROw("City").ToString
                cboSalesMan.Text = myROw("SalesMan").ToString
                txtA1.Text = myROw("A1").ToString()
                txtA2.Text = myROw("A2").ToString()
                txtA3.Text = myROw("A3").ToString()
                txtA4.Text = myROw("A4").ToString()
                txtA5.Text = myROw("A5").ToString()
                txtAccountNo.Text = myROw("AccountNo").ToString
                cboAccountName.Text = myROw("AccountName").ToString
                txtAddress1.Text = myROw("Address").ToString
                txtItems.Text = myROw("Items").ToString
                txtRemarks.Text = myROw("Remarks").ToString
                txtCurrentBalance.Text = myROw("CurrBal").ToString
                txtTotal.Text = myROw("Total").ToString
                txtCstOn.Text = myROw("CstOnAmt").ToString
                txtCstAmount.Text = myROw("CstAmt").ToString
                txtSurOn.Text = myROw("SurchargeOnAmt").ToString
                txtSurAmount.Text = myROw("SurchargeAmt").ToString
                txtExiceOn.Text = myROw("ExiceOnAmt").ToString
                txtExiceAmount.Text = myROw("ExiceAmt").ToString
                txtVatOn.Text = myROw("VatOnAmt").ToString
                txtVatAmount.Text = myROw("VatAmt").ToString
                txtDiscPercent.Text = myROw("CustomerDisc").ToString
                txtDiscOn.Text = myROw("DiscOnAmt").ToString
                txtDiscAmount.Text = myROw("DiscAmt").ToString
                txtSplDiscOn.Text = myROw("SplDiscOnAmt").ToString
                txtSplDiscAmount.Text = myROw("SplDiscAmt").ToString
                cboLess.Text = myROw("LessAny").ToString
                txtLessAmount.Text = myROw("LessAmt").ToString
                cboAdd.Text = myROw("AddAny").ToString
                txtAddAmount.Text = myROw("AddAmt").ToString
                txtPayableAmount.Text = myROw("PayableAmount").ToString
                InvCategory = myROw("InvCategory").ToString
                InvType = myROw("InvType").ToString
                InvStatus = myROw("InvStatus").ToString
                DealerType = myROw("DealerType").ToString
                ' BillingType is restored from the DealerType column, which Submit fills from
                ' BillingType when GST is on. Submit can then rebuild InvCategory from it on the
                ' next save.
                BillingType = myROw("DealerType").ToString
                State = myROw("State").ToString
                StateCode = myROw("StateCode").ToString
                CessOnAmt = myROw("CessOnAmt").ToString
                CessAmt = myROw("CessAmt").ToString
                Cess2OnAmt = myROw("Cess2OnAmt").ToString
                Cess2Amt = myROw("Cess2Amt").ToString
                txtTCS.Text = myROw("TCS").ToString
                txtRSA.Text = myROw("RSA").ToString
                txtRegistration.Text = myROw("Registration").ToString
                txtLoyalti.Text = myROw("Loyalti").ToString
                txtExchange.Text = myROw("Exchange").ToString
                txtShield.Text = myROw("Shield").ToString
                txtTaflon.Text = myROw("Taflon").ToString
                txtRemodling.Text = myROw("Remodling").ToString
                txtPaidAccessories.Text = myROw("PaidAccessories").ToString
                txtFreeAccessories.Text = myROw("FreeAccessories").ToString
                txtDONo.Text = myROw("DONo").ToString
                dtpDODate.Text = myROw("DODate").ToString
                DOStatus = myROw("DOStatus").ToString
                cboHypothecation.Text = myROw("Hypothecation").ToString
                txtFinanceAmount.Text = myROw("FinanceAmount").ToString
                txtDOAmount.Text = myROw("DOAmount").ToString
                txtDOPercentage.Text = myROw("DOPercentage").ToString
                txtDOCommission.Text = myROw("DOCommission").ToString
                txtDOPayoutValue.Text = myROw("DOPayout").ToString
                txtPolicyNo.Text = myROw("PolicyNo").ToString
                dtpPolicyDate.Text = myROw("PolicyDate").ToString
                dtpValidOn.Text = myROw("ValidOn").ToString
                cboInsurance.Text = myROw("Insurance").ToString
                txtPremium.Text = myROw("Premium").ToString
                txtOD.Text = myROw("OD").ToString
                txtInsuranceCommission.Text = myROw("InsuranceCommission").ToString
                V1 = myROw("V1").ToString
                V2 = myROw("V2").ToString
                V3 = myROw("V3").ToString
                V4 = myROw("V4").ToString
                V5 = myROw("V5").ToString
                V6 = myROw("V6").ToString
                V7 = myROw("V7").ToString
                V8 = myROw("V8").ToString
                V9 = myROw("V9").ToString
                V10 = myROw("V10").ToString
            Else
                ' Resetting Type, ProfitAmount, InvCategory and BillingType keeps a new invoice
                ' from inheriting them from the invoice shown before. With GST off, InvCategory is
                ' then saved as "".
                Type = ""
                ClearControlsSubmit()
                ProfitAmount = ""
                InvCategory = ""
                BillingType = ""
            End If
            adp.Dispose()
            ds.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the credit invoice's dues row (tblDuesMaster, DF='Sales') for this financial year:
    ''' updated when it exists, inserted under the next DuesId otherwise. Packing slips have no
    ''' dues.
    ''' </summary>
    Private Sub SaveDues()
        Try
            ' DateDiff counts the days from the invoice date to MDIForm2.dtpFYear2. An invoice
            ' dated 30 days before that date gives 30, and one dated after it gives a negative
            ' count. DProduct is the payable amount times those days, stored as text: 1500 × 30
            ' gives "45000".
            Dim DDays As Integer = DateDiff(DateInterval.Day, Me.DtpDate.Value, MDIForm2.dtpFYear2.Value)
            Dim DProduct As String = Val(txtPayableAmount.Text) * Val(DDays)

            ' The comparison is exact, so only the text "Packing Slip" skips the dues row.
            If cboDetailsFrom.Text <> "Packing Slip" Then
                Dim dues As DataTable = GetTableWithValues("select count(InvNo) from tblDuesMaster where InvNo = ? and FYear=? and DF='Sales' ", txtInvNo.Text, FYear)
                ' A dues row is matched on invoice number, financial year and DF='Sales'. The same
                ' number in another year or with another DF counts as a separate row.
                If Val(dues.Rows(0).Item(0).ToString) > 0 Then
                    ExecuteWithValues("update tblDuesMaster set UIdUpdate=?,Dated=?,DueDate=?,AccountNo=?,AccountName=?,A1=?,A2=?,A3=?,Debit=?,Remarks=?,DrDays=?,DrProduct=? where InvNo=? and FYear=? and DF='Sales' ", _
                        UserId, DtpDate.Text, dtpDueDate.Text, txtAccountNo.Text, cboAccountName.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtPayableAmount.Text, txtRemarks.Text, DDays, DProduct, txtInvNo.Text, FYear)
                Else
                    ' AutoCodeDuesId runs before the insert, which binds the DuesId field. OpDate
                    ' takes the invoice date, and Debit takes the payable amount.
                    AutoCodeDuesId()
                    ExecuteWithValues("insert into tblDuesMaster(UIdNew,FYear,DF,DuesId,InvNo, Dated,DueDate,AccountNo,AccountName,A1,A2,A3,Debit,OpDate,Remarks,DrDays,DrProduct) values(?,?,'Sales',?,?,?,?,?,?,?,?,?,?,?,?,?,?)", _
                        UserId, FYear, DuesId, txtInvNo.Text, DtpDate.Text, dtpDueDate.Text, txtAccountNo.Text, cboAccountName.Text, txtA1.Text, txtA2.Text, txtA3.Text, txtPayableAmount.Text, DtpDate.Text, txtRemarks.Text, DDays, DProduct)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Recycle-bin delete: the invoice and its lines are marked DeleteMode='Y' (frmRecycleBin
    ''' restores or removes them).
    ''' </summary>
    Private Sub DeleteMode()
        Try
            ' DeleteAlert must be exactly "True" for the Yes/No prompt to appear. With any other
            ' value the invoice is marked without asking, and answering No leaves both tables
            ' untouched.
            If DeleteAlert = "True" Then
                Dim dialog As System.Windows.Forms.DialogResult
                dialog = MessageBox.Show("Do you want to delete the record ?", "VeldeTra", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If dialog = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' The header is stamped with the current date and time as text and marked before its
            ' lines. Both updates match on InvNo, and the rows stay in the tables.
            ExecuteWithValues("Update tblSalesMaster3 set DeleteMode='Y',DateTime1=? where InvNo=?", CStr(Now), txtInvNo.Text)
            ExecuteWithValues("Update tblSalesDetails3 set DeleteMode='Y' where InvNo=?", txtInvNo.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
