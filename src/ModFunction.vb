Imports System.Net.Mail
Imports System.DirectoryServices
Imports System.IO.Packaging
Imports System.Drawing.Printing
Imports System.Data.OleDb
Partial Module ModFunction

    ''' <summary>
    ''' All screen flags start False and stay so until set elsewhere.
    ''' </summary>
    Public FlagAcStation As Boolean = False
    ''' <summary>
    ''' The module has no access modifier, so it is Friend. These Public fields can be reached by
    ''' bare name from any code in the same assembly, but not from other assemblies.
    ''' </summary>
    Public FlagAcSalesMan As Boolean = False
    Public FlagAcCity As Boolean = False
    Public FlagSMSDetails As Boolean = False
    Public FlagProductGroup As Boolean = False
    Public FlagProductCompany As Boolean = False
    Public FlagProductComposition As Boolean = False
    Public FlagProductUnit As Boolean = False
    Public FlagProductGodown As Boolean = False
    Public FlagVideoHelp As Boolean = False
    Public FlagProductRackNo As Boolean = False
    ''' <summary>
    ''' This is set by MsgExitWindow. It stays DialogResult.None until the first prompt is answered.
    ''' </summary>
    Public Answer As DialogResult
    ''' <summary>
    ''' This one command object is reused by getSQLResult and getSQLResult1718. Its text and
    ''' connection are reassigned on every call, so it must not be held across calls.
    ''' </summary>
    Public sqlCmd As New OleDbCommand
    ''' <summary>
    ''' flagInsert and MdiShow start False like the screen flags above. None of the functions below
    ''' reads or sets them, so their meaning comes entirely from the code that assigns them.
    ''' </summary>
    Public flagInsert As Boolean = False
    Public MdiShow As Boolean = False
    ''' <summary>
    ''' The String fields from here on have no initializer, so each is Nothing until assigned. VB's
    ''' = operator treats Nothing and "" as equal, so BarCodePath = "" is True for an unset field. A
    ''' .NET member call on an unset field, such as BarCodePath.Length, raises
    ''' NullReferenceException.
    ''' </summary>
    Public BarCodePath As String
    ''' <summary>
    ''' Module fields exist once per process and keep their value until reassigned. A value set
    ''' while one form is open is therefore what every later form sees.
    ''' </summary>
    Public FirmName As String
    Public FirmCity As String
    Public UserCategory As String
    ''' <summary>
    ''' strQuery through strQuery5 are plain holders. None of the query functions below reads them,
    ''' so query text must still be passed to those functions as an argument.
    ''' </summary>
    Public strQuery As String
    Public strQuery1 As String
    Public strQuery2 As String
    Public strQuery3 As String
    Public strQuery4 As String
    Public strQuery5 As String
    ''' <summary>
    ''' Where is allowed as a name because it is only a keyword inside query expressions. A local
    ''' variable or form member also named Where hides this field within its own scope.
    ''' </summary>
    Public Where As String
    Public formname As String
    Public CompanyName1 As String
    Public InWords As String
    Public PayAmount As String
    Public ProductId As String
    Public BatchId As String
    Public CurrQty As String
    Public CurrBalance As String
    ''' <summary>
    ''' DateOpening is a String, so ordering such values compares characters rather than dates or
    ''' numbers. For example, "10" &lt; "9" is True because '1' sorts before '9'.
    ''' </summary>
    Public DateOpening As String
    Public UserId As String
    Public dbname As String
    Public SoftCode As String
    Public Datasource As String
    Public CompanyDetails As String
    Public ComputerDetails As String
    Public Password As String
    Public HighSecurityPassword As String
    Public DetailsFrom As String
    Public DetailsFromCashBook As String
    Public DetailsFromSales As String
    Public DetailsFromPurchase As String
    Public DetailsFromCN As String
    Public DetailsFromDN As String
    Public DetailsFromProduct As String
    Public DetailsFromAccount As String
    Public DetailsFromSS As String
    Public NegativeSalesAlert As String
    Public GoInLossAlert As String
    Public NegativeSales As String
    Public GoInLoss As String
    Public LastRateAutoAccept As String
    Public VaccantInv As String
    Public YearFirst As String
    Public Scroll2 As String
    Public YearLast As String
    Public LstBackup As String
    Public SalesVat As String
    Public SalesVatFood As String
    Public PurVat As String
    Public PurVatFood As String
    Public Website As String
    Public UserName As String
    Public FillHSNCode As String
    Public TrailVersion As String
    Public Version As String
    Public VersionBusinessNetERP As String
    Public VersionSchoolNetERP As String
    Public SoftwareBrand As String
    Public DuplicateCopies As String
    Public DosBasedPrinting As String
    Public PrintNo As String
    Public PrintNo1 As String
    Public PrintNo2 As String
    Public PrintNo3 As String
    Public DF As String
    Public Pages As String
    Public CalculationOn As String
    Public VatPlan As String
    Public InclusiveRate As String
    Public FinalInsert As String
    ''' <summary>
    ''' The five OleDb adapters and mytable1 through mytable5 start as Nothing. getSQLResult and its
    ''' variants build their own adapters and tables and never fill these.
    ''' </summary>
    Public report1 As OleDbDataAdapter
    Public report2 As OleDbDataAdapter
    Public report3 As OleDbDataAdapter
    Public report4 As OleDbDataAdapter
    Public report5 As OleDbDataAdapter
    ''' <summary>
    ''' reportSQL is a SqlClient adapter, unlike the OleDb adapters above. Its commands must
    ''' therefore use a SqlConnection, which is the provider getSQLResultWithSQL works with.
    ''' </summary>
    Public reportSQL As System.Data.SqlClient.SqlDataAdapter
    Public mytable1 As DataTable
    Public mytable2 As DataTable
    Public mytable3 As DataTable
    Public mytable4 As DataTable
    Public mytable5 As DataTable
    ''' <summary>
    ''' The query functions show errors through MsgBox and never write ErrorMessage. After a failed
    ''' query it still holds whatever other code last put there.
    ''' </summary>
    Public ErrorMessage As String
    Public TableName As String
    Public DBLocation As String
    Public StockOnDate As String
    Public StockOnDateOp As String
    Public CBPack As String
    Public CurrQtyCB As String
    Public SalesChallanGSTZero As String
    Public PurchaseChallanGSTZero As String
    Public CurrQtyCase As String
    Public CompanyGSTIN As String
    Public OpenWebsite As String
    Public SoftwareValidity As String
    Public SearchNo As String
    Public strAuthUrl As String
    Public FAQPage As String
    Public FAQCode As String
    Public FAQQuestion As String
    '==================================================================================
    Public ValradorId As String
    Public ValradorUserName As String
    Public Id As String
    Public RefId As String
    Public Category As String
    Public Product As String
    Public IdSL As String
    Public GSTR1GovtExcelName As String
    Public UserIdForRights As String
    Public ExitAlert As String
    Public DeleteAlert As String
    Public UseRecycleBin As String
    Public UserScrolling As String
    Public TextCase As String
    Public SInvMode As String
    Public PInvMode As String
    Public SDF As String
    Public PDF As String
    Public CDF As String
    Public MRPDisc As String
    Public SchemeDisc As String
    Public BatchNoDropDown As String
    Public ImageStyleButton As String
    Public LastSalesDetailsDisplay As String
    Public LastPurDetailsDisplay As String
    Public SalesBatchAscending As String
    Public DisplayLastEntry As String
    Public Scrolling As String
    Public Remarks As String
    Public ScreenResolution As String
    Public GST As String
    Public ExpiryDays As String
    Public GSTInclusive As String
    Public StockMaintenance As String
    Public OpenDefaultPage As String
    Public TouchPad As String
    Public LetterHeadPrefix As String
    Public SalesPrefix As String
    Public SMSCredit As String
    Public EmailCredit As String
    Public BackupOnline As String
    Public FastTrack As String
    Public AutoBatch As String
    Public AutoDuesInvNo As String
    Public CompositionScheme As String
    Public GSTAuto125 As String
    Public SalesGridBatch As String
    '-------------
    Public DagiLambaRate As String
    Public MotaRate As String
    Public DagiMotaRate As String
    Public MansuriRate As String
    Public DagiMansuriRate As String
    Public MoisturePercent As String
    Public DustRate As String
    Public KhakriRate As String
    Public SalesRateDecimal As String
    Public PurchaseRateDecimal As String
    Public NearExpiryAlert As String
    Public PurchaseRateDisplay As String
    Public DownloadFile As String
    Public Language1 As String
    Public AutoUpdate As String
    Public GSTReverseCharge As String
    Public VAtAfterDisc As String
    Public SecurityAlert As String
    Public BackgroundMusic As String
    Public Datetime1 As String
    Public SMSFacility As String
    Public EmailFacility As String
    Public BarCodeFacility As String
    Public VATDescription As String
    Public Time1 As String
    Public AppStartupPath As String
    Public Var6 As String
    Public Var7 As String
    Public Var8 As String
    Public Var9 As String
    Public Var10 As String
    Public Var5Sales As String
    '=======================================================================================================================
    Public SalesNew As String
    Public SalesUpdate As String
    Public SalesDelete As String
    Public SalesPrint As String
    Public SalesReports As String
    Public SalesTransfer As String
    Public SalesSearch As String
    Public SalesControlRoom As String
    '=======================================================================================================================
    Public Sales2 As String
    Public Sales2New As String
    Public Sales2Update As String
    Public Sales2Delete As String
    Public Sales2Print As String
    Public Sales2Reports As String
    Public Sales2Transfer As String
    Public Sales2Search As String
    Public Sales2ControlRoom As String
    '=======================================================================================================================
    Public Sales3 As String
    Public Sales3New As String
    Public Sales3Update As String
    Public Sales3Delete As String
    Public Sales3Print As String
    Public Sales3Reports As String
    Public Sales3Transfer As String
    Public Sales3Search As String
    Public Sales3ControlRoom As String
    '========================================================================================================================
    Public PurchaseNew As String
    Public PurchaseUpdate As String
    Public PurchaseDelete As String
    Public PurchasePrint As String
    Public PurchaseReports As String
    Public PurchaseTransfer As String
    Public PurchaseSearch As String
    Public PurchaseControlRoom As String
    '========================================================================================================================
    Public OrderBook As String
    Public OrderBookNew As String
    Public OrderBookUpdate As String
    Public OrderBookDelete As String
    Public OrderBookPrint As String
    Public OrderBookReports As String
    Public OrderBookSearch As String
    Public OrderBookControlRoom As String
    '========================================================================================================================
    Public Quotation As String
    Public QuotationNew As String
    Public QuotationUpdate As String
    Public QuotationDelete As String
    Public QuotationPrint As String
    Public QuotationReports As String
    Public QuotationSearch As String
    Public QuotationControlRoom As String
    '========================================================================================================================
    Public Adjustment As String
    Public AdjustmentNew As String
    Public AdjustmentUpdate As String
    Public AdjustmentDelete As String
    '========================================================================================================================
    Public LetterHead As String
    Public LetterHeadNew As String
    Public LetterHeadUpdate As String
    Public LetterHeadDelete As String
    Public LetterHeadPrint As String
    Public LetterHeadGrid As String
    Public LetterHeadSearch As String
    Public LetterHeadControlRoom As String
    '=========================================================================================================================
    Public CashBook As String
    Public CashBookNew As String
    Public CashBookUpdate As String
    Public CashBookDelete As String
    Public CashBookGrid As String
    Public CashBookSearch As String
    Public CashBookPrint As String
    Public CashBookControlRoom As String
    '=========================================================================================================================
    Public StockStatement As String
    Public StockStatementNew As String
    Public StockStatementUpdate As String
    Public StockStatementDelete As String
    Public StockStatementSearch As String
    Public StockStatementPrint As String
    Public StockStatementControlRoom As String
    '==========================================================================================================================
    Public CreditNote As String
    Public CreditNoteNew As String
    Public CreditNoteUpdate As String
    Public CreditNoteDelete As String
    Public CreditNoteSearch As String
    Public CreditNotePrint As String
    Public CreditNoteAdjust As String
    Public CreditNoteReports As String
    Public CreditNoteControlRoom As String
    '==========================================================================================================================
    Public DebitNote As String
    Public DebitNoteNew As String
    Public DebitNoteUpdate As String
    Public DebitNoteDelete As String
    Public DebitNoteSearch As String
    Public DebitNotePrint As String
    Public DebitNoteAdjust As String
    Public DebitNoteReports As String
    Public DebitNoteControlRoom As String
    '============================================================================================================================
    Public Godown As String
    Public GodownNew As String
    Public GodownUpdate As String
    Public GodownDelete As String
    '=============================================================================================================================
    Public EmployeeAttendance As String
    Public EmployeeAttendanceNew As String
    Public EmployeeAttendanceUpdate As String
    Public EmployeeAttendanceDelete As String
    Public EmployeeAttendanceGrid As String
    Public EmployeeAttendanceSearch As String
    '=======================================================================================================================
    Public EmployeeLeave As String
    Public EmployeeLeaveNew As String
    Public EmployeeLeaveUpdate As String
    Public EmployeeLeaveDelete As String
    Public EmployeeLeaveGrid As String
    Public EmployeeLeaveSearch As String
    '=======================================================================================================================
    Public EmployeeSalary As String
    Public EmployeeSalaryNew As String
    Public EmployeeSalaryUpdate As String
    Public EmployeeSalaryDelete As String
    Public EmployeeSalaryGrid As String
    Public EmployeeSalarySearch As String
    '=======================================================================================================================
    Public EmployeeInsentive As String
    Public EmployeeInsentiveNew As String
    Public EmployeeInsentiveUpdate As String
    Public EmployeeInsentiveDelete As String
    Public EmployeeInsentiveGrid As String
    Public EmployeeInsentiveSearch As String
    '=============================================================================================================================
    Public ProductMaster As String
    Public ProductNew As String
    Public ProductUpdate As String
    Public ProductDelete As String
    Public ProductGrid As String
    Public ProductSearch As String
    Public ProductBatchNew As String
    Public ProductBatchUpdate As String
    Public ProductBatchDelete As String
    Public ProductControlRoom As String
    '=========================================================================================================================
    Public AccountMaster As String
    Public AccountNew As String
    Public AccountUpdate As String
    Public AccountDelete As String
    Public AccountGrid As String
    Public AccountSearch As String
    Public AccountOpNew As String
    Public AccountOpUpdate As String
    Public AccountOpDelete As String
    Public AccountOpHolds As String
    Public AccountControlRoom As String
    '=========================================================================================================================
    Public GeneralMaster As String
    Public GeneralNew As String
    Public GeneralUpdate As String
    Public GeneralDelete As String
    Public GeneralGrid As String
    Public GeneralSearch As String
    Public GeneralControlRoom As String
    '==========================================================================================================================
    Public UserMaster As String
    Public UserNew As String
    Public UserUpdate As String
    Public UserDelete As String
    Public UserGrid As String
    Public UserSearch As String
    Public UserRights As String
    '=========================================================================================================================
    Public Stock As String
    Public Register As String
    '============================================================================================================================
    Public SalesStopAccountName As String
    Public SalesStopMode As String
    Public SalesStopSalesMan As String
    Public SalesStopA1 As String
    Public SalesStopA2 As String
    Public SalesStopA3 As String
    Public SalesStopA4 As String
    Public SalesStopA5 As String
    Public SalesStopCompany As String
    Public SalesStopComposition As String
    Public SalesStopCurrentBalance As String
    Public SalesStopTransport As String
    Public SalesStopDetails As String
    Public SalesStopCode As String
    Public SalesStopProductName As String
    Public SalesStopMRP As String
    Public SalesStopRate As String
    Public SalesStopQty As String
    Public SalesStopFree As String
    Public SalesStopDisc As String
    Public SalesStopSchemeDisc As String
    Public SalesStopSize As String
    Public SalesStopCB As String
    Public SalesStopBonus As String
    Public SalesStopCurrentQty As String
    Public SalesStopC1 As String
    Public SalesStopC2 As String
    Public SalesStopC3 As String
    Public SalesStopC4 As String
    Public SalesStopC5 As String
    Public SalesStopBatchNo1 As String
    Public SalesStopBatchNo2 As String
    Public SalesStopExpiry As String
    Public SalesStopVAT As String
    Public SalesStopGodown As String
    Public SalesStopCST As String
    Public SalesStopExice As String
    Public SalesStopSurcharge As String
    Public SalesStopRemarks As String
    Public SalesStopStepDisc As String
    '==============================================================================================================================
    Public ProdStopCompany As String
    Public ProdStopSalesVAT As String
    Public ProdStopPurchaseVAT As String
    Public ProdStopCBPack As String
    Public ProdStopMinQty As String
    Public ProdStopCode As String
    Public ProdStopId As String
    Public ProdStopGroup As String
    Public ProdStopComposition As String
    Public ProdStopUnit As String
    Public ProdStopPacking As String
    Public ProdStopRackNo As String
    Public ProdStopHighlight As String
    Public ProdStopAllowInInv As String
    Public ProdStopDiscountAllow As String
    Public ProdStopMaxQty As String
    Public ProdStopMinMarzine As String
    Public ProdStopBatch As String
    Public ProdStopEXP As String
    Public ProdStopMRP As String
    Public ProdStopSRateA As String
    Public ProdStopSRateB As String
    Public ProdStopSRateC As String
    Public ProdStopPurchaseRate As String
    Public ProdStopOpQty As String
    Public ProdStopCST As String
    Public ProdStopExice As String
    Public ProdStopSurcharge As String
    Public ProdStopGodown As String
    Public ProdStopCategory As String
    Public ProdStopGST As String
    Public ProdStopCess As String
    Public ProdStopHSNCode As String
    Public ProdStopCommodity As String
    Public ProdStopOpeningDate As String
    Public ProdStopStatus As String
    Public ProdStopOpeningDate2 As String
    '===============================================================================================================================================
    Public AcStopAddress As String
    Public AcStopMobileNo As String
    Public AcStopEmail As String
    Public AcStopTINNo As String
    Public AcStopCSTNo As String
    Public AcStopDLNo As String
    Public AcStopStatus As String
    Public AcStopPrefix As String
    Public AcStopBillingOn As String
    Public AcStopNameToPrint As String
    Public AcStopMS As String
    Public AcStopCity As String
    Public AcStopStation As String
    Public AcStopSalesMan As String
    Public AcStopCashDisc As String
    Public AcStopCreditDisc As String
    Public AcStopCreditAllow As String
    Public AcStopCreditDays As String
    Public AcStopCreditLimit As String
    Public AcStopLockingDays As String
    Public AcStopBillsForLocking As String
    Public AcStopAcNo As String
    Public AcStopGroup As String
    Public AcStopAcName As String
    Public AcStopAadhaar As String
    Public AcStopPAN As String
    Public AcStopDuesAdjust As String
    Public AcStopMode As String
    Public AcStopWages As String
    Public AcStopODr As String
    Public AcStopOCr As String
    Public AcStopOpDate As String
    Public AcStopInvNo As String
    Public AcStopDated As String
    Public AcStopDueDate As String
    Public AcStopDebit As String
    Public AcStopCredit As String
    Public AcStopRemarks As String
    Public AcStopOpDate2 As String
    Public AcStopState As String
    Public AcStopStateCode As String
    Public AcStopGSTIN As String
    '============================================================================================================================
    Public CompanyEmail As String
    Public CompanyPrefix As String
    Public CompanyAddress As String
    Public FYear As String
    Public FYear2 As String
    Public FYearUpdate As String
    Public DFAccount As String
    '==============================================================================================================================
    Public CompanyStopPrefix As String
    Public CompanyStopProprietor As String
    Public CompanyStopAddress1 As String
    Public CompanyStopAddress2 As String
    Public CompanyStopCity As String
    Public CompanyStopMobileNo1 As String
    Public CompanyStopMobileNo2 As String
    Public CompanyStopDLNo As String
    Public CompanyStopTINNo As String
    Public CompanyStopEmail As String
    Public CompanyStopCAEmail As String
    Public CompanyStopCSTNo As String
    Public CompanyStopWebsite As String
    Public CompanyStopNature As String
    Public CompanyStopStatus As String
    '==============================================================================================================================================
    Public PurchaseStopAccountName As String
    Public PurchaseStopMode As String
    Public PurchaseStopSalesMan As String
    Public PurchaseStopA1 As String
    Public PurchaseStopA2 As String
    Public PurchaseStopA3 As String
    Public PurchaseStopA4 As String
    Public PurchaseStopA5 As String
    Public PurchaseStopCompany As String
    Public PurchaseStopComposition As String
    Public PurchaseStopCurrentBalance As String
    Public PurchaseStopTransport As String
    Public PurchaseStopLRNo As String
    Public PurchaseStopLRDate As String
    Public PurchaseStopCases As String
    Public PurchaseStop As String
    Public PurchaseStopDetails As String
    Public PurchaseStopCode As String
    Public PurchaseStopProductName As String
    Public PurchaseStopMRP As String
    Public PurchaseStopRate As String
    Public PurchaseStopQty As String
    Public PurchaseStopFree As String
    Public PurchaseStopDisc As String
    Public PurchaseStopSchemeDisc As String
    Public PurchaseStopSize As String
    Public PurchaseStopCB As String
    Public PurchaseStopBonus As String
    Public PurchaseStopStepDisc As String
    Public PurchaseStopSRateA As String
    Public PurchaseStopSRateB As String
    Public PurchaseStopSRateC As String
    Public PurchaseStopSDisc As String
    Public PurchaseStopSCst As String
    Public PurchaseStopSExice As String
    Public PurchaseStopSSurcharge As String
    Public PurchaseStopSBonus As String
    Public PurchaseStopSBatchInInv As String
    Public PurchaseStopCurrentQty As String
    Public PurchaseStopC1 As String
    Public PurchaseStopC2 As String
    Public PurchaseStopC3 As String
    Public PurchaseStopC4 As String
    Public PurchaseStopC5 As String
    Public PurchaseStopBatchNo1 As String
    Public PurchaseStopBatchNo2 As String
    Public PurchaseStopExpiry As String
    Public PurchaseStopVAT As String
    Public PurchaseStopGodown As String
    Public PurchaseStopCST As String
    Public PurchaseStopExice As String
    Public PurchaseStopSurcharge As String
    Public PurchaseStopRemarks As String
    '==================================================================================================================================
    Public SMSDemo As String
    Public SMSURL As String
    Public SMSPages As String
    Public URL As String
    Public SMSHeader As String
    Public SMSUserName As String
    Public SMSPassword As String
    Public SMSTempId As String
    Public SMSTypeNo As String
    Public SMSMobileNo As String
    Public SMSMessage As String
    Public SMSEntitityId As String
    Public SMSTeleMarketerId As String
    Public SMSHeaderId As String
    '==============================================================================================================================================================
    Public LastBackup As Date
    '=================================================================================================================================================================
    Public EmailHost As String
    Public EmailId As String
    Public EmailPassword As String
    Public EmailDepartment As String
    Public EmailSubject As String
    Public EmailBody As String
    '=================================================================================================================================================================
    Public Backup1 As String
    Public Backup2 As String
    Public PenDriveBackup As String
    ''' <summary>
    ''' Integer fields start at 0 rather than Nothing. Minute, kount and Kount1 therefore read as 0
    ''' before any assignment and need no initializer.
    ''' </summary>
    Public Minute As Integer
    Public kount As Integer
    Public Kount1 As Integer
    ''' <summary>
    ''' These counters are module-level and shared by every procedure. A loop that calls another
    ''' routine using the same counter will find its value changed.
    ''' </summary>
    Public i As Integer
    Public k As Integer
    Public ExcelFileName As String
    ''' <summary>
    ''' Private fields are visible only inside ModFunction, in any of its Partial declarations. The
    ''' functions below do not use RemoteVerson through FileName.
    ''' </summary>
    Private RemoteVerson As String
    Private LocalVerson As String
    Private Input As String
    Private RemoteFile As String
    Private LocalFile As String
    Private inputZip As String
    Private outputFolder As String
    Private FileName As String
    ''' <summary>
    ''' sqlCmd1 and dbSqlConnection are SqlClient types left as Nothing. getSQLResultWithSQL and
    ''' getSQLResultWithSQLPromotional create their own adapters on their named connections instead.
    ''' </summary>
    Public sqlCmd1 As System.Data.SqlClient.SqlCommand
    Public dbSqlConnection As System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' dbSqlCommand is an OleDbCommand despite its prefix. The OleDb query functions use sqlCmd,
    ''' not this field.
    ''' </summary>
    Public dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' getSQLResult and getSQLResult1718 replace this with a new adapter on each call. Its
    ''' SelectCommand stays pointed at sqlCmd afterwards, so calling Fill on it again reruns the
    ''' last query text on the last connection set.
    ''' </summary>
    Public dbSqlAdapter As OleDbDataAdapter
    ''' <summary>
    ''' This holds the table from the latest getSQLResult or getSQLResult1718 call. Each call
    ''' replaces it with a new table.
    ''' </summary>
    Public dbDataTable As DataTable
    ''' <summary>
    ''' objDT is a DataTable slot that none of the functions below assign, so it is Nothing until
    ''' other code sets it.
    ''' </summary>
    Public objDT As DataTable

    ''' <summary>
    ''' The object is created late bound when the module is first used. Calls on it are resolved
    ''' only at run time.
    ''' </summary>
    Private shObj = CreateObject("Shell.Application")

    ''' <summary>
    ''' The user's choice is stored in Answer instead of being returned. The function itself gives
    ''' Nothing, so callers read Answer right after the call.
    ''' </summary>
    Public Function MsgExitWindow()
        ' With YesNo buttons MessageBox.Show returns DialogResult.Yes or DialogResult.No. Once the
        ' call returns, Answer no longer holds None.
        Answer = MessageBox.Show("Do you want to Exit ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function

    ''' <summary>
    ''' This only shows the message. The caller decides whether to stop the action.
    ''' </summary>
    Public Function MsgPermision()
        ' MsgBoxStyle.Critical alone gives one OK button with a stop icon, and the call blocks
        ' until the user closes it. With no As clause and no Return, the function yields Nothing
        ' typed as Object.
        MsgBox("You have not permission.", MsgBoxStyle.Critical)
    End Function

    ''' <summary>
    ''' Combo is ByRef, but only its properties are set, so the caller's variable keeps pointing at
    ''' the same control. DisplayMember and ValueMember must name columns returned by SQL, matched
    ''' by name.
    ''' </summary>
    Public Sub FillCombo(ByRef Combo As ComboBox, ByVal Cnn As OleDb.OleDbConnection, ByVal SQL As String, ByVal DisplayMember As String, Optional ByVal ValueMember As String = "")
        ' Any failure, including a failed query, is skipped without a message. The combo is then
        ' bound to an empty table.
        On Error Resume Next
        ' Rows always come from conSoft. Fill opens the connection if it is closed and closes it
        ' again afterwards, so the connection is left as it was found.
        Dim da As New OleDb.OleDbDataAdapter(SQL, conSoft)
        ' A fresh table per call gives each combo its own rows, so two combos filled from the same
        ' SQL do not share a table. If Fill fails, dt has no columns as well as no rows.
        Dim dt As New DataTable
        da.Fill(dt)
        With Combo
            ' If the combo is already bound, Items.Clear raises an error. On Error Resume Next
            ' moves past it, and the new DataSource replaces the old binding.
            .Items.Clear()
            ' Setting DataSource on a non-empty table selects its first row and raises the combo's
            ' selection events before DisplayMember and ValueMember are set. A handler reading
            ' SelectedValue at that moment can see the whole DataRowView instead of a column
            ' value.
            .DataSource = dt
            ' A DisplayMember that names no column of dt raises no error. Each item then shows the
            ' row object's type name instead of a value.
            .DisplayMember = DisplayMember
            ' When ValueMember is empty, the combo keeps whatever ValueMember it had before.
            If ValueMember <> "" Then
                ' A ValueMember that is not a column of dt makes this assignment raise an error,
                ' which On Error Resume Next skips.
                .ValueMember = ValueMember
            End If
        End With
    End Sub

    Public Sub FillComboStart(ByRef Combo As ComboBox, ByVal Cnn As OleDb.OleDbConnection, ByVal SQL As String, ByVal DisplayMember As String, Optional ByVal ValueMember As String = "")
        On Error Resume Next
        ' Same steps as FillCombo, but rows come from conSoftStart and a failed query is shown.
        Dim da As New OleDb.OleDbDataAdapter(SQL, conSoftStart)
        Dim dt As New DataTable
        da.Fill(dt)
        ' Err holds the latest error from creating the adapter or from Fill, so either is reported
        ' once. Err.Clear then lets later errors in the With block pass silently, as in FillCombo.
        If Err.Number <> 0 Then
            ' Err.Description is the provider's own text, shown in a plain OK box. After the box
            ' closes, the method still goes on to bind the empty table.
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
            Err.Clear()
        End If

        With Combo
            .Items.Clear()
            .DataSource = dt
            .DisplayMember = DisplayMember
            If ValueMember <> "" Then
                .ValueMember = ValueMember
            End If
        End With

    End Sub
    ' to return result

    Public Function getSQLResult(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As System.Data.DataTable
        ' conSoft is opened only if it is closed and is never closed here, so it stays open for
        ' later queries.
        Try
            ' If Open fails, control goes to Catch before dbDataTable is reset. dbDataTable then
            ' keeps the table of the previous successful call, while the caller gets Nothing.
            If conSoft.State = ConnectionState.Closed Then
                conSoft.Open()
            End If
            ' A new table is made on every call, so a table already returned to an earlier caller
            ' is not cleared or refilled by a later call. dbDataTable only points at the latest
            ' one.
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable

            ' sqlCmd is the single module-level command, shared with getSQLResult1718. Each call
            ' overwrites its text and connection, so after a call it holds only the last query
            ' run.
            sqlCmd.CommandType = CommandType.Text
            ' Parameters already on sqlCmd are not cleared here and are sent with this text. The
            ' ParamArray overload below relies on this to bind its values.
            sqlCmd.CommandText = cmdSqlText
            ' The adapter stores a reference to sqlCmd itself. The connection later set through
            ' SelectCommand is therefore set on sqlCmd.
            dbSqlAdapter.SelectCommand = sqlCmd

            ' The connection must be set on every call because getSQLResult1718 points the same
            ' command at conSoft1718.
            dbSqlAdapter.SelectCommand.Connection = conSoft
            ' Fill runs whatever text is passed, not only SELECT. A statement that returns no rows
            ' leaves the table empty.
            dbSqlAdapter.Fill(dbDataTable)
            ' The returned table and dbDataTable are one object until the next call, so rows
            ' edited through either are seen through the other. Because conSoft was open before
            ' Fill, Fill leaves it open.
            Return dbDataTable

        Catch ex As Exception
            ' Errors are matched on the exact database engine message text, so any change in
            ' wording, such as a different language, falls through to the general message. If
            ' tblCash or tblDues already exists, the error is dropped with no message, so creating
            ' those tables can be repeated. On any error the function reaches its end without a
            ' Return and gives Nothing, so callers must check for Nothing before reading rows.
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                ' After this shorter message the function still ends without a Return. The caller
                ' gets Nothing, exactly as for other errors.
                MsgBox("Name is already exits.", MsgBoxStyle.OkOnly)
            ElseIf ex.Message = "Table 'tblCash' already exists." Or ex.Message = "Table 'tblDues' already exists." Then
                'Just Ignore this error of already exists table
            Else
                ' Every other message, including one from Open, is shown verbatim in an OK-only
                ' box and then swallowed. Nothing is rethrown, so the caller's code keeps running.
                MsgBox(ex.Message, MsgBoxStyle.OkOnly)
            End If

        End Try
    End Function

    ''' <summary>
    ''' Runs cmdSqlText as getSQLResult does, with each value bound as text, in order, to its ? mark.
    ''' </summary>
    Public Function getSQLResult(ByVal cmdSqlText As String, ByVal initFlag As Boolean, ByVal ParamArray values() As Object) As System.Data.DataTable
        ' Clearing first drops any parameters left on the shared sqlCmd, so only the values of
        ' this call are bound.
        sqlCmd.Parameters.Clear()
        For Each value As Object In values
            ' OleDb matches ? marks by position, not by the name given here, so values must follow
            ' the order of the marks. CStr gives text; for example, 7 becomes "7". A Nothing value
            ' gives Nothing, which If replaces with "", so it is bound as an empty string, not
            ' NULL.
            sqlCmd.Parameters.AddWithValue("?", If(CStr(value), ""))
        Next
        ' With two arguments this resolves to the first overload, because VB prefers a candidate
        ' that needs no expanded ParamArray, so the call is not recursive. Its Nothing on error
        ' passes straight through.
        getSQLResult = getSQLResult(cmdSqlText, initFlag)
        ' Clearing afterwards keeps these values off the next plain getSQLResult or
        ' getSQLResult1718 query, both of which reuse sqlCmd. Example: called with "SELECT * FROM
        ' t WHERE a = ? AND b = ?", False, 7, Nothing, the two marks receive "7" and "", and
        ' sqlCmd ends with no parameters.
        sqlCmd.Parameters.Clear()
    End Function

    ''' <summary>
    ''' This uses only locals and conSoftSQL. Unlike getSQLResult, it leaves sqlCmd, dbSqlAdapter
    ''' and dbDataTable untouched, and each caller gets its own table.
    ''' </summary>
    Public Function getSQLResultWithSQL(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As System.Data.DataTable
        Try
            Dim dt As New DataTable
            ' The SQL Server connection is closed after every query, on success and on error. Each
            ' call opens it again if needed.
            If conSoftSQL.State = ConnectionState.Closed Then
                conSoftSQL.Open()
            End If

            ' The adapter builds its own SqlCommand from the text. Because the connection is
            ' already open, Fill uses it as found and leaves it open, which is why the explicit
            ' Close follows.
            Dim dba As New System.Data.SqlClient.SqlDataAdapter(cmdSqlText, conSoftSQL)
            dba.Fill(dt)

            conSoftSQL.Close()
            ' Rows are loaded into memory before Close, so the returned table stays readable after
            ' the connection is gone.
            Return dt

        Catch ex As Exception
            ' Same exact-message match as in getSQLResult. On any error no table is returned, so
            ' the result is Nothing.
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                ' Matching uses the same text as the OleDb functions. A SqlClient error whose
                ' Message differs in any way goes to the Else branch.
                MsgBox("Name is already exits.", MsgBoxStyle.OkOnly)
                conSoftSQL.Close()
            Else
                ' Close comes before MsgBox here, so the connection is not held open while the box
                ' waits for the user.
                conSoftSQL.Close()
                MsgBox(ex.Message, MsgBoxStyle.OkOnly)
            End If

        End Try
    End Function

    ''' <summary>
    ''' This follows the same steps as getSQLResultWithSQL, on conSoftSQLPromotional. It creates a
    ''' new table per call and shares no module state with the OleDb functions.
    ''' </summary>
    Public Function getSQLResultWithSQLPromotional(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As System.Data.DataTable
        Try
            Dim dt As New DataTable
            If conSoftSQLPromotional.State = ConnectionState.Closed Then
                conSoftSQLPromotional.Open()
            End If

            Dim dba As New System.Data.SqlClient.SqlDataAdapter(cmdSqlText, conSoftSQLPromotional)
            dba.Fill(dt)

            ' The Return below runs Finally before leaving, so on success the connection is closed
            ' a second time there.
            conSoftSQLPromotional.Close()
            Return dt

        Catch ex As Exception
            ' Any error leaves the result as Nothing, and the message is shown only after the
            ' connection is closed in the Else branch.
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                ' In this branch MsgBox comes before Close, so the connection stays open while the
                ' box is shown. The Close after it and then Finally close it.
                MsgBox("Name is already exits.", MsgBoxStyle.OkOnly)
                conSoftSQLPromotional.Close()
            Else
                conSoftSQLPromotional.Close()
                MsgBox(ex.Message, MsgBoxStyle.OkOnly)
            End If

        Finally
            ' This repeats the Close from both Try and Catch. Closing an already closed
            ' SqlConnection raises no error, so the connection always ends closed.
            conSoftSQLPromotional.Close()

        End Try
    End Function

    ''' <summary>
    ''' Parameters left on sqlCmd are sent with this query too, since nothing here clears them. The
    ''' ParamArray overload clears before and after its own call, so its values never reach this
    ''' function.
    ''' </summary>
    Public Function getSQLResult1718(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As System.Data.DataTable
        Try
            ' Same flow as getSQLResult, against conSoft1718. It reuses sqlCmd and dbDataTable and
            ' leaves the connection open.
            If conSoft1718.State = ConnectionState.Closed Then
                conSoft1718.Open()
            End If
            ' This runs only after Open succeeds. Resetting dbDataTable here means a later failure
            ' in Fill leaves it as a new table rather than the previous one.
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable

            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd

            dbSqlAdapter.SelectCommand.Connection = conSoft1718
            ' Fill leaves conSoft1718 open because it was open beforehand, and this function never
            ' closes it.
            dbSqlAdapter.Fill(dbDataTable)
            Return dbDataTable

        Catch ex As Exception
            ' Unlike getSQLResult, no table-exists error is ignored here. Every other failure
            ' shows the engine message, and the result is Nothing.
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                ' The match is on the whole Message string. A duplicate-key message with any extra
                ' or missing character falls to the Else branch and is shown as the provider wrote
                ' it.
                MsgBox("Name is already exits.", MsgBoxStyle.OkOnly)
            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly)
            End If

        End Try
    End Function

End Module
