Imports System.Data.OleDb
Imports System.IO

Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

#Region "Bill header and dues"

    ''' <summary>
    ''' Writes the bill header to tblPurchaseMaster from the form fields and the tax and total
    ''' values held on the form. It inserts when no row has this PurNo and updates otherwise, so
    ''' calling it again on the same bill rewrites the header rather than adding a second one.
    ''' Errors are shown in a message box and not rethrown.
    ''' </summary>
    Private Sub Submit()
        Try
            ' The GST classification is set only when GST is on. An "Interstate" billing type is
            ' filed as Registered, any other value as Non Registered, and DealerType copies
            ' BillingType as it is.
            If GST = "True" Then
                If BillingType = "Interstate" Then
                    InvCategory = "Registered"
                Else : InvCategory = "Non Registered"
                End If
                InvType = "Original"
                InvStatus = "Regular"
                DealerType = BillingType
            End If
            ' The amount in words is put into proper case before it is stored in both the insert
            ' and the update.
            InWords = StrConv(InWords, VbStrConv.ProperCase, 3)
            ' PurNo is the key of the header, and the bill number is passed as a parameter rather
            ' than joined into the SQL.
            If RecordExists("select count(PurNo) from tblPurchaseMaster where PurNo = ?", txtPurNo.Text) = False Then
                ExecuteWithParameters("insert into tblPurchaseMaster(DF,Series,PurNo,InvNo,Dated,RDate,InvMode,LrNo,LrDate,Transport,Cases,SalesMan,AccountNo,AccountName,Address,City,DL,TIN,A1,A2,A3,A4,A5,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Prefix,VatDescription,InvCategory,InvType,InvStatus,DealerType,State,StateCode,CessOnAmt,CessAmt,Cess2OnAmt,Cess2Amt,SchemeAmt,TotalCB,TotalQty,V1,GST1,GST2,GST3,GST4,GST5,GST6,IGST1,IGST2,IGST3,IGST4,IGST5,IGST6,IGSTTotal,CGST1,CGST2,CGST3,CGST4,CGST5,CGST6,CGSTTotal,SGST1,SGST2,SGST3,SGST4,SGST5,SGST6,SGSTTotal,GSTTotal1,GSTTotal2,GSTTotal3,GSTTotal4,GSTTotal5,GSTTotal6,GSTTotal,DeleteMode) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'N')", _
                        cboDF.Text, cboSeries.Text, txtPurNo.Text, txtInvNo.Text, dtpBDate.Text, dtpRDate.Text, cboMode.Text, txtLRNo.Text, _
                        txtLrDate.Text, txtTransport.Text, txtCases.Text, cboSalesMan.Text, txtAccountNo.Text, cboAccountName.Text, txtAddress.Text, City, _
                        DL, TIN, txtA1.Text, txtA2.Text, txtA3.Text, txtA4.Text, txtA5.Text, txtItems.Text, _
                        txtRemarks.Text, txtTotal.Text, txtCstOn.Text, txtCstAmount.Text, txtSurOn.Text, txtSurAmount.Text, txtExiceOn.Text, txtExiceAmount.Text, _
                        txtVatOn.Text, txtVatAmount.Text, txtDiscPercent.Text, txtDiscOn.Text, txtDiscAmount.Text, txtSplDiscOn.Text, txtSplDiscAmount.Text, txtLess.Text, _
                        txtLessAmount.Text, txtAdd.Text, txtAddAmount.Text, RoundOff, txtPayableAmount.Text, InWords, VatOnAmt1, VatAmt1, _
                        VatOnAmt2, VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, _
                        Prefix, VATDescription, InvCategory, InvType, InvStatus, DealerType, State, StateCode, _
                        CessOnAmt, CessAmt, Cess2OnAmt, Cess2Amt, SchemeAmt, TotalCB, TotalQty, V1, _
                        GST1, GST2, GST3, GST4, GST5, GST6, IGST1, IGST2, _
                        IGST3, IGST4, IGST5, IGST6, IGSTTotal, CGST1, CGST2, CGST3, _
                        CGST4, CGST5, CGST6, CGSTTotal, SGST1, SGST2, SGST3, SGST4, _
                        SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, GSTTotal3, GSTTotal4, GSTTotal5, _
                        GSTTotal6, GSTTotal)
            Else
                ' The update leaves DF, PurNo, Prefix, InvCategory, InvType, InvStatus and
                ' DeleteMode as they were first saved. The ? marks are filled by position, so any
                ' column added here needs its value at the same place in the list, with
                ' txtPurNo.Text kept last for the WHERE.
                ExecuteWithParameters("update tblPurchaseMaster set Series=?,InvNo=?,Dated=?,RDate=?,InvMode=?,LrNo=?,LrDate=?,Transport=?,Cases=?,SalesMan=?,AccountNo=?,AccountName=?,Address=?,City=?,DL=?,TIN=?,A1=?,A2=?,A3=?,A4=?,A5=?,Items=?,Remarks=?,Total=?,CstOnAmt=?,CstAmt=?,SurchargeOnAmt=?,SurchargeAmt=?,ExiceOnAmt=?,ExiceAmt=?,VatOnAmt=?,VatAmt=?,CustomerDisc=?,DiscOnAmt=?,DiscAmt=?,SplDiscOnAmt=?,SplDiscAmt=?,LessAny=?,LessAmt=?,AddAny=?,AddAmt=?,RoundOff=?,PayableAmount=?,InWords=?,VatOnAmt1=?,VatAmt1=?,VatOnAmt2=?,VatAmt2=?,VatOnAmt3=?,VatAmt3=?,VatOnAmt4=?,VatAmt4=?,VatOnAmt5=?,VatAmt5=?,VatDescription=?,DealerType=?,State=?,StateCode=?,CessOnAmt=?,CessAmt=?,Cess2OnAmt=?,Cess2Amt=?,SchemeAmt=?,TotalCB=?,TotalQty=?,V1=?,GST1=?,GST2=?,GST3=?,GST4=?,GST5=?,GST6=?,IGST1=?,IGST2=?,IGST3=?,IGST4=?,IGST5=?,IGST6=?,IGSTTotal=?,CGST1=?,CGST2=?,CGST3=?,CGST4=?,CGST5=?,CGST6=?,CGSTTotal=?,SGST1=?,SGST2=?,SGST3=?,SGST4=?,SGST5=?,SGST6=?,SGSTTotal=?,GSTTotal1=?,GSTTotal2=?,GSTTotal3=?,GSTTotal4=?,GSTTotal5=?,GSTTotal6=?,GSTTotal=? where PurNo=?", _
                        cboSeries.Text, txtInvNo.Text, dtpBDate.Text, dtpRDate.Text, cboMode.Text, txtLRNo.Text, txtLrDate.Text, txtTransport.Text, _
                        txtCases.Text, cboSalesMan.Text, txtAccountNo.Text, cboAccountName.Text, txtAddress.Text, City, DL, TIN, _
                        txtA1.Text, txtA2.Text, txtA3.Text, txtA4.Text, txtA5.Text, txtItems.Text, txtRemarks.Text, txtTotal.Text, _
                        txtCstOn.Text, txtCstAmount.Text, txtSurOn.Text, txtSurAmount.Text, txtExiceOn.Text, txtExiceAmount.Text, txtVatOn.Text, txtVatAmount.Text, _
                        txtDiscPercent.Text, txtDiscOn.Text, txtDiscAmount.Text, txtSplDiscOn.Text, txtSplDiscAmount.Text, txtLess.Text, txtLessAmount.Text, txtAdd.Text, _
                        txtAddAmount.Text, RoundOff, txtPayableAmount.Text, InWords, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, _
                        VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, VATDescription, DealerType, _
                        State, StateCode, CessOnAmt, CessAmt, Cess2OnAmt, Cess2Amt, SchemeAmt, TotalCB, _
                        TotalQty, V1, GST1, GST2, GST3, GST4, GST5, GST6, _
                        IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, CGST1, _
                        CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, SGST2, _
                        SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, GSTTotal3, _
                        GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal, txtPurNo.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'A credit purchase is owed to the supplier: its dues row carries the bill as Credit
    Private Sub SaveDues()
        Try
            ' CrDays counts the days from the bill date to the date in MDIForm2.dtpFYear2, and is
            ' negative if the bill date is later. CrProduct is the payable amount times those
            ' days, kept as text. For example, 1000 payable and 30 days gives 30000.
            Dim CrDays As Integer = DateDiff(DateInterval.Day, dtpBDate.Value, MDIForm2.dtpFYear2.Value)
            Dim CrProduct As String = Val(txtPayableAmount.Text) * Val(CrDays)
            ' The dues remark joins the supplier's invoice number and the bill remarks, e.g. "Inv
            ' No.A12 urgent".
            Var1 = "Inv No." & txtInvNo.Text & " " & txtRemarks.Text
            ' The dues row stores the bill's PurNo in its InvNo column and is keyed together with
            ' the financial year and DF 'Purchase'. DeleteDues and TransferToPurchaseMaster find
            ' it by the same three values.
            If RecordExists("select count(InvNo) from tblDuesMaster where InvNo = ? and FYear=? and DF='Purchase'", txtPurNo.Text, FYear) = True Then
                ExecuteWithParameters("update tblDuesMaster set UIdUpdate=?,Dated=?,DueDate=?,AccountNo=?,AccountName=?,A1=?,A2=?,A3=?,Credit=?,Remarks=?,CrDays=?,CrProduct=? where InvNo=? and FYear=? and DF='Purchase'", _
                        UserId, dtpBDate.Text, dtpBDate.Text, txtAccountNo.Text, cboAccountName.Text, txtA1.Text, txtA2.Text, txtA3.Text, _
                        txtPayableAmount.Text, Var1, CrDays, CrProduct, txtPurNo.Text, FYear)
            Else
                ' A new dues row gets its id from AutoCodeDuesId. The bill date is written as
                ' Dated, DueDate and OpDate.
                DuesId = AutoCodeDuesId()
                ExecuteWithParameters("insert into tblDuesMaster(UIdNew,FYear,DF,DuesId,InvNo,Dated,DueDate,AccountNo,AccountName,A1,A2,A3,Credit,OpDate,Remarks,CrDays,CrProduct) values(?,?,'Purchase',?,?,?,?,?,?,?,?,?,?,?,?,?,?)", _
                        UserId, FYear, DuesId, txtPurNo.Text, dtpBDate.Text, dtpBDate.Text, txtAccountNo.Text, cboAccountName.Text, _
                        txtA1.Text, txtA2.Text, txtA3.Text, txtPayableAmount.Text, dtpBDate.Text, Var1, CrDays, CrProduct)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes only this bill's dues row in the current financial year. The key is the one SaveDues
    ''' writes.
    ''' </summary>
    Private Sub DeleteDues()
        Try
            ExecuteWithParameters("delete from tblDuesMaster where DF='Purchase' and InvNo=? and FYear=?", txtPurNo.Text, FYear)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'Each line goes the way a single cancelled line goes, so a batch that a sale, a note or another
    'bill uses stays in stock
    Private Sub Delete()
        Try
            ' The confirmation is asked only when DeleteAlert is "True". Answering No leaves the
            ' bill, its lines and its dues untouched.
            If DeleteAlert = "True" Then
                Dim msg As DialogResult
                msg = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If msg = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' Dues go first, then each line, and the header last.
            DeleteDues()
            ' The lines are read into a table first, so the loop does not depend on the grid. Each
            ' row loads Sl, BatchId and the product name into the fields DeleteProduct reads. A
            ' row with an empty product name or a zero Sl is skipped by DeleteProduct's guard.
            ' Because each detail row is deleted before its batch checks run, the
            ' tblPurchaseDetails check only finds other bills that share the batch.
            Dim lines As DataTable = ParamTable(conSoft, "select Sl,BatchId,ProductName from tblPurchaseDetails where PurNo=?", txtPurNo.Text)
            For Each line As DataRow In lines.Rows
                Sl = CInt(Val(line("Sl").ToString))
                BatchId = line("BatchId").ToString
                cboProductName.Text = line("ProductName").ToString
                DeleteProduct()
            Next
            ' The header is deleted after all lines have gone through DeleteProduct.
            ExecuteWithParameters("delete from tblPurchaseMaster where PurNo=?", txtPurNo.Text)
            ' After the delete, the form moves to the last bill of the current voucher type and
            ' reloads it.
            MoveLast()
            loadindividualSubmit("select * from tblPurchaseMaster where PurNo=?", txtPurNo.Text)
            fillgrid()
            ClearControlsSave()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'A bill moved from another voucher type takes the next number of this one
    Private Sub TransferToPurchaseDetails()
        ' Renumbers the lines of the bill whose number is still in txtSearch. They get the
        ' selected voucher type and the next number from AutoCodePurNo, so txtSearch must hold the
        ' source PurNo when this runs.
        Try
            Dim AutoCodePurNoNew As String = AutoCodePurNo()
            ExecuteWithParameters("update tblPurchaseDetails set DF=?,PurNo=? where PurNo=?", cboDF.Text, AutoCodePurNoNew, txtSearch.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TransferToPurchaseMaster()
        Try
            Dim AutoCodePurNoNew As String = AutoCodePurNo()
            ' The dues row is re-keyed to the new number before the header moves, so it stays
            ' linked to the bill.
            ExecuteWithParameters("update tblDuesMaster set InvNo=? where InvNo=? and DF='Purchase' and FYear=?", AutoCodePurNoNew, txtSearch.Text, FYear)
            ExecuteWithParameters("update tblPurchaseMaster set DF=?,PurNo=? where PurNo=?", cboDF.Text, AutoCodePurNoNew, txtSearch.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SearchPurNo()
        Try
            ' txtPurNo is set first, so the grid fill and the later steps all work on the searched
            ' number. A number with no header row leaves loadindividualSubmit nothing to load.
            txtPurNo.Text = txtSearch.Text
            fillgrid()
            loadindividualSubmit("select * from tblPurchaseMaster where PurNo=?", txtSearch.Text)
            txtFormat()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Buttons"

    ''' <summary>
    ''' Starts a new bill, and only when the user has the PurchaseNew permission. flagSubmit and
    ''' flagSave both True mark a new bill. cmdAdd sets only flagSave, for one more line on an
    ''' existing bill, and cmdModify clears both.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If PurchaseNew = "True" Then
            gridBatch.Visible = False
            ClearControlsSave()
            ClearControlsSubmit()
            ' The return value of AutoCodePurNo is not used here.
            AutoCodePurNo()
            fillgrid()
            flagSubmit = True
            flagSave = True
            cmdAdd.Visible = False
            cmdModify.Visible = False
            cmdCancel.Visible = False
            cmdNew.Enabled = False
            CmdPrint.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdOk.Enabled = True
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            ' Cleared so that a first click on cmdCancel asks for a grid selection instead of
            ' deleting.
            flagGridClick = False
            ' Bill and receive dates are set to today only when today lies between the two
            ' financial-year dates. Otherwise the empty branch leaves them as they are.
            If MDIForm2.dtpFYear1.Value > Today Or MDIForm2.dtpFYear2.Value < Today Then
            Else
                dtpBDate.Value = Today
                dtpRDate.Value = Today
            End If
            ' The payment mode starts from the configured default PInvMode.
            cboMode.Text = PInvMode
            ' The cursor goes to the first header field that is visible and set as a stop, and
            ' falls back to the invoice number.
            If cboAccountName.Visible = True And PurchaseStopAccountName = "True" Then
                cboAccountName.Focus()
            ElseIf cboMode.Visible = True And PurchaseStopMode = "True" Then
                cboMode.Focus()
            Else
                txtInvNo.Focus()
            End If
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        flagSubmit = False
        flagSave = True
        cmdOk.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        CmdPrint.Enabled = False
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False
        ' Only the line-entry fields are cleared. The bill header stays as loaded.
        ClearControlsSave()
        flagGridClick = False
        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        ' The product code box gets focus when it is visible and set as a stop. Otherwise the
        ' product name does.
        If txtCode.Visible = True And PurchaseStopCode = "True" Then
            txtCode.Focus()
        Else
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the loaded bill for line changes. Nothing happens without a bill number, and without
    ''' the PurchaseUpdate permission only a message is shown.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If txtPurNo.Text = "" Then
            MsgBox("No Purchase available")
        ElseIf PurchaseUpdate = "True" Then
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False
            cmdAdd.Visible = True
            cmdModify.Visible = True
            cmdCancel.Visible = True
            flagSave = False
            flagSubmit = False
            cmdOk.Enabled = True
            ' Set to True so that cmdCancel deletes the selected line on its first click.
            flagGridClick = True
            ' The payable amount is copied to PayAmount before NumToWord, which turns it into the
            ' words saved with the header.
            PayAmount = txtPayableAmount.Text
            NumToWord()
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            cmdAdd.Focus()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If PurchaseDelete = "True" Then
            ' With the recycle bin on, DeleteMode runs and then the dues row is removed. Delete,
            ' the other branch, also removes the lines and the header after an optional
            ' confirmation.
            If UseRecycleBin = "True" Then
                DeleteMode()
                DeleteDues()
            Else
                Delete()
            End If
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        If PurchasePrint = "True" Then
            ' Pages and DF tell LoadPrintingSetting which print settings to load for this voucher
            ' type.
            Pages = "Purchase"
            DF = cboDF.Text
            LoadPrintingSetting()
            ' With only one format set, PrintNo1 is used without asking. Otherwise the prompt
            ' lists the formats, e.g. "101, 102" or "101, 102, 103", and a blank answer falls back
            ' to PrintNo1.
            If PrintNo2 = "" Then
                PrintNo = PrintNo1
            Else
                Var1 = PrintNo1 & ", " & PrintNo2
                If PrintNo3 <> "" Then
                    Var1 = Var1 & ", " & PrintNo3
                End If
                Var2 = InputBox("Please enter Print Format No " & Var1)
                If Var2 = "" Then
                    PrintNo = PrintNo1
                Else
                    PrintNo = Var2
                End If
            End If
            ' The print headings are written into tblCompany, which the report reads with each
            ' query. FH1 takes the voucher type. These updates have no WHERE, so every company row
            ' gets the same headings.
            ExecuteWithParameters("Update tblCompany set FH1=?,FH3='Purchase No.'", cboDF.Text)
            ' With duplicate copies on, the report runs twice and FH2 is changed between runs, so
            ' each printout carries its own copy label.
            If DuplicateCopies = "True" Then
                getSQLResult("Update tblCompany set FH2='Original Copy'", False)
                Print()
                getSQLResult("Update tblCompany set FH2='Duplicate Copy'", False)
                Print()
            Else
                getSQLResult("Update tblCompany set FH2=''", False)
                Print()
            End If
        Else
            MsgPermision()
        End If
    End Sub

    'The bill goes to the bill layouts under the names they read
    Private Sub Print()
        Try
            Dim rptGS101 As New CryGS_101
            Dim rptGS102 As New CryGS_102
            Dim rptGS103 As New CryGS_103
            Dim objForm As New frmReport
            Dim MyPurchaseDataSet As New DataSet
            ' tblCompany is cross-joined with the lines so that every line row also carries the
            ' company columns. Sl order keeps the lines in entry order.
            Using da As New OleDbDataAdapter("SELECT * FROM tblCompany, tblPurchaseDetails where PurNo=? order by Sl", conSoft)
                AddParameters(da.SelectCommand, New Object() {txtPurNo.Text})
                da.Fill(MyPurchaseDataSet, "QrySalesDetails")
            End Using
            Using da As New OleDbDataAdapter("SELECT * FROM tblCompany, tblPurchaseMaster where PurNo=?", conSoft)
                AddParameters(da.SelectCommand, New Object() {txtPurNo.Text})
                da.Fill(MyPurchaseDataSet, "QrySalesMaster")
            End Using
            Using da As New OleDbDataAdapter("SELECT * FROM tblCompany", conSoft)
                da.Fill(MyPurchaseDataSet, "QryCompany")
            End Using
            ' Only the printing rows for this voucher type's section of the Purchase page are
            ' loaded.
            Using da As New OleDbDataAdapter("SELECT * FROM tblCompany, tblPrintingMaster where Pages='Purchase' and Sections=?", conSoft)
                AddParameters(da.SelectCommand, New Object() {cboDF.Text})
                da.Fill(MyPurchaseDataSet, "QryPrinting")
            End Using
            ' Only "103" and "102" pick their own layout. Any other value, including a typed-in
            ' number, prints with the 101 layout.
            If PrintNo = "103" Then
                rptGS103.Database.Tables(0).SetDataSource(MyPurchaseDataSet)
                objForm.CRV1.ReportSource = rptGS103
            ElseIf PrintNo = "102" Then
                rptGS102.Database.Tables(0).SetDataSource(MyPurchaseDataSet)
                objForm.CRV1.ReportSource = rptGS102
            Else
                rptGS101.Database.Tables(0).SetDataSource(MyPurchaseDataSet)
                objForm.CRV1.ReportSource = rptGS101
            End If
            ' The report is refreshed and shown, and then sent straight to the printer.
            objForm.CRV1.RefreshReport()
            objForm.Show()
            objForm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Each navigation button moves the number first, then refills the grid and reloads the
        ' header for the new txtPurNo, and then formats the fields.
        MoveNext()
        fillgrid()
        loadindividualSubmit("select * from tblPurchaseMaster where PurNo=?", txtPurNo.Text)
        txtFormat()
    End Sub

    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        MovePrevious()
        fillgrid()
        loadindividualSubmit("select * from tblPurchaseMaster where PurNo=?", txtPurNo.Text)
        txtFormat()
    End Sub

    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        MoveLast()
        fillgrid()
        loadindividualSubmit("select * from tblPurchaseMaster where PurNo=?", txtPurNo.Text)
        txtFormat()
    End Sub

    'The supplier's last bill is the one holding its newest purchase line
    Private Sub cmdLastInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastInv.Click
        ' The inner query finds the highest line Id for this account, and the outer one takes the
        ' PurNo on that line. With no lines for the account, max returns a null, which turns into
        ' "" through ToString and leads to the message.
        mytable = ParamTable(conSoft, "Select max(PurNo) from tblPurchaseDetails where Id=(Select max(Id) from tblPurchaseDetails where AccountNo=?)", txtAccountNo.Text)
        LastPurNo = mytable.Rows(0).Item(0).ToString
        If LastPurNo <> "" Then
            txtPurNo.Text = LastPurNo
            fillgrid()
            loadindividualSubmit("select * from tblPurchaseMaster where PurNo=?", txtPurNo.Text)
            txtFormat()
        Else
            MsgBox("Last Inv not found of this Account")
        End If
    End Sub

    'Steps one number up within the voucher type, stopping at its highest
    Private Function MoveNext() As String
        ' PurNo values are one letter and five zero-padded digits, so the text maximum within one
        ' DF matches the highest number.
        mytable = ParamTable(conSoft, "Select max(PurNo) from tblPurchaseMaster where DF=?", cboDF.Text)
        Var1 = mytable.Rows(0).Item(0).ToString
        ' At the highest number nothing changes. An empty number starts from the first bill
        ' instead.
        If Var1 <> txtPurNo.Text Then
            If txtPurNo.Text = "" Then
                MoveFirst()
            Else
                ' The number is split into its prefix and digits and rebuilt one higher. For
                ' example, "P00041" gives "P" and 41, and becomes "P00042". The next number is
                ' worked out from the current one, not read from the table.
                Var2 = Mid(txtPurNo.Text, 1, 1)
                Var3 = Mid(txtPurNo.Text, 2, txtPurNo.Text.Length)
                txtPurNo.Text = Var2 & Format(CInt(Val(Var3) + 1), "00000")
            End If
        End If
        Return txtPurNo.Text
    End Function

    'Steps one number down within the voucher type, stopping at its lowest
    Private Function MovePrevious() As String
        ' Mirrors MoveNext with the lowest number as the stop. An empty number jumps to the last
        ' bill, and "P00042" becomes "P00041".
        mytable = ParamTable(conSoft, "Select min(PurNo) from tblPurchaseMaster where DF=?", cboDF.Text)
        Var1 = mytable.Rows(0).Item(0).ToString
        If Var1 <> txtPurNo.Text Then
            If txtPurNo.Text = "" Then
                MoveLast()
            Else
                Var2 = Mid(txtPurNo.Text, 1, 1)
                Var3 = Mid(txtPurNo.Text, 2, txtPurNo.Text.Length)
                txtPurNo.Text = Var2 & Format(CInt(Val(Var3) - 1), "00000")
            End If
        End If
        Return txtPurNo.Text
    End Function

#End Region

#Region "Loading"

    ''' <summary>
    ''' Loads the first matching account into the header fields and into shared values that other
    ''' parts of the form read, such as the credit rule used by cboMode_KeyDown. Errors are shown
    ''' from Err.Description.
    ''' </summary>
    Private Sub loadindividualAccountName(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim MyTable3 As New DataSet
            Dim MydataAdapter7 As OleDbDataAdapter
            Dim MydataRow As DataRow
            MyTable3.Clear()
            MydataAdapter7 = New OleDbDataAdapter(strsql, conSoft)
            AddParameters(MydataAdapter7.SelectCommand, values)
            MydataAdapter7.Fill(MyTable3, "tblAccountMaster")
            If MyTable3.Tables("tblAccountMaster").Rows.Count > 0 Then
                MydataRow = MyTable3.Tables("tblAccountMaster").Rows(0)
                txtAccountNo.Text = MydataRow("AccountNo").ToString()
                DL = MydataRow("DLNo").ToString()
                cboAccountName.Text = MydataRow("AccountName").ToString()
                txtAddress.Text = MydataRow("Address1").ToString()
                City = MydataRow("City").ToString()
                BillingOn = MydataRow("BillingOn").ToString()
                CreditAllow = MydataRow("CreditAllow").ToString()
                CashDisc = MydataRow("CashDisc").ToString()
                CreditDisc = MydataRow("CreditDisc").ToString()
                CreditLimit = MydataRow("CreditLimit").ToString()
                CreditDays = MydataRow("CreditDays").ToString()
                LockingDays = MydataRow("Lockingdays").ToString()
                BillsForLocking = MydataRow("BillsForLocking").ToString()
                TinNo = MydataRow("TinNo").ToString()
                ' When GST is on, the tax number shown is the GSTIN in place of TinNo. State,
                ' state code and billing type are also loaded, and Submit uses them.
                If GST = "True" Then
                    TinNo = MydataRow("GSTIN").ToString()
                    State = MydataRow("State").ToString()
                    StateCode = MydataRow("StateCode").ToString()
                    BillingType = MydataRow("BillingType").ToString()
                End If
                TIN = TinNo
                MydataAdapter7.Dispose()
                MyTable3.Dispose()
            Else
                ' No match clears the account fields. CreditLimit, CreditDays, LockingDays and
                ' BillsForLocking are not reset here and keep their earlier values.
                DL = ""
                txtAccountNo.Text = ""
                cboAccountName.Text = ""
                txtAddress.Text = ""
                City = ""
                BillingOn = ""
                CreditAllow = ""
                CashDisc = ""
                CreditDisc = ""
                TinNo = ""
                TIN = ""
                If GST = "True" Then
                    State = ""
                    StateCode = ""
                    BillingType = ""
                End If
                MydataAdapter7.Dispose()
                MyTable3.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the product's master details into the line fields and shared values. The tax box takes
    ''' PurchaseVat and, when GST is on, is overwritten with the GST rate.
    ''' </summary>
    Private Sub loadindividualProductId(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim MyTableProductid As New DataSet
            Dim MydataAdapter6 As OleDbDataAdapter
            Dim MydataRow As DataRow
            MyTableProductid.Clear()
            MydataAdapter6 = New OleDbDataAdapter(strsql, conSoft)
            AddParameters(MydataAdapter6.SelectCommand, values)
            MydataAdapter6.Fill(MyTableProductid, "tblProductMaster")
            If MyTableProductid.Tables("tblProductMaster").Rows.Count > 0 Then
                MydataRow = MyTableProductid.Tables("tblProductMaster").Rows(0)
                cboProductName.Text = MydataRow("ProductName").ToString()
                ProductId = MydataRow("ProductId").ToString()
                ProdId = ProductId
                Groupp = MydataRow("Groupp").ToString()
                Company = MydataRow("Company").ToString()
                CBPack = MydataRow("CBPack").ToString()
                Packing = MydataRow("Packing").ToString()
                cboVat.Text = MydataRow("PurchaseVat").ToString()
                If GST = "True" Then
                    cboVat.Text = MydataRow("GST").ToString()
                    Cess = MydataRow("Cess").ToString()
                    Cess2 = MydataRow("Cess2").ToString()
                    Category = MydataRow("Category").ToString()
                    HSNCode = MydataRow("HSNCode").ToString()
                    Commodity = MydataRow("Commodity").ToString()
                End If
                txtCompany.Text = Company
                txtCBPack.Text = CBPack
                txtPacking.Text = Packing
                txtUnit.Text = MydataRow("Unit").ToString()
                txtRackNo.Text = MydataRow("RackNo").ToString()
                ' HSNCode is loaded only in the GST branch, so without GST this box shows whatever
                ' HSNCode already held.
                txtHSNCode.Text = HSNCode
                txtGST.Text = cboVat.Text
                lblPacking.Text = Packing
                MydataAdapter6.Dispose()
                MyTableProductid.Dispose()
            Else
                ProductId = ""
                ProdId = ""
                Groupp = ""
                Company = ""
                CBPack = ""
                Packing = ""
                cboVat.Text = ""
                If GST = "True" Then
                    ' When GST is on and no product matches, both cess rates are set to "0" rather
                    ' than left empty.
                    Cess = "0"
                    Cess2 = "0"
                    Category = ""
                    HSNCode = ""
                    Commodity = ""
                End If
                txtCompany.Text = ""
                txtCBPack.Text = ""
                txtPacking.Text = ""
                txtUnit.Text = ""
                txtRackNo.Text = ""
                txtHSNCode.Text = ""
                txtGST.Text = ""
                lblPacking.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first matching line of tblPurchaseDetails into the entry fields. That includes Sl
    ''' and BatchId, which DeleteProduct later uses. No match clears the entry fields instead.
    ''' </summary>
    Private Sub loadindividualSave(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim dsSub As New DataSet
            dsSub.Clear()
            Dim adpSub As New OleDbDataAdapter(strsql, conSoft)
            AddParameters(adpSub.SelectCommand, values)
            adpSub.Fill(dsSub, "tblPurchaseDetails")
            If dsSub.Tables("tblPurchaseDetails").Rows.Count > 0 Then
                Dim drSub As DataRow = dsSub.Tables("tblPurchaseDetails").Rows(0)
                ' Val turns an empty or non-numeric Sl into 0, which DeleteProduct treats as no
                ' line selected.
                Sl = CInt(Val(drSub("Sl").ToString()))
                Company = drSub("Company").ToString()
                ProductId = drSub("ProductId").ToString()
                ProdId = ProductId
                cboProductName.Text = drSub("ProductName").ToString()
                BatchId = drSub("BatchId").ToString()
                cboBatchNo1.Text = drSub("BatchNo1").ToString()
                cboBatchNo2.Text = drSub("BatchNo2").ToString()
                dtpEXP.Text = drSub("Exp").ToString()
                ' MRP and amount are shown to two places. For example, 12.5 becomes "12.50".
                txtMrp.Text = Format(CDec(Val(drSub("Mrp").ToString())), "0.00")
                txtRate.Text = drSub("Rate").ToString()
                txtQty.Text = drSub("Qty").ToString()
                txtFree.Text = drSub("Free").ToString()
                txtRpl.Text = drSub("Rpl").ToString()
                txtSize1.Text = drSub("Size1").ToString()
                txtSize2.Text = drSub("Size2").ToString()
                CBPack = drSub("CBPack").ToString()
                txtCB.Text = drSub("CB").ToString()
                txtBonus1.Text = drSub("Bonus1").ToString()
                txtBonus2.Text = drSub("Bonus2").ToString()
                txtSchemeDisc.Text = drSub("SchemeDisc").ToString()
                txtAmount.Text = Format(CDec(Val(drSub("Amount").ToString())), "0.00")
                cboGodown.Text = drSub("Godown").ToString()
                txtCst.Text = drSub("Cst").ToString()
                txtSurcharge.Text = drSub("Surcharge").ToString()
                txtExice.Text = drSub("Exice").ToString()
                cboVat.Text = drSub("Vat").ToString()
                ' The discount box is filled from the SplDisc column.
                txtDisc.Text = drSub("SplDisc").ToString()
                txtC1.Text = drSub("C1").ToString()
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
                SchemeValue = drSub("SchemeValue").ToString()
                Packing = drSub("Packing").ToString()
                adpSub.Dispose()
                dsSub.Dispose()
            Else
                ClearControlsSave()
                adpSub.Dispose()
                dsSub.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

#Region "Header and line fields"

    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        ' While FlagcomboAccount is False, a change of selection loads nothing.
        If FlagcomboAccount = False Then
            Exit Sub
        End If
        loadindividualAccountName("select * from tblAccountMaster where AccountName=?", cboAccountName.Text)
    End Sub

    Private Sub cboAccountName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.LostFocus
        ' The balance is worked out for the account now in txtAccountNo, under the group set just
        ' before. CurrentBalance leaves it in CBalance, and DrCr is added after it.
        Groupp = "Sundry Creditors"
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        txtCurrentBalance.Text = CBalance & DrCr
    End Sub

    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\CashCreditModeS.mp3"
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        ' The list opens as soon as the box gets focus.
        cboMode.DroppedDown = True
    End Sub

    Private Sub cboMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The credit mode is refused only when the account's CreditAllow is "No" and the text
            ' is exactly "CREDIT". The cursor then stays here.
            If CreditAllow = "No" And cboMode.Text = "CREDIT" Then
                MsgBox("Credit not allowed. ")
                Exit Sub
            End If
            txtInvNo.Focus()
        ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Left Then
            cboAccountName.Focus()
        End If
    End Sub

    Private Sub dtpBDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpBDate.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\DateT.mp3"
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    Private Sub dtpBDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpBDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes to the first visible field set as a stop, in this order. Panel1 is shown
            ' for the transport, salesman and A1 to A5 fields and hidden for the line fields. With
            ' no stop set, the product name gets focus.
            If txtTransport.Visible = True And PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            ElseIf txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf cboSalesMan.Visible = True And PurchaseStopSalesMan = "True" Then
                Panel1.Visible = True
                cboSalesMan.Focus()
            ElseIf txtA1.Visible = True And PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtA2.Visible = True And PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA3.Visible = True And PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA4.Visible = True And PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA5.Visible = True And PurchaseStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf txtCode.Visible = True And PurchaseStopCode = "True" Then
                Panel1.Visible = False
                txtCode.Focus()
            Else
                Panel1.Visible = False
                cboProductName.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtInvNo.Focus()
        End If
    End Sub

    'Choosing a product brings its master details and its newest batch's rates
    Private Sub cboProductName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProductName.SelectedIndexChanged
        ' Selections made while FlagcomboProduct is False load nothing.
        If FlagcomboProduct = True Then
            loadindividualProductId("select * from tblProductMaster where ProductName=?", cboProductName.Text)
            ' The newest batch of the product, the one with the highest BatchId, supplies the
            ' stock fields. With no stock rows the max is null, BatchId becomes "", and that empty
            ' id is what gets loaded.
            mytable = ParamTable(conSoft, "Select Max(BatchId) from tblStockMaster where ProductId=?", ProductId)
            BatchId = mytable.Rows(0)(0).ToString()
            loadindividualProduct("select * from tblStockMaster where BatchId=?", BatchId)
            ' CurrentQtyNew leaves the stock quantity in CurrQty, and both quantity boxes show it.
            CurrentQtyNew()
            txtCurrentQty.Text = CurrQty
            txtCQty.Text = CurrQty
        End If
    End Sub

    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\CompanyNameS.mp3"
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        cboCompany.DroppedDown = True
    End Sub

    Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            cboProductName.Focus()
        End If
    End Sub

    'The product list is filtered by the company, so a product of another company is dropped
    Private Sub cboCompany_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.SelectedIndexChanged
        ' The product is cleared only when both the chosen company and the product's company are
        ' set and they differ.
        If cboCompany.Text <> "" And Company <> "" And cboCompany.Text <> Company Then
            cboProductName.Text = ""
        End If
    End Sub

    'A company typed in is written the way the masters keep names
    Private Sub cboCompany_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.LostFocus
        ' Any TextCase setting other than these two leaves the text as typed.
        If TextCase = "Upper Case" Then
            cboCompany.Text = StrConv(cboCompany.Text, VbStrConv.Uppercase)
        ElseIf TextCase = "Proper Case" Then
            cboCompany.Text = StrConv(cboCompany.Text, VbStrConv.ProperCase)
        End If
    End Sub

    Private Sub cboBatchNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves to the second batch, the expiry or the MRP, whichever is first both
            ' visible and set as a stop, and to the rate if none is.
            If cboBatchNo2.Visible = True And PurchaseStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And PurchaseStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf txtMrp.Visible = True And PurchaseStopMRP = "True" Then
                txtMrp.Focus()
            Else
                txtRate.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            cboProductName.Focus()
        End If
    End Sub

    Private Sub cboBatchNo1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo1.LostFocus
        ' Batch numbers are stored in upper case whatever was typed.
        cboBatchNo1.Text = StrConv(cboBatchNo1.Text, VbStrConv.Uppercase, 3)
    End Sub

    Private Sub cboBatchNo2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo2.GotFocus
        ' The list opens on focus only when BatchNoDropDown is "True".
        If BatchNoDropDown = "True" Then
            cboBatchNo2.DroppedDown = True
        End If
    End Sub

    Private Sub cboBatchNo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Same order as after the first batch box. Up goes back to the first batch when it is
            ' a stop, and to the product name otherwise.
            If dtpEXP.Visible = True And PurchaseStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf txtMrp.Visible = True And PurchaseStopMRP = "True" Then
                txtMrp.Focus()
            Else
                txtRate.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If cboBatchNo1.Visible = True And PurchaseStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            Else
                cboProductName.Focus()
            End If
        End If
    End Sub

    Private Sub cboBatchNo2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo2.LostFocus
        cboBatchNo2.Text = StrConv(cboBatchNo2.Text, VbStrConv.Uppercase, 3)
    End Sub

#End Region

#Region "Parameters"

    'Values go to the SQL as parameters, in the order of its ? marks
    Private Sub AddParameters(ByVal cmd As OleDbCommand, ByVal values() As Object)
        ' OleDb fills ? marks by position, not by name, so the values must come in the order of
        ' the ? marks. A Nothing value is sent as an empty string.
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
    End Sub

    Private Function ParamTable(ByVal con As OleDbConnection, ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        ' The adapter opens and closes the connection itself when it is closed, so this works
        ' whatever state conSoft is in.
        Using dd As New OleDbDataAdapter(sql, con)
            AddParameters(dd.SelectCommand, values)
            dd.Fill(table)
        End Using
        Return table
    End Function

    Private Function RecordExists(ByVal sql As String, ByVal ParamArray values() As Object) As Boolean
        Dim table As DataTable = ParamTable(conSoft, sql, values)
        ' Expects a count query. It is True only when a first cell exists and its value is above
        ' zero, so an empty result counts as no record.
        Return table.Rows.Count > 0 AndAlso Val(table.Rows(0)(0).ToString) > 0
    End Function

    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        ' The connection is opened here when closed and left open afterwards.
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Using cmd As New OleDbCommand(sql, conSoft)
            AddParameters(cmd, values)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

#End Region

End Class
