' Builds an insurance payout report. For a chosen date range, and optionally one insurer, it
' copies policies into the scratch table tblLedger, shows them in gridLedger with a balance total,
' and prints them through a report viewer. cmdGo_Click drives the main path: it empties tblLedger,
' then fillLedger2 fills it, binds the grid, calls TotalCalculation and stores the period text in
' tblCompany for the printed header. cmdPrint_Click reads tblLedger joined with tblCompany, so Go
' must run first for the printout to match the screen. Most methods reuse the form-level strQuery,
' strQuery1 and mytable fields as scratch space, each overwriting what the previous query left.
' Choosing an account sets lblAcNo, which Opening uses to total that account's earlier balance.
Imports System.Data
Imports System.Data.OleDb
Public Class frmInsurancePayoutReports
    ''' <summary>
    ''' Scratch SQL text shared by most methods; each one assigns it before running a query, so
    ''' nothing carries over between calls.
    ''' </summary>
    Dim strQuery As String
    Dim strQuery1 As String
    Dim rowcounter As Integer
    ''' <summary>
    ''' Shared result table; each query overwrites it, so a method must finish reading rows before
    ''' it runs its next query into it.
    ''' </summary>
    Dim mytable As DataTable
    Dim mytable2 As DataTable
    Dim mytable3 As DataTable
    Dim mytable4 As DataTable
    Dim mytable5 As DataTable
    Dim mytable6 As DataTable
    Dim var As String
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim flagCrAmount As Boolean = False
    Dim flagDrAmount As Boolean = False
    Dim FlagcomboInvNo As Boolean = False
    Dim reportdaStudent As OleDb.OleDbDataAdapter
    Dim FullPaid As String
    Dim DuplicateValue As String
    ''' <summary>
    ''' AccountNo is reused: fillLedger2 and FillInsurence store the "Period from ... to ..." text
    ''' in it, and Opening inserts it as the ledger row's AccountNo.
    ''' </summary>
    Dim AcGroup, DrAmt, CrAmt, AccountNo, AccountName, InvNo, Dated, DrAmount, CrAmount, NetPaybleAmount As String
    Dim mytable1 As DataTable

    ''' <summary>
    ''' Refills the account list each time the combo gains focus. The group comes from whichever
    ''' radio button is checked (General, Sundry Debtors or Sundry Creditors), and rows whose
    ''' DeleteMode is not 'N' are left out. If no radio button is checked, the list keeps its old
    ''' items but still drops open.
    ''' </summary>
    Private Sub cboAcName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.GotFocus
        If rdoGeneral.Checked = True Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='General' and DeleteMode='N' order by AccountName ", "AccountName", "")
        ElseIf rdoDebtor.Checked = True Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Debtors' and  DeleteMode='N' order by AccountName ", "AccountName", "")
        ElseIf rdoCreditor.Checked = True Then
            FillCombo(cboAcName, conSoft, "select AccountName from tblAccountMaster  where Groupp='Sundry Creditors' and DeleteMode='N' order by AccountName ", "AccountName", "")
        End If
        cboAcName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' tblLedger is rebuilt on every run. Clearing it first keeps rows from an earlier date range
    ''' or insurer out of the grid, the totals and the printout, all of which read the whole table.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        getSQLResult("delete from tblLedger ", False)
        fillLedger2()
    End Sub

    ''' <summary>
    ''' Posts one opening-balance row for the account in lblAcNo. It nets every debit and credit
    ''' dated up to the day before dtpFrom across dues, cash book, bank, and debit or credit notes
    ''' adjusted in the account. CInt rounds each amount to a whole number before summing, and a
    ''' blank amount cannot convert, which sends control to the Catch.
    ''' </summary>
    Private Sub Opening()
        Try
            Dim DrBalance, CrBalance As String
            Dim BankBalance As String
            Dim i As Decimal
            Dim CurrBalance As String
            Dim TotalDr, TotalCr As Decimal
            ' The cutoff is the day before the report start, and the queries use <=. So a From
            ' date of 01-Apr takes entries up to 31-Mar and nothing from the report period.
            dtpOpDate1.Value = DateAdd(DateInterval.Day, -1, dtpFrom.Value)
            strQuery = "select DrAmount from tblDuesMaster  where AccountNo='" & SqlText(lblAcNo.Text) & "' and Dated <= # " & dtpOpDate1.Text & "#"
            'full adjusted debit in dues master 
            mytable = getSQLResult(strQuery, False)
            TotalDr = 0
            For i = 0 To mytable.Rows.Count - 1
                TotalDr = TotalDr + CInt(mytable.Rows(i)("DrAmount").ToString())
            Next
            DrBalance = TotalDr
            strQuery = "select CrAmount from tblDuesMaster  where AccountNo='" & SqlText(lblAcNo.Text) & "' and  Dated <= # " & dtpOpDate1.Text & "#"
            'full adjusted credit in dues master 
            mytable = getSQLResult(strQuery, False)
            TotalCr = 0
            For i = 0 To mytable.Rows.Count - 1
                TotalCr = TotalCr + CInt(mytable.Rows(i)("CrAmount").ToString())
            Next
            CrBalance = TotalCr

            strQuery = "select DrAmount from tblCashBook  where AccountNo='" & SqlText(lblAcNo.Text) & "' and  Date1 <= # " & dtpOpDate1.Text & "#"
            mytable = getSQLResult(strQuery, False)
            TotalDr = 0
            For i = 0 To mytable.Rows.Count - 1
                TotalDr = TotalDr + CInt(mytable.Rows(i)("DrAmount").ToString())
            Next
            DrBalance = Val(DrBalance) + Val(TotalDr)

            strQuery = "select CrAmount from tblCashBook  where AccountNo='" & SqlText(lblAcNo.Text) & "' and  Date1 <= # " & dtpOpDate1.Text & "#"
            mytable = getSQLResult(strQuery, False)
            TotalCr = 0
            For i = 0 To mytable.Rows.Count - 1
                TotalCr = TotalCr + CInt(mytable.Rows(i)("CrAmount").ToString())
            Next
            CrBalance = Val(CrBalance) + Val(TotalCr)

            ' Bank amounts are kept apart because the side they are added to depends on the
            ' account type chosen below.
            strQuery = "select Amount from tblBank  where AccountNo='" & SqlText(lblAcNo.Text) & "' and  Date1 <= # " & dtpOpDate1.Text & "#"
            mytable = getSQLResult(strQuery, False)
            TotalDr = 0
            For i = 0 To mytable.Rows.Count - 1
                TotalDr = TotalDr + CInt(mytable.Rows(i)("Amount").ToString())
            Next
            BankBalance = Val(TotalDr)

            strQuery = "select PaybleAmount from tblDebitNoteMaster  where AccountNo='" & SqlText(lblAcNo.Text) & "' and  Dated <= # " & dtpOpDate1.Text & "# and Adjust='Y' and AdjustType='Adjust in A/c' "
            'full adjusted debit in debit note 
            mytable = getSQLResult(strQuery, False)
            TotalDr = 0
            For i = 0 To mytable.Rows.Count - 1
                TotalDr = TotalDr + CInt(mytable.Rows(i)("PaybleAmount").ToString())
            Next
            DrBalance = Val(DrBalance) + Val(TotalDr)

            strQuery = "select PaybleAmount from tblCreditNoteMaster  where AccountNo='" & SqlText(lblAcNo.Text) & "' and  Dated <= # " & dtpOpDate1.Text & "# and Adjust='Y' and AdjustType='Adjust in A/c' "
            'full adjusted credit in credit note
            mytable = getSQLResult(strQuery, False)
            TotalCr = 0
            For i = 0 To mytable.Rows.Count - 1
                TotalCr = TotalCr + CInt(mytable.Rows(i)("PaybleAmount").ToString())
            Next
            CrBalance = Val(CrBalance) + Val(TotalCr)

            ' For a creditor the bank total adds to the debit side; otherwise it adds to the
            ' credit side. For example, a creditor with Dr 200, Cr 900 and bank 300 nets to Dr 500
            ' against Cr 900.
            If rdoCreditor.Checked = True Then
                DrBalance = Val(DrBalance) + Val(BankBalance)
            Else
                CrBalance = Val(CrBalance) + Val(BankBalance)
            End If


            ' Only the net survives. Dr 500 minus Cr 900 gives -400, and Mid$ from position 2
            ' drops the minus sign, so the row carries Cr 400 and Dr 0. A positive net goes to the
            ' debit side with Cr 0.
            CurrBalance = Val(DrBalance) - Val(CrBalance)
            If Val(CurrBalance) < "0" Then
                CrBalance = Mid$(CurrBalance, 2, CurrBalance.Length)
                DrBalance = "0"
            Else
                DrBalance = CurrBalance
                CrBalance = "0"
            End If

            ' Rows(0) needs an account master row with exactly this name. With none, the indexer
            ' throws and the Catch shows the message, so no opening row is written.
            mytable6 = getSQLResult("Select Address1 from tblAccountMaster where AccountName='" & SqlText(cboAcName.Text) & "'", False)
            AccountName = cboAcName.Text + ", " + mytable6.Rows(0)(0).ToString
            ' An account whose net is 0 gets no opening row; any other account gets a row tagged
            ' InvNo '.Op' and dated dtpFrom.
            If (Val(CrBalance) <> 0 Or Val(DrBalance) <> 0) Then
                strQuery = "Insert into tblLedger(AccountNo,AccountName,InvNo,Dated,DrAmount,CrAmount,CurrBalance,Narration) values('" _
                     & SqlText(AccountNo) & "','" & SqlText(AccountName) & "','.Op','" & dtpFrom.Text & "','" & DrBalance & "','" & CrBalance & "','0','Opening Balance')"
                getSQLResult(strQuery, False)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills tblLedger from two sources, policies in tblSalesMaster and entries in
    ''' tblRepeatInsurence. Both are limited to dtpFrom..dtpTo and, when an insurer is picked, to
    ''' that insurer. Each insert puts report fields into tblLedger columns whose names don't match
    ''' the data, and the select near the end renames them back for the grid.
    ''' </summary>
    Private Sub fillLedger2()
        Try
            Dim i As Integer
            Dim InvNo, Dated, Received, PaybleAmount, Station, AccountName, [Type], PkgQty, CustName As String
            Dim Category, CrAmount, DrAmount, PaidAmount, DetailAmnt, CurrBalance As String
            Dim ModelNo As String
            Dim myGrid2() As Integer

            gridLedger.DataSource = Nothing

            ' An empty insurer box means no insurer filter. Both branches select the same eleven
            ' columns in the same order, which the positional reads below rely on.
            If cboInsurence.Text = "" Then
                strQuery = "Select InvNo,Address1 as [Customer] ,PaybleAmount, PolicyDate, VehicleType, Premium, Commission,Lrdate,Insurence,AreaId,InsuReceived from tblSalesMaster where  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "#"
            Else
                strQuery = "Select InvNo,Address1 as [Customer] ,PaybleAmount, PolicyDate, VehicleType, Premium, Commission,Lrdate,Insurence,AreaId,InsuReceived from tblSalesMaster where  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "#  and Insurence='" & SqlText(cboInsurence.Text) & "'"
            End If

            mytable = getSQLResult(strQuery, False)
            rowcounter = mytable.Rows.Count
            For i = 0 To rowcounter - 1
                ' The local names don't match the columns they hold: Dated takes PolicyDate,
                ' [Type] takes VehicleType, PkgQty takes Premium, DrAmount takes Commission,
                ' Station takes Insurence and CurrBalance takes AreaId. Only the position matters.
                InvNo = mytable.Rows(i)(0).ToString
                CustName = mytable.Rows(i)(1).ToString
                PaybleAmount = mytable.Rows(i)(2).ToString
                Dated = mytable.Rows(i)(3).ToString
                [Type] = mytable.Rows(i)(4).ToString
                PkgQty = mytable.Rows(i)(5).ToString
                DrAmount = mytable.Rows(i)(6).ToString
                CrAmount = mytable.Rows(i)(7).ToString
                Station = mytable.Rows(i)(8).ToString
                CurrBalance = mytable.Rows(i)(9).ToString
                Received = mytable.Rows(i)(10).ToString
                ' The policy date is stored as dd-MMM-yy text. An empty or non-date PolicyDate
                ' makes CDate throw, which ends the loop through the Catch and keeps only the rows
                ' inserted so far.
                Dated = Format(CDate(Dated), "dd-MMM-yy")
                ' Only the first detail row's ProductName is kept as the model; an invoice with no
                ' detail rows gets an empty model.
                mytable1 = getSQLResult("Select ProductName from tblSalesDetails where InvNo='" & SqlText(InvNo) & "'  ", False)
                If mytable1.Rows.Count > 0 Then
                    ModelNo = mytable1.Rows(0)(0).ToString()
                Else
                    ModelNo = ""
                End If

                ' A blank received amount counts as zero, so the balance equals the full
                ' commission.
                If Received = "" Then
                    Received = "0.00"
                End If

                ' Commission still owed: Commission 1500 and Received 1000 give 500, and with
                ' Received blank it stays 1500.
                PaidAmount = Val(DrAmount) - Val(Received)

                ' Column mapping: AccountNo gets the insurer, Station the AreaId, AccountName the
                ' customer and Narration the vehicle type. PaidAmount gets the premium, DrAmount
                ' the commission, CrAmount the amount received, CurrBalance the computed balance
                ' and AreaSL the model.
                strQuery = "Insert into tblLedger(AccountNo,InvNo,Station,AccountName,PaybleAmount,Dated,Narration,PaidAmount,DrAmount,CrAmount,CurrBalance,AreaSL) values('" _
                     & SqlText(Station) & "','" & SqlText(InvNo) & "','" & SqlText(CurrBalance) & "','" & SqlText(CustName) & "','" & SqlText(PaybleAmount) & "','" _
                     & Dated & "','" & SqlText([Type]) & "','" & SqlText(PkgQty) & "','" & SqlText(DrAmount) _
                    & "','" & SqlText(Received) & "','" & PaidAmount & "','" & SqlText(ModelNo) & "')"
                getSQLResult(strQuery, False)
            Next
            'Repeat Insurence
            If cboInsurence.Text = "" Then
                ' Repeat policies go through the same mapping. EntryNo serves as InvNo, its model
                ' is looked up in tblSalesDetails by that number, and ContactNo goes into Station
                ' where AreaId went above.
                strQuery = "Select EntryNo,Customer ,Amount, Dated, Type, Premium, Commission,Remarks,Insurence,ContactNo,Received from tblRepeatInsurence where  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "#"
            Else
                strQuery = "Select EntryNo,Customer ,Amount, Dated, Type, Premium, Commission,Remarks,Insurence,ContactNo,Received  from tblRepeatInsurence where  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "#  and Insurence='" & SqlText(cboInsurence.Text) & "'"
            End If
            mytable = getSQLResult(strQuery, False)
            i = 0
            rowcounter = mytable.Rows.Count
            For i = 0 To rowcounter - 1
                InvNo = mytable.Rows(i)(0).ToString
                CustName = mytable.Rows(i)(1).ToString
                PaybleAmount = mytable.Rows(i)(2).ToString
                Dated = mytable.Rows(i)(3).ToString
                [Type] = mytable.Rows(i)(4).ToString
                PkgQty = mytable.Rows(i)(5).ToString
                DrAmount = mytable.Rows(i)(6).ToString
                CrAmount = mytable.Rows(i)(7).ToString
                Station = mytable.Rows(i)(8).ToString
                CurrBalance = mytable.Rows(i)(9).ToString
                Received = mytable.Rows(i)(10).ToString
                Dated = Format(CDate(Dated), "dd-MMM-yy")
                mytable1 = getSQLResult("Select ProductName from tblSalesDetails where InvNo='" & SqlText(InvNo) & "'  ", False)
                If mytable1.Rows.Count > 0 Then
                    ModelNo = mytable1.Rows(0)(0).ToString()
                Else
                    ModelNo = ""
                End If

                If Received = "" Then
                    Received = "0.00"
                End If

                PaidAmount = Val(DrAmount) - Val(Received)

                strQuery = "Insert into tblLedger(AccountNo,InvNo,Station,AccountName,PaybleAmount,Dated,Narration,PaidAmount,DrAmount,CrAmount,CurrBalance,AreaSL) values('" _
                     & SqlText(Station) & "','" & SqlText(InvNo) & "','" & SqlText(CurrBalance) & "','" & SqlText(CustName) & "','" & SqlText(PaybleAmount) & "','" _
                     & Dated & "','" & SqlText([Type]) & "','" & SqlText(PkgQty) & "','" & SqlText(DrAmount) _
                    & "','" & SqlText(Received) & "','" & PaidAmount & "','" & SqlText(ModelNo) & "')"
                getSQLResult(strQuery, False)
            Next
            gridLedger.Visible = True
            ' The aliases undo the column mapping so the grid headers read as insurance fields.
            ' Ordering by InvNo interleaves sales and repeat rows.
            Dim selectquery As String = "Select AccountNo as [Insurence],InvNo,AreaSL as [Model],Station as [ContactNo],AccountName as [Customer],PaybleAmount,Dated as [PolictDate]," & _
                                         "Narration as [Type],PaidAmount as [Premium],DrAmount as [Commission],CrAmount as [Received],CurrBalance as [Balance] from tblLedger " & _
                                            " order by InvNo "
            Dim data1 As New DataTable
            data1 = getSQLResult(selectquery, False)
            gridLedger.DataSource = data1

            ' Column widths and read-only mode are applied only when rows came back; an empty
            ' result leaves the grid's earlier settings.
            If data1.Rows.Count > 0 Then
                'gridLedger column widths
                myGrid2 = New Integer() {100, 100, 100, 200, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100}
                SetGridColWidth(data1, gridLedger, myGrid2, "Rahul")
                gridLedger.ReadOnly = True
            End If

            ' TotalCalculation sums the CurrBalance column, which holds the per-policy balance
            ' written above, so it must run after both insert loops.
            TotalCalculation()

            ' The period text goes into tblCompany.DLNO1 on every company row, where the join in
            ' PrintNew picks it up for the printed report.
            AccountNo = "Period from " & dtpFrom.Text & " to " & dtpTo.Text
            getSQLResult("Update tblCompany set DLNO1='" & AccountNo & "'", False)
            ' After this report only the balance link is shown; the payable and paid totals are
            ' hidden.
            LnkPaybleAmount.Visible = False
            LnkPaidAmount.Visible = False
            LnkBalance.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For each sale in the date range, stores in tblSalesMaster.NoOfDays the number of days from
    ''' DODate to ReceivedOn. A sale not yet received is measured to today, so its count grows on
    ''' later runs. For example, DODate 01-Jan with ReceivedOn 11-Jan stores 10.
    ''' </summary>
    Private Sub FillDays()
        Dim i As Integer
        Dim DODate, ReceivedOn As Date
        Dim InvNo, NoOfDay, Dated, ReceivedText As String
        strQuery = "Select InvNo,DODate,ReceivedOn from tblSalesMaster where   Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "# "
        mytable = getSQLResult(strQuery, False)
        rowcounter = mytable.Rows.Count
        For i = 0 To rowcounter - 1
            InvNo = mytable.Rows(i)(0).ToString
            ' DODate is filled from the row's text, so this is a string-to-Date conversion; with
            ' no Try in this method, any failure reaches the caller.
            DODate = mytable.Rows(i)(1).ToString
            ReceivedText = mytable.Rows(i)(2).ToString
            If ReceivedText = "" Then
                ReceivedOn = Today
            Else
                ReceivedOn = CDate(ReceivedText)
            End If
            NoOfDay = DateDiff(DateInterval.Day, DODate, ReceivedOn)
            strQuery = "Update tblSalesMaster set NoOfDays='" & NoOfDay & "' where InvNo='" & SqlText(InvNo) & "'"
            getSQLResult(strQuery, False)
        Next
    End Sub
    ''' <summary>
    ''' Shows policies straight from tblSalesMaster without going through tblLedger, so the totals
    ''' links keep whatever they last held. Here the insurer filter compares against the LrDate
    ''' column.
    ''' </summary>
    Private Sub FillInsurence()
        Dim mytable As Object
        If cboInsurence.Text = "" Then
            strQuery = "Select Address1 as [Customer] ,PaybleAmount, PolicyDate, VehicleType, Premium, Commission from tblSalesMaster where  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "#  order by InvNo "
        Else
            strQuery = "Select Address1 as [Customer] ,PaybleAmount, PolicyDate, VehicleType, Premium, Commission from tblSalesMaster where  Dated >= # " & dtpFrom.Text & "#   and Dated <= # " & dtpTo.Text & "# and LrDate='" & SqlText(cboInsurence.Text) & "'  order by InvNo "
        End If

        mytable = New DataTable
        mytable = getSQLResult(strQuery, False)
        gridLedger.DataSource = mytable
        Dim myGrid2() As Integer
        ' As in fillLedger2, widths are set only when rows exist, and then the period text is
        ' stored for printing.
        If mytable.Rows.Count > 0 Then
            'gridLedger column widths
            myGrid2 = New Integer() {150, 120, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable, gridLedger, myGrid2, "Rahul")
            gridLedger.ReadOnly = True
        End If
        gridLedger.Visible = True
        AccountNo = "Period from " & dtpFrom.Text & " to " & dtpTo.Text
        getSQLResult("Update tblCompany set DLNO1='" & AccountNo & "'", False)
        LnkPaybleAmount.Visible = False
        LnkPaidAmount.Visible = False
        LnkBalance.Visible = True
    End Sub

    ''' <summary>
    ''' Computes three totals from tblLedger. The balance uses every row dated up to dtpTo. The
    ''' payable and paid links end up with totals for dtpFrom..dtpTo only, because the later queries
    ''' overwrite them after the balance is taken.
    ''' </summary>
    Private Sub TotalCurrBalanceNew()
        Try
            Dim Tot As Decimal
            strQuery = "select DrAmount from tblLedger  where Dated <= # " & dtpTo.Text & "#"
            mytable = getSQLResult(strQuery, False)
            Dim i As Decimal
            Dim DrCr As String
            Tot = 0
            For i = 0 To mytable.Rows.Count - 1
                ' CInt rounds each amount to a whole number and throws on a blank value, which
                ' sends control to the Catch.
                Tot = Tot + CInt(mytable.Rows(i)("DrAmount").ToString())
            Next
            LnkPaybleAmount.Text = Tot
            LnkPaybleAmount.Text = Format(CDec(LnkPaybleAmount.Text), "0.00")


            strQuery1 = "select CrAmount from tblLedger where Dated <= # " & dtpTo.Text & "#"
            mytable = getSQLResult(strQuery1, False)
            Tot = 0
            For i = 0 To mytable.Rows.Count - 1
                Tot = Tot + CInt(mytable.Rows(i)("CrAmount").ToString())
            Next
            LnkPaidAmount.Text = Tot
            LnkPaidAmount.Text = Format(CDec(LnkPaidAmount.Text), "0.00")


            ' For example, debits of 1000 and credits of 1500 give -500; the leading minus is
            ' removed and the text becomes "500.00 Cr". A zero or positive difference is tagged
            ' Dr.
            LnkBalance.Text = Val(LnkPaybleAmount.Text) - Val(LnkPaidAmount.Text)
            Dim ch As String
            Dim Loan As String
            ch = Mid$(LnkBalance.Text, 1, 1)
            Loan = LnkBalance.Text
            If ch = "-" Then
                LnkBalance.Text = Mid$(Loan, 2, Loan.Length)
                DrCr = "Cr"
                ' The update has no Where clause, so in both branches the absolute balance
                ' overwrites PaidAmount on every tblLedger row.
                getSQLResult("Update tblLedger set PaidAmount='" & LnkBalance.Text & "' ", False)
            Else
                DrCr = "Dr"
                getSQLResult("Update tblLedger set PaidAmount='" & LnkBalance.Text & "' ", False)
            End If

            LnkBalance.Text = Format(CDec(LnkBalance.Text), "0.00") + " " + DrCr


            ' These period totals replace the cumulative values shown earlier in the two links.
            strQuery = "select DrAmount from tblLedger where Dated >= # " & dtpFrom.Text & "# and Dated <= # " & dtpTo.Text & "#"
            mytable = getSQLResult(strQuery, False)
            Tot = 0
            For i = 0 To mytable.Rows.Count - 1
                Tot = Tot + CInt(mytable.Rows(i)("DrAmount").ToString())
            Next
            LnkPaybleAmount.Text = Tot
            LnkPaybleAmount.Text = Format(CDec(LnkPaybleAmount.Text), "0.00")

            strQuery1 = "select CrAmount from tblLedger where Dated >= # " & dtpFrom.Text & "# and Dated <= # " & dtpTo.Text & "#"
            mytable = getSQLResult(strQuery1, False)
            Tot = 0
            For i = 0 To mytable.Rows.Count - 1
                Tot = Tot + CInt(mytable.Rows(i)("CrAmount").ToString())
            Next
            LnkPaidAmount.Text = Tot
            LnkPaidAmount.Text = Format(CDec(LnkPaidAmount.Text), "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Walks tblLedger in date and invoice order, keeping a running balance in which debits add and
    ''' credits subtract. Each step writes the absolute value into CurrBalance and its side, Dr or
    ''' Cr, into AreaSL.
    ''' </summary>
    Private Sub FillDebitCredit()
        Try
            Dim i As Integer
            ' The running balance starts at zero, a Decimal's default, so the first row's balance
            ' is just its own Dr minus Cr.
            Dim CurrBalance As Decimal
            Dim DrAmount, CrAmount, InvNo, AreaSL As String
            strQuery = "Select DrAmount,CrAmount,InvNo from tblLedger order by Dated,InvNo "
            mytable = Nothing
            mytable = getSQLResult(strQuery, False)
            For i = 0 To mytable.Rows.Count - 1
                DrAmount = mytable.Rows(i)(0).ToString
                CrAmount = mytable.Rows(i)(1).ToString
                InvNo = mytable.Rows(i)(2).ToString
                ' For example, Dr 100 gives 100 Dr, and a following Cr 250 gives -150, stored as
                ' 150 Cr.
                CurrBalance = CDbl(CurrBalance) + Val(DrAmount) - Val(CrAmount)
                Dim Ch As String
                Dim CurrentBalance As String
                CurrentBalance = Val(CurrBalance)
                Ch = Mid$(CurrBalance, 1, 1)
                If Ch = "-" Then
                    CurrentBalance = Mid$(CurrentBalance, 2, CurrentBalance.Length)
                    AreaSL = "Cr"
                Else
                    AreaSL = "Dr"
                End If
                ' The update is keyed by InvNo, so rows sharing an invoice number all end with the
                ' value computed for the last of them in this order.
                strQuery = "Update tblLedger set CurrBalance = '" & CurrentBalance & " ' ,AreaSl='" & AreaSL & "' where InvNo='" & InvNo & "' "
                getSQLResult(strQuery, False)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sums the CurrBalance column, which holds each row's balance after fillLedger2. CInt rounds
    ''' each row to a whole number first.
    ''' </summary>
    Private Sub TotalCalculation()
        Try
            Dim i, CurrBalance As Decimal
            strQuery = "select CurrBalance from tblLedger  "
            mytable = getSQLResult(strQuery, False)
            For i = 0 To mytable.Rows.Count - 1
                CurrBalance = CurrBalance + CInt(mytable.Rows(i)(0).ToString())
            Next
            ' An empty tblLedger leaves the total at zero and shows "0.00"; balances of 1500 and
            ' 500 show "2000.00".
            LnkBalance.Text = CurrBalance
            LnkBalance.Text = Format(CDec(LnkBalance.Text), "0.00")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Picking an account puts its AccountNo into lblAcNo, which Opening filters on.
    ''' </summary>
    Private Sub cboAcName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcName.SelectedIndexChanged
        loadindividualAccount("Select * from tblAccountMaster where AccountName = '" & SqlText(cboAcName.Text) & "'")
    End Sub
    ''' <summary>
    ''' Runs the given query and copies the first row's AccountNo into lblAcNo, or clears the label
    ''' when nothing matches. Errors are reported through Err.Description because the Catch has no
    ''' exception variable.
    ''' </summary>
    Private Sub loadindividualAccount(ByVal strsql As String)
        Dim myDataAdapter As OleDbDataAdapter
        Dim myDataRow As DataRow
        Dim myDataSet As New DataSet()
        Try
            myDataSet.Clear()
            myDataAdapter = New OleDb.OleDbDataAdapter(strsql, conSoft)
            myDataAdapter.Fill(myDataSet, "tblAccountMaster")
            If myDataSet.Tables("tblAccountMaster").Rows.Count > 0 Then
                myDataRow = myDataSet.Tables("tblAccountMaster").Rows(0)
                lblAcNo.Text = myDataRow("AccountNo").ToString()
            Else
                lblAcNo.Text = ""
            End If
            myDataAdapter.Dispose()
            myDataSet.Dispose()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        PrintNew()
    End Sub

    ''' <summary>
    ''' Prints the ledger report. Crossing tblCompany with tblLedger gives each ledger row the
    ''' company fields, including the period text in DLNO1, and the company table is loaded
    ''' separately. Both go into one DataSet as QryLedger and QryCompany, which is given to the
    ''' report's first table before the viewer is shown and printed.
    ''' </summary>
    Private Sub PrintNew()
        Try
            Dim obj As New CryInsurenceNew
            Dim frm As New frmReport()
            strQuery1 = "SELECT * fROM tblCompany, tblLedger   order by Dated, InvNo"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim ds As New DataSet
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent.Fill(ds, "QryLedger")
            reportdaStudent.Dispose()
            Dim da As OleDb.OleDbDataAdapter
            da = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            da.Fill(ds, "QryCompany")
            da.Dispose()
            ds.Dispose()
            obj.Database.Tables(0).SetDataSource(ds)
            frm.CRV1.ReportSource = obj
            frm.Show()
            frm.CRV1.PrintReport()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Same print path as PrintNew but for tblDO, and the viewer is refreshed before it is shown.
    ''' </summary>
    Private Sub Print()
        Try
            Dim obj As New CryDO
            Dim frm As New frmReport()
            strQuery = "SELECT tblCompany.FirmId, tblDO.* FROM tblCompany, tblDO  order by Dated,InvNo"
            strQuery1 = "SELECT * FROM tblCompany"

            Dim ds As New DataSet
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            reportdaStudent.Fill(ds, "QryDO")
            reportdaStudent.Dispose()
            Dim da As OleDb.OleDbDataAdapter
            da = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            da.Fill(ds, "QryCompany")
            da.Dispose()
            ds.Dispose()
            obj.Database.Tables(0).SetDataSource(ds)
            frm.CRV1.ReportSource = obj
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the report period from the main form's dtpFYear1 to today and selects the creditor
    ''' group, so the account list has a filter on first focus.
    ''' </summary>
    Private Sub frmInsurancePayoutReports_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdoCreditor.Checked = True
        lblAcNo.Text = ""
        dtpFrom.Value = MDIForm1.dtpFYear1.Value
        dtpTo.Value = Today
        dtpOpDate1.Value = MDIForm1.dtpFYear1.Value
        dtpOpDate2.Value = Today
    End Sub

    ''' <summary>
    ''' Reloads the insurer list from tblGeneralMaster rows in GroupId '53' each time the box gets
    ''' focus. Leaving the box empty means fillLedger2 includes all insurers.
    ''' </summary>
    Private Sub cboInsurence_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInsurence.GotFocus
        FillCombo(cboInsurence, conSoft, "Select Name from tblGeneralMaster where GroupId ='53' order by Name", "Name", "")
        cboInsurence.DroppedDown = True

    End Sub

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal: A'B becomes A''B.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
End Class
