Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO
Imports System.Management
Imports System.Object
Imports Microsoft.Office.Interop
Imports Word = Microsoft.Office.Interop.Word
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop.Excel
Imports System.Drawing.Drawing2D
Imports System.DateTime
Imports VeldeTra.ModConnectivity
Imports System.Security.AccessControl
Imports System.Security.Cryptography
Imports System.Text
Imports System.Net
Imports System.Deployment.Application
Imports System.ComponentModel

Partial Module ModFunction

    Private ReadOnly KeyGenerator As New RNGCryptoServiceProvider()

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal: it's becomes
    ''' it''s. Every query in this module that quotes ProductId, BatchId, AccountNo, Pages, DF,
    ''' VatPlan or SMSPages passes through it.
    ''' </summary>
    Private Function SafeSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Returns a value from 0 to maxValue - 1. Four random bytes become an unsigned 32-bit number,
    ''' which is reduced modulo maxValue; for example, a raw value of 70 with maxValue 32 gives 6. A
    ''' maxValue of 0 throws on the division, and a negative one throws in CUInt.
    ''' </summary>
    Private Function SecureRandomIndex(ByVal maxValue As Integer) As Integer
        Dim buffer(3) As Byte
        KeyGenerator.GetBytes(buffer)
        Return CInt(BitConverter.ToUInt32(buffer, 0) Mod CUInt(maxValue))
    End Function

    ''' <summary>
    ''' Computes the stock of the batch named by the module fields ProductId and BatchId, stores it
    ''' in CurrQty and writes it to tblStockMaster. The result is opening stock plus purchases,
    ''' credit notes and surplus, minus sales, debit notes, shortage and damage. StockOnDateOp and
    ''' StockOnDate are appended raw to the WHERE clauses, so they must be empty or begin with a
    ''' condition such as " and ...". The sales flags must already be loaded by
    ''' loadindividualControl.
    ''' </summary>
    Public Function CurrentQtyBatchWiseNew()
        Try
            If BatchId = "B0010390" Then
                BatchId = BatchId
            End If
            Dim StockOP, Purchase, SalesDetails, Sortage, Surplus, Adjustment As String
            ' A Sum with no matching rows still returns one row holding NULL, and its ToString is
            ' "", so the Else branch is not what covers an empty batch; the checks further down
            ' turn "" into "0". Opening stock has its own date filter, StockOnDateOp.
            mytable = getSQLResult("select Sum(OpeningQty) from tblStockMaster where ProductId ='" & SafeSql(ProductId) & "' and BatchId='" & SafeSql(BatchId) & "'  and DeleteMode='N' " & StockOnDateOp, False)
            If mytable.Rows.Count > 0 Then
                StockOP = mytable.Rows(0).Item(0).ToString
            Else
                StockOP = "0"
            End If

            ' tblAdjustment rows are split by Category. In the total below, 'Sortage' and 'Damage'
            ' lower stock and 'Surplus' raises it.
            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & SafeSql(ProductId) & "' and BatchId='" & SafeSql(BatchId) & "' and Category='Sortage'  " & StockOnDate, False)
            If mytable.Rows.Count > 0 Then
                Sortage = mytable.Rows(0).Item(0).ToString
            Else
                Sortage = "0"
            End If
            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & SafeSql(ProductId) & "' and BatchId='" & SafeSql(BatchId) & "' and Category='Damage'   " & StockOnDate, False)
            If mytable.Rows.Count > 0 Then
                Adjustment = mytable.Rows(0).Item(0).ToString
            Else
                Adjustment = "0"
            End If
            mytable = getSQLResult("select Sum(Qty) from tblAdjustment where ProductId ='" & SafeSql(ProductId) & "' and BatchId='" & SafeSql(BatchId) & "' and Category='Surplus'   " & StockOnDate, False)
            If mytable.Rows.Count > 0 Then
                Surplus = mytable.Rows(0).Item(0).ToString
            Else
                Surplus = "0"
            End If

            ' Var1 is a shared module field and is used here as scratch. It collects extra Union
            ' All branches, so tblSalesDetails2 and tblSalesDetails3 count only when their control
            ' flags hold the text "True".
            Var1 = ""
            If CalculateSales2Stock = "True" Then
                Var1 = " Union All Select Qty, Free from tblSalesDetails2 where ProductId ='" & SafeSql(ProductId) & "'  and BatchId='" & SafeSql(BatchId) & "' and Transfer='N' and DeleteMode='N'   " & StockOnDate
            End If

            If CalculateSales3Stock = "True" Then
                Var1 = Var1 & " Union All Select Qty, Free from tblSalesDetails3 where ProductId ='" & SafeSql(ProductId) & "'  and BatchId='" & SafeSql(BatchId) & "' and Transfer='N' and DeleteMode='N'   " & StockOnDate
            End If
            ' Union All keeps duplicate rows, so every line is counted once. The outer query sums
            ' the derived table aliased tblSalesDetails, and Qty and Free both reduce stock.
            ' Val("") is 0, so a NULL sum adds nothing.
            mytable = getSQLResult("select Sum(tblSalesDetails.Qty) , Sum(tblSalesDetails.Free) from (Select Qty, Free from tblSalesDetails where ProductId ='" & SafeSql(ProductId) & "' and BatchId='" & SafeSql(BatchId) & "' and Transfer='N' and DeleteMode='N'   " & StockOnDate & Var1 & ") tblSalesDetails ", False)
            If mytable.Rows.Count > 0 Then
                SalesDetails = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
            Else
                SalesDetails = "0"
            End If

            ' Debit-note quantities and free units are added on top of the sales total already
            ' held in SalesDetails.
            mytable = getSQLResult("select Sum(Qty) , Sum(Free) from tblDebitNoteDetails where ProductId ='" & SafeSql(ProductId) & "'  and BatchId='" & SafeSql(BatchId) & "' and DeleteMode='N'   " & StockOnDate, False)
            If mytable.Rows.Count > 0 Then
                SalesDetails = Val(SalesDetails) + Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
            Else
                SalesDetails = "0"
            End If
            ' Purchases and credit notes are combined in one derived table, and both paid and free
            ' quantities add to stock.
            mytable = getSQLResult("select Sum(tblPurchaseDetails.Qty) , Sum(tblPurchaseDetails.Free) from (Select Qty, Free from tblPurchaseDetails where ProductId ='" & SafeSql(ProductId) & "'  and BatchId='" & SafeSql(BatchId) & "' and Transfer='N' and DeleteMode='N'   " & StockOnDate & "" &
                                   "   Union All Select Qty, Free from tblCreditNoteDetails where ProductId ='" & SafeSql(ProductId) & "'  and BatchId='" & SafeSql(BatchId) & "' and DeleteMode='N'  " & StockOnDate & ") tblPurchaseDetails ", False)
            If mytable.Rows.Count > 0 Then
                Purchase = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
            Else
                Purchase = "0"
            End If
            ' Blank strings from NULL sums are normalised to "0" before the arithmetic.
            If StockOP = "" Then
                StockOP = "0"
            End If
            If Purchase = "" Then
                Purchase = "0"
            End If
            If Sortage = "" Then
                Sortage = "0"
            End If
            If Adjustment = "" Then
                Adjustment = "0"
            End If
            If Surplus = "" Then
                Surplus = "0"
            End If
            If SalesDetails = "" Then
                SalesDetails = "0"
            End If

            ' Worked example: opening 10, purchase 5 plus 1 free, surplus 2 gives 18; sales 7,
            ' shortage 1, damage 0 gives 8; CurrQty becomes "10.000", three decimals.
            CurrQty = Format(CDec(Val(Val(Val(StockOP) + Val(Purchase) + Val(Surplus)) - Val(Val(SalesDetails) + Val(Sortage) + Val(Adjustment)))), "0.000")
            ' The string "0" is converted to a number for the comparison, so a zero balance marks
            ' the batch FullSale='Y'. Any other value, including a negative one such as -2.000, is
            ' written to CQty as an unquoted numeric literal.
            If Val(CurrQty) = "0" Then
                getSQLResult("Update tblStockMaster set FullSale='Y',CQty=0 where ProductId='" & SafeSql(ProductId) & "' and BatchId='" & SafeSql(BatchId) & "'", False)
            Else
                getSQLResult("Update tblStockMaster set FullSale='N',CQty=" & CurrQty & " where ProductId='" & SafeSql(ProductId) & "' and BatchId='" & SafeSql(BatchId) & "'", False)
            End If

        Catch ex As Exception
            ' Errors are only shown in a message box, so the caller carries on with whatever
            ' CurrQty held before.
            MsgBox(Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Stock for the batch as of DateOpening, with both ends of the range included. It reads
    ''' shortage from tblSortage and adds it, always includes tblSalesDetails2 and leaves out
    ''' tblSalesDetails3. It only sets CurrQty, to two decimals, and writes nothing back.
    ''' </summary>
    Public Function CurrentQtyBatchWiseNewValuation()
        Try
            Dim StockOP, Purchase, SalesDetails, Sortage As String
            ' DateOpening is placed between # delimiters as a Jet/Access date literal, so its text
            ' must be a date format that engine parses.
            mytable = getSQLResult("select Sum(OpeningQty) from tblStockMaster where ProductId ='" & SafeSql(ProductId) & "' and BatchId='" & SafeSql(BatchId) & "'  and DeleteMode='N'  and  OpeningDate<= # " & DateOpening & "#  ", False)
            If mytable.Rows.Count > 0 Then
                StockOP = mytable.Rows(0).Item(0).ToString
            Else
                StockOP = "0"
            End If

            mytable = getSQLResult("select Sum(Qty) from tblSortage where ProductId ='" & SafeSql(ProductId) & "' and BatchId='" & SafeSql(BatchId) & "'  and  Dated<= # " & DateOpening & "#  ", False)
            If mytable.Rows.Count > 0 Then
                Sortage = mytable.Rows(0).Item(0).ToString
            Else
                Sortage = "0"
            End If

            ' Sales, second sales and debit notes are unioned, and their Qty and Free are summed
            ' together.
            mytable = getSQLResult("select Sum(tblSalesDetails.Qty) , Sum(tblSalesDetails.Free) from (Select Qty, Free from tblSalesDetails where ProductId ='" & SafeSql(ProductId) & "' and BatchId='" & SafeSql(BatchId) & "' and Transfer='N' and DeleteMode='N' and  Dated<= # " & DateOpening & "#  " &
                                   "Union All Select Qty, Free from tblSalesDetails2 where ProductId ='" & SafeSql(ProductId) & "'  and BatchId='" & SafeSql(BatchId) & "' and Transfer='N' and DeleteMode='N' and  Dated<= # " & DateOpening & "# " &
                                   "Union All Select Qty, Free from tblDebitNoteDetails where ProductId ='" & SafeSql(ProductId) & "'  and BatchId='" & SafeSql(BatchId) & "'  and DeleteMode='N' and  Dated<= # " & DateOpening & "#) tblSalesDetails ", False)


            If mytable.Rows.Count > 0 Then
                SalesDetails = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
            Else
                SalesDetails = "0"
            End If

            mytable = getSQLResult("select Sum(tblPurchaseDetails.Qty) , Sum(tblPurchaseDetails.Free) from (Select Qty, Free from tblPurchaseDetails where ProductId ='" & SafeSql(ProductId) & "'  and BatchId='" & SafeSql(BatchId) & "' and Transfer='N' and DeleteMode='N' and  Dated<= # " & DateOpening & "# " &
                                   "Union All Select Qty, Free from tblCreditNoteDetails where ProductId ='" & SafeSql(ProductId) & "'  and BatchId='" & SafeSql(BatchId) & "'  and DeleteMode='N' and  Dated<= # " & DateOpening & "#) tblPurchaseDetails ", False)
            If mytable.Rows.Count > 0 Then
                Purchase = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString)
            Else
                Purchase = "0"
            End If
            ' Worked example: opening 10 + purchase 6 + shortage 1 = 17, minus sales 8, gives
            ' "9.00". Val treats "" as 0, so no blank checks are needed here.
            CurrQty = Format(CDec(Val(Val(StockOP) + Val(Purchase) + Val(Sortage)) - Val(SalesDetails)), "0.00")

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Sets CurrBalance for AccountNo from its ledger group. Sundry Debtors: dues debit minus (cash
    ''' credit + discount), so 5000 - (3000 + 200) = 1800. Sundry Creditors: dues credit minus (cash
    ''' debit + discount). Any other group leaves CurrBalance unchanged.
    ''' </summary>
    Public Sub Balance()
        Try
            Dim CashCr, CashDr, DuesCr, DuesDr, Group, CashDisc, CashBank As String
            mytable = getSQLResult("select Groupp from tblAccountMaster where AccountNo ='" & SafeSql(AccountNo) & "' ", False)
            ' Rows(0) is read without a count check, so an unknown account throws here and the
            ' catch shows the message.
            Group = mytable.Rows(0).Item(0).ToString
            mytable = getSQLResult("select Sum(Debit),Sum(Credit),Sum(Disc),Sum(BankCharges) from tblCashBook where AcNo ='" & SafeSql(AccountNo) & "' ", False)
            CashDr = Val(mytable.Rows(0).Item(0).ToString)
            CashCr = Val(mytable.Rows(0).Item(1).ToString)
            CashDisc = Val(mytable.Rows(0).Item(2).ToString)
            CashBank = Val(mytable.Rows(0).Item(3).ToString)
            mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblDuesMaster where AccountNo ='" & SafeSql(AccountNo) & "' ", False)
            DuesDr = mytable.Rows(0).Item(0).ToString
            DuesCr = mytable.Rows(0).Item(1).ToString

            If Group = "Sundry Debtors" Then
                CurrBalance = (Val(DuesDr)) - (Val(Val(CashCr) + Val(CashDisc)))
            ElseIf Group = "Sundry Creditors" Then
                CurrBalance = (Val(DuesCr)) - (Val(Val(CashDr) + Val(CashDisc)))
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the activation database and makes 20001 attempts (j runs from 0 to 20000) at a
    ''' 16-character key drawn from a 32-symbol alphabet without I, L, O or 0. A key already in
    ''' tblTesting is skipped, so fewer rows than attempts may be added. Serial numbers are then
    ''' assigned.
    ''' </summary>
    Public Sub GenerateProductKey()
        StartingActivation()
        For j = 0 To 20000
            Dim chars() As Char
            chars = "ABCDEFGHJKMNPQRSTUVWXYZ123456789".ToCharArray()
            Dim i As Integer
            Var1 = ""
            For i = 0 To 15
                Var1 += chars(SecureRandomIndex(chars.Length))
            Next
            ' Mid is 1-based, so the cuts at 1, 5, 9 and 13 give the XXXX-XXXX-XXXX-XXXX layout.
            Var1 = Mid(Var1, 1, 4) & "-" & Mid(Var1, 5, 4) & "-" & Mid(Var1, 9, 4) & "-" & Mid(Var1, 13, 4)
            If Not isidexistActivation("select count(T1) from tblTesting where  T1 = '" & Var1 & "' ") Then
                getSQLResultActivation("Insert into tblTesting(T1) values( '" & Var1 & "')", False)
            End If

        Next
        GenerateSerialNo()
    End Sub
    ''' <summary>
    ''' Gives a serial number to each key still marked SerialNo='N', in T1 order. The key travels to
    ''' RandomSerailNo through the shared field Var2, so nothing else may change Var2 during the
    ''' loop. The activation connection is closed at the end.
    ''' </summary>
    Public Sub GenerateSerialNo()
        mytable = getSQLResultActivation("Select T1 from tblTesting where SerialNo='N' order by T1", False)
        For j = 0 To mytable.Rows.Count - 1
            Var2 = mytable.Rows(j).Item(0).ToString
            RandomSerailNo()

        Next
        conSoftActivation.Close()
    End Sub

    ''' <summary>
    ''' Draws 12 digits, and leading zeros are possible. An unused value is stored as T2 for key
    ''' Var2 and the key is marked SerialNo='Y'. On a collision it calls itself again, so each
    ''' repeat adds one level of recursion.
    ''' </summary>
    Public Sub RandomSerailNo()
        Dim chars() As Char
        chars = "0123456789".ToCharArray()
        Dim i As Integer
        Var1 = ""
        For i = 1 To 12
            Var1 += chars(SecureRandomIndex(chars.Length))
        Next

        If Not isidexistActivation("select count(T2) from tblTesting where  T2 = '" & Var1 & "' ") Then
            getSQLResultActivation("Update tblTesting set T2='" & Var1 & "',SerialNo='Y' where T1='" & Var2 & "'", False)
        Else
            RandomSerailNo()
        End If
    End Sub
    ''' <summary>
    ''' Leaves a fresh 12-digit number in Var1 without checking or writing the database.
    ''' </summary>
    Public Sub RandomizeSerialNo()
        Dim chars() As Char
        chars = "0123456789".ToCharArray()
        Dim i As Integer
        Var1 = ""
        For i = 1 To 12
            Var1 += chars(SecureRandomIndex(chars.Length))
        Next
    End Sub
    ''' <summary>
    ''' Runs the caller's query on conSoft and copies the first row into the module's setting fields
    ''' as text. Boolean columns become "True"/"False" through ToString, which is what comparisons
    ''' such as CalculateSales2Stock = "True" rely on. With no rows nothing changes. A missing
    ''' column throws, and the catch stops at that point, so the fields before it are set and those
    ''' after it are not.
    ''' </summary>
    Public Sub loadindividualControl(ByVal strsql As String)
        Try
            Dim dsCompany As New DataSet
            dsCompany.Clear()
            Dim daCompany As New OleDbDataAdapter(strsql, conSoft)
            daCompany.Fill(dsCompany, "tblControl")
            If dsCompany.Tables("tblControl").Rows.Count > 0 Then
                Dim drCompany As DataRow = dsCompany.Tables("tblControl").Rows(0)
                ' Some column names differ from their field names (FillVacantInv to VaccantInv,
                ' BGMusic to BackgroundMusic, Dust to DustRate), so add new settings on both sides
                ' by hand.
                Version = drCompany("Ver").ToString
                NegativeSalesAlert = drCompany("NegativeSalesAlert").ToString
                GoInLossAlert = drCompany("GoInLossAlert").ToString
                DeleteAlert = drCompany("DeleteAlert").ToString
                ExitAlert = drCompany("ExitAlert").ToString
                SMSFacility = drCompany("SMSFacility").ToString
                EmailFacility = drCompany("EmailFacility").ToString
                BarCodeFacility = drCompany("BarCodeFacility").ToString

                NegativeSales = drCompany("NegativeSales").ToString
                GoInLoss = drCompany("GoInLoss").ToString
                VaccantInv = drCompany("FillVacantInv").ToString
                UseRecycleBin = drCompany("UseRecycleBin").ToString
                BackgroundMusic = drCompany("BGMusic").ToString
                VAtAfterDisc = drCompany("VATAfterDisc").ToString
                Minute = drCompany("BackupMinute").ToString
                Backup1 = drCompany("Backup1").ToString
                Backup2 = drCompany("Backup2").ToString
                PenDriveBackup = drCompany("PenDriveBackup").ToString

                TextCase = drCompany("TextCase").ToString
                SInvMode = drCompany("SInvMode").ToString
                PInvMode = drCompany("PInvMode").ToString
                SDF = drCompany("SDF").ToString
                PDF = drCompany("PDF").ToString
                CDF = drCompany("CDF").ToString
                MRPDisc = drCompany("MRPDisc").ToString
                SchemeDisc = drCompany("SchemeDisc").ToString
                BatchNoDropDown = drCompany("BatchNoDropDown").ToString
                ImageStyleButton = drCompany("ImageStyleButton").ToString
                LastSalesDetailsDisplay = drCompany("LastSalesDetailsDisplay").ToString
                LastPurDetailsDisplay = drCompany("LastPurDetailsDisplay").ToString
                SalesBatchAscending = drCompany("SalesBatchAscending").ToString
                DisplayLastEntry = drCompany("DisplayLastEntry").ToString
                ScreenResolution = drCompany("ScreenResolution").ToString
                GST = drCompany("GST").ToString
                GSTInclusive = drCompany("GSTInclusive").ToString
                CalculateSales2Stock = drCompany("CalculateSales2Stock").ToString
                CalculateSales3Stock = drCompany("CalculateSales3Stock").ToString
                StockMaintenance = drCompany("StockMaintenance").ToString
                LetterHeadPrefix = drCompany("LetterHeadPrefix").ToString
                SMSCredit = drCompany("SMSCredit").ToString
                EmailCredit = drCompany("EmailCredit").ToString
                BackupOnline = drCompany("BackupOnline").ToString
                FastTrack = drCompany("FastTrack").ToString
                AutoBatch = drCompany("AutoBatch").ToString
                Scrolling = drCompany("Scrolling").ToString
                OpenDefaultPage = drCompany("OpenDefaultPage").ToString
                TouchPad = drCompany("TouchPad").ToString
                SalesPrefix = drCompany("SalesPrefix").ToString
                AutoDuesInvNo = drCompany("AutoDuesInvNo").ToString
                CompositionScheme = drCompany("CompositionScheme").ToString
                SalesChallanGSTZero = drCompany("SalesChallanGSTZero").ToString
                PurchaseChallanGSTZero = drCompany("PurchaseChallanGSTZero").ToString
                GSTAuto125 = drCompany("GSTAuto125").ToString
                SalesGridBatch = drCompany("SalesGridBatch").ToString
                DagiLambaRate = drCompany("DagiLamba").ToString
                MotaRate = drCompany("Mota").ToString
                DagiMotaRate = drCompany("DagiMota").ToString
                MansuriRate = drCompany("Mansuri").ToString
                DagiMansuriRate = drCompany("DagiMansuri").ToString
                MoisturePercent = drCompany("Moisture").ToString
                DustRate = drCompany("Dust").ToString
                KhakriRate = drCompany("Khakhari").ToString
                SalesRateDecimal = drCompany("SalesRateDecimal").ToString
                PurchaseRateDecimal = drCompany("PurchaseRateDecimal").ToString
                NearExpiryAlert = drCompany("NearExpiryAlert").ToString
                PurchaseRateDisplay = drCompany("PurchaseRateDisplay").ToString
                DownloadFile = drCompany("DownloadFile").ToString
                Language1 = drCompany("Language1").ToString
                AutoUpdate = drCompany("AutoUpdate").ToString
                GSTReverseCharge = drCompany("GSTReverseCharge").ToString
                FillHSNCode = drCompany("FillHSNCode").ToString
                ' With GST enabled, the VAT master menu on MDIForm2 is hidden.
                If GST = "True" Then
                    MDIForm2.mnuVATMaster.Visible = False
                End If
                daCompany.Dispose()
                dsCompany.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the print formats for the current Pages and DF section. When no row matches, every
    ''' field is cleared to "", so settings from the previous page are not carried over.
    ''' </summary>
    Public Sub LoadPrintingSetting()
        mytable = getSQLResult("Select FormatNo,FormatNo2,FormatNo3,DuplicateCopies,DosBasedPrinting from tblPrintingMaster where Pages= '" & SafeSql(Pages) & "' and Sections='" & SafeSql(DF) & "'", False)
        If mytable.Rows.Count > 0 Then
            PrintNo1 = mytable.Rows(0).Item(0).ToString
            PrintNo2 = mytable.Rows(0).Item(1).ToString
            PrintNo3 = mytable.Rows(0).Item(2).ToString

            DuplicateCopies = mytable.Rows(0).Item(3).ToString
            DosBasedPrinting = mytable.Rows(0).Item(4).ToString
        Else
            PrintNo1 = ""

            PrintNo2 = ""

            PrintNo3 = ""

            DuplicateCopies = ""
            DosBasedPrinting = ""
        End If
    End Sub
    ''' <summary>
    ''' InclusiveRate comes in as a tax-inclusive rate and leaves as the rate before tax when the
    ''' plan applies tax on Rate: 112 * 100 / (100 + 12) = 100. For other plans, or an unknown
    ''' VatPlan, it becomes "".
    ''' </summary>
    Public Sub RateInclusive()
        mytable = getSQLResult("Select * from tblVATMaster where VatPlan='" & SafeSql(VatPlan) & "' ", False)
        If mytable.Rows.Count > 0 Then
            Dim VatOn, Per As String
            VatOn = mytable.Rows(0).Item("VatOn").ToString
            Per = mytable.Rows(0).Item("Per").ToString
            If VatOn = "Rate" Then
                InclusiveRate = ((Val(InclusiveRate) * 100.0) / (Val(100) + Val(Per)))
            Else : InclusiveRate = ""
            End If
        Else : InclusiveRate = ""
        End If
    End Sub
    ''' <summary>
    ''' Loads the gateway fields for SMSPages. When no row matches, the previous values stay.
    ''' </summary>
    Public Sub SMSAuthetication()
        mytable = getSQLResult("Select * from tblSMSMaster where Pages='" & SafeSql(SMSPages) & "' ", False)
        If mytable.Rows.Count > 0 Then
            SMSURL = mytable.Rows(0).Item("URL").ToString
            SMSUserName = mytable.Rows(0).Item("UName").ToString
            SMSPassword = mytable.Rows(0).Item("Pass").ToString
            SMSHeader = mytable.Rows(0).Item("SenderId").ToString
            SMSTempId = mytable.Rows(0).Item("TempId").ToString
            SMSTypeNo = mytable.Rows(0).Item("SMSTypeNo").ToString
            SMSEntitityId = mytable.Rows(0).Item("EntitytyId").ToString
            SMSTeleMarketerId = mytable.Rows(0).Item("TeleMarketerId").ToString
            SMSHeaderId = mytable.Rows(0).Item("HeaderId").ToString
        End If
    End Sub
    ''' <summary>
    ''' Does nothing without a network connection. A demo request resets SMSDemo to "False", so only
    ''' the first call after it is set uses the demo form. The request itself is sent by
    ''' SendSMSToMobile.
    ''' </summary>
    Public Sub SendSMS()
        Dim client As New System.Net.WebClient
        If My.Computer.Network.IsAvailable = True Then
            If SMSDemo = "True" Then
                URL = My.Settings.SMSGateway & "/sms/user/urlsms.php?username=YOUR_USERNAME&pass=YOUR_PASSWORD&senderid=YOUR_SENDERID&message=" & SMSMessage & "&dest_mobileno=" & SMSMobileNo & "&response=Y"

                SMSDemo = "False"
            Else
                URL = SMSURL & "username=" & SMSUserName & "&pass=" & SMSPassword & "&senderid=" & SMSHeader & "&dest_mobileno=" & SMSMobileNo & "&tempid=" & SMSTempId & SMSMessage & "&response=Y"
            End If
            SendSMSToMobile()

        End If
    End Sub
    ''' <summary>
    ''' Builds the request from My.Settings.SMSGateway and the module SMS fields. Only the user name
    ''' and password pass through Uri.EscapeDataString, and &amp; "" turns Nothing into "" so that
    ''' call gets no null; the message and IDs go in as they stand. The reply is read in full and
    ''' discarded. Network errors are not caught here.
    ''' </summary>
    Public Sub SendSMSToMobile()
        URL = My.Settings.SMSGateway & "/blank/sms/user/urlsms.php?username=" & Uri.EscapeDataString(SMSUserName & "") & "&pass=" & Uri.EscapeDataString(SMSPassword & "") & "&senderid=" & SMSHeader & "&dest_mobileno=" & SMSMobileNo & "&message=" & SMSMessage & "&dltentityid=" & SMSEntitityId & "&tmid=" & SMSTeleMarketerId & "&dltheaderid=" & SMSHeaderId & "&dlttempid=" & SMSTempId & "&response=Y"
        Using client As New System.Net.WebClient
            Dim stream As System.IO.Stream = client.OpenRead(URL)
            Dim sread As New System.IO.StreamReader(stream)
            Dim sreadall As String = sread.ReadToEnd
            stream.Close()
            sread.Close()
        End Using
    End Sub
End Module
