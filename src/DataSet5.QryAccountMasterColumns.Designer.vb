Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QryAccountMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnUIdNew As Global.System.Data.DataColumn
        
        Private columnUNameNew As Global.System.Data.DataColumn
        
        Private columnUIdUpdate As Global.System.Data.DataColumn
        
        Private columnUNameUpdate As Global.System.Data.DataColumn
        
        Private columnUIdDelete As Global.System.Data.DataColumn
        
        Private columnUNameDelete As Global.System.Data.DataColumn
        
        Private columnAccountNo As Global.System.Data.DataColumn
        
        Private columnAccountCode As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnPrefix As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnNameToPrint As Global.System.Data.DataColumn
        
        Private columnProprietor As Global.System.Data.DataColumn
        
        Private columnPartner As Global.System.Data.DataColumn
        
        Private columnGroupp As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnBillingOn As Global.System.Data.DataColumn
        
        Private columnStation As Global.System.Data.DataColumn
        
        Private columnSalesMan As Global.System.Data.DataColumn
        
        Private columnCreditAllow As Global.System.Data.DataColumn
        
        Private columnGSTIN As Global.System.Data.DataColumn
        
        Private columnDlNo As Global.System.Data.DataColumn
        
        Private columnTinNo As Global.System.Data.DataColumn
        
        Private columnCst As Global.System.Data.DataColumn
        
        Private columnCashDisc As Global.System.Data.DataColumn
        
        Private columnCreditDisc As Global.System.Data.DataColumn
        
        Private columnAddress1 As Global.System.Data.DataColumn
        
        Private columnAddress2 As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnDistric As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnStateCode As Global.System.Data.DataColumn
        
        Private columnPincode As Global.System.Data.DataColumn
        
        Private columnRefrenceBy As Global.System.Data.DataColumn
        
        Private columnHistory As Global.System.Data.DataColumn
        
        Private columnContactNo1 As Global.System.Data.DataColumn
        
        Private columnContactNo2 As Global.System.Data.DataColumn
        
        Private columnContactNo3 As Global.System.Data.DataColumn
        
        Private columnFaxNo As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnCreditLimit As Global.System.Data.DataColumn
        
        Private columnCreditDays As Global.System.Data.DataColumn
        
        Private columnLockingDays As Global.System.Data.DataColumn
        
        Private columnBillsForLocking As Global.System.Data.DataColumn
        
        Private columnBank As Global.System.Data.DataColumn
        
        Private columnTransport As Global.System.Data.DataColumn
        
        Private columnVehicleNo As Global.System.Data.DataColumn
        
        Private columnContactNo As Global.System.Data.DataColumn
        
        Private columnOpeningDate As Global.System.Data.DataColumn
        
        Private columnDeleteMode As Global.System.Data.DataColumn
        
        Private columnDateTime1 As Global.System.Data.DataColumn
        
        Private columnAreaSl As Global.System.Data.DataColumn
        
        Private columnMarzine As Global.System.Data.DataColumn
        
        Private columnLastRate As Global.System.Data.DataColumn
        
        Private columnODr As Global.System.Data.DataColumn
        
        Private columnOCr As Global.System.Data.DataColumn
        
        Private columnCDR As Global.System.Data.DataColumn
        
        Private columnCCR As Global.System.Data.DataColumn
        
        Private columnDues As Global.System.Data.DataColumn
        
        Private columnC1 As Global.System.Data.DataColumn
        
        Private columnC2 As Global.System.Data.DataColumn
        
        Private columnC3 As Global.System.Data.DataColumn
        
        Private columnC4 As Global.System.Data.DataColumn
        
        Private columnC5 As Global.System.Data.DataColumn
        
        Private columnBillingType As Global.System.Data.DataColumn
        
        Private columnDuesAdjust As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QryAccountMaster"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FirmIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirmId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UIdNewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUIdNew
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UNameNewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUNameNew
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UIdUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUIdUpdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UNameUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUNameUpdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UIdDeleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUIdDelete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UNameDeleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUNameDelete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrefixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrefix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameToPrintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNameToPrint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProprietorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProprietor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartnerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartner
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GrouppColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BillingOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBillingOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesManColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesMan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreditAllowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditAllow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DlNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDlNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TinNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTinNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCst
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CashDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreditDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DistricColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistric
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StateCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PincodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPincode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RefrenceByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefrenceBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HistoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHistory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactNo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactNo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactNo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactNo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactNo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactNo3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FaxNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFaxNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreditLimitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditLimit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreditDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LockingDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLockingDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BillsForLockingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBillsForLocking
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VehicleNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVehicleNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OpeningDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOpeningDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DeleteModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeleteMode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateTime1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AreaSlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaSl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MarzineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarzine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ODrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnODr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OCrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOCr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CDRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCDR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CCRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DuesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDues
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BillingTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBillingType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DuesAdjustColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuesAdjust
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryAccountMasterRow
            Get
                Return CType(Me.Rows(index),QryAccountMasterRow)
            End Get
        End Property
        
        Public Event QryAccountMasterRowChanging As QryAccountMasterRowChangeEventHandler
        
        Public Event QryAccountMasterRowChanged As QryAccountMasterRowChangeEventHandler
        
        Public Event QryAccountMasterRowDeleting As QryAccountMasterRowChangeEventHandler
        
        Public Event QryAccountMasterRowDeleted As QryAccountMasterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryAccountMasterRow(ByVal row As QryAccountMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQryAccountMasterRow(ByVal FirmId As String, ByVal UIdNew As String, ByVal UNameNew As String, ByVal UIdUpdate As String, ByVal UNameUpdate As String, ByVal UIdDelete As String, ByVal UNameDelete As String, ByVal AccountNo As String, ByVal AccountCode As String, ByVal AccountName As String, ByVal Prefix As String, ByVal Type As String, ByVal NameToPrint As String, ByVal Proprietor As String, ByVal Partner As String, ByVal Groupp As String, ByVal Status As String, ByVal BillingOn As String, ByVal Station As String, ByVal SalesMan As String, ByVal CreditAllow As String, ByVal GSTIN As String, ByVal DlNo As String, ByVal TinNo As String, ByVal Cst As String, ByVal CashDisc As Decimal, ByVal CreditDisc As Decimal, ByVal Address1 As String, ByVal Address2 As String, ByVal City As String, ByVal Distric As String, ByVal State As String, ByVal StateCode As String, ByVal Pincode As String, ByVal RefrenceBy As String, ByVal History As String, ByVal ContactNo1 As String, ByVal ContactNo2 As String, ByVal ContactNo3 As String, ByVal FaxNo As String, ByVal Email As String, ByVal CreditLimit As Decimal, ByVal CreditDays As String, ByVal LockingDays As String, ByVal BillsForLocking As String, ByVal Bank As String, ByVal Transport As String, ByVal VehicleNo As String, ByVal ContactNo As String, ByVal OpeningDate As Date, ByVal DeleteMode As String, ByVal DateTime1 As String, ByVal AreaSl As String, ByVal Marzine As Decimal, ByVal LastRate As String, ByVal ODr As Decimal, ByVal OCr As Decimal, ByVal CDR As Decimal, ByVal CCR As Decimal, ByVal Dues As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, ByVal C5 As String, ByVal BillingType As String, ByVal DuesAdjust As String) As QryAccountMasterRow
            Dim rowQryAccountMasterRow As QryAccountMasterRow = CType(Me.NewRow,QryAccountMasterRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, UIdNew, UNameNew, UIdUpdate, UNameUpdate, UIdDelete, UNameDelete, AccountNo, AccountCode, AccountName, Prefix, Type, NameToPrint, Proprietor, Partner, Groupp, Status, BillingOn, Station, SalesMan, CreditAllow, GSTIN, DlNo, TinNo, Cst, CashDisc, CreditDisc, Address1, Address2, City, Distric, State, StateCode, Pincode, RefrenceBy, History, ContactNo1, ContactNo2, ContactNo3, FaxNo, Email, CreditLimit, CreditDays, LockingDays, BillsForLocking, Bank, Transport, VehicleNo, ContactNo, OpeningDate, DeleteMode, DateTime1, AreaSl, Marzine, LastRate, ODr, OCr, CDR, CCR, Dues, C1, C2, C3, C4, C5, BillingType, DuesAdjust}
            rowQryAccountMasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQryAccountMasterRow)
            Return rowQryAccountMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QryAccountMasterDataTable = CType(MyBase.Clone,QryAccountMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QryAccountMasterDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFirmId = MyBase.Columns("FirmId")
            Me.columnUIdNew = MyBase.Columns("UIdNew")
            Me.columnUNameNew = MyBase.Columns("UNameNew")
            Me.columnUIdUpdate = MyBase.Columns("UIdUpdate")
            Me.columnUNameUpdate = MyBase.Columns("UNameUpdate")
            Me.columnUIdDelete = MyBase.Columns("UIdDelete")
            Me.columnUNameDelete = MyBase.Columns("UNameDelete")
            Me.columnAccountNo = MyBase.Columns("AccountNo")
            Me.columnAccountCode = MyBase.Columns("AccountCode")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnPrefix = MyBase.Columns("Prefix")
            Me.columnType = MyBase.Columns("Type")
            Me.columnNameToPrint = MyBase.Columns("NameToPrint")
            Me.columnProprietor = MyBase.Columns("Proprietor")
            Me.columnPartner = MyBase.Columns("Partner")
            Me.columnGroupp = MyBase.Columns("Groupp")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnBillingOn = MyBase.Columns("BillingOn")
            Me.columnStation = MyBase.Columns("Station")
            Me.columnSalesMan = MyBase.Columns("SalesMan")
            Me.columnCreditAllow = MyBase.Columns("CreditAllow")
            Me.columnGSTIN = MyBase.Columns("GSTIN")
            Me.columnDlNo = MyBase.Columns("DlNo")
            Me.columnTinNo = MyBase.Columns("TinNo")
            Me.columnCst = MyBase.Columns("Cst")
            Me.columnCashDisc = MyBase.Columns("CashDisc")
            Me.columnCreditDisc = MyBase.Columns("CreditDisc")
            Me.columnAddress1 = MyBase.Columns("Address1")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnCity = MyBase.Columns("City")
            Me.columnDistric = MyBase.Columns("Distric")
            Me.columnState = MyBase.Columns("State")
            Me.columnStateCode = MyBase.Columns("StateCode")
            Me.columnPincode = MyBase.Columns("Pincode")
            Me.columnRefrenceBy = MyBase.Columns("RefrenceBy")
            Me.columnHistory = MyBase.Columns("History")
            Me.columnContactNo1 = MyBase.Columns("ContactNo1")
            Me.columnContactNo2 = MyBase.Columns("ContactNo2")
            Me.columnContactNo3 = MyBase.Columns("ContactNo3")
            Me.columnFaxNo = MyBase.Columns("FaxNo")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnCreditLimit = MyBase.Columns("CreditLimit")
            Me.columnCreditDays = MyBase.Columns("CreditDays")
            Me.columnLockingDays = MyBase.Columns("LockingDays")
            Me.columnBillsForLocking = MyBase.Columns("BillsForLocking")
            Me.columnBank = MyBase.Columns("Bank")
            Me.columnTransport = MyBase.Columns("Transport")
            Me.columnVehicleNo = MyBase.Columns("VehicleNo")
            Me.columnContactNo = MyBase.Columns("ContactNo")
            Me.columnOpeningDate = MyBase.Columns("OpeningDate")
            Me.columnDeleteMode = MyBase.Columns("DeleteMode")
            Me.columnDateTime1 = MyBase.Columns("DateTime1")
            Me.columnAreaSl = MyBase.Columns("AreaSl")
            Me.columnMarzine = MyBase.Columns("Marzine")
            Me.columnLastRate = MyBase.Columns("LastRate")
            Me.columnODr = MyBase.Columns("ODr")
            Me.columnOCr = MyBase.Columns("OCr")
            Me.columnCDR = MyBase.Columns("CDR")
            Me.columnCCR = MyBase.Columns("CCR")
            Me.columnDues = MyBase.Columns("Dues")
            Me.columnC1 = MyBase.Columns("C1")
            Me.columnC2 = MyBase.Columns("C2")
            Me.columnC3 = MyBase.Columns("C3")
            Me.columnC4 = MyBase.Columns("C4")
            Me.columnC5 = MyBase.Columns("C5")
            Me.columnBillingType = MyBase.Columns("BillingType")
            Me.columnDuesAdjust = MyBase.Columns("DuesAdjust")
        End Sub
        
    End Class
    
End Class
