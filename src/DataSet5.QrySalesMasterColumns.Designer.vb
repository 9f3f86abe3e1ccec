Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QrySalesMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnSeries As Global.System.Data.DataColumn
        
        Private columnPackSlipNo As Global.System.Data.DataColumn
        
        Private columnInvNo As Global.System.Data.DataColumn
        
        Private columnInvNo2 As Global.System.Data.DataColumn
        
        Private columnDated As Global.System.Data.DataColumn
        
        Private columnDueDate As Global.System.Data.DataColumn
        
        Private columnInvMode As Global.System.Data.DataColumn
        
        Private columnPermitNo As Global.System.Data.DataColumn
        
        Private columnLrNo As Global.System.Data.DataColumn
        
        Private columnLrDate As Global.System.Data.DataColumn
        
        Private columnTransport As Global.System.Data.DataColumn
        
        Private columnCases As Global.System.Data.DataColumn
        
        Private columnStation As Global.System.Data.DataColumn
        
        Private columnSalesMan As Global.System.Data.DataColumn
        
        Private columnA1 As Global.System.Data.DataColumn
        
        Private columnA2 As Global.System.Data.DataColumn
        
        Private columnA3 As Global.System.Data.DataColumn
        
        Private columnA4 As Global.System.Data.DataColumn
        
        Private columnA5 As Global.System.Data.DataColumn
        
        Private columnAccountNo As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnDL As Global.System.Data.DataColumn
        
        Private columnTIN As Global.System.Data.DataColumn
        
        Private columnItems As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnCstOnAmt As Global.System.Data.DataColumn
        
        Private columnCstAmt As Global.System.Data.DataColumn
        
        Private columnSurchargeOnAmt As Global.System.Data.DataColumn
        
        Private columnSurchargeAmt As Global.System.Data.DataColumn
        
        Private columnExiceOnAmt As Global.System.Data.DataColumn
        
        Private columnExiceAmt As Global.System.Data.DataColumn
        
        Private columnVatOnAmt As Global.System.Data.DataColumn
        
        Private columnVatAmt As Global.System.Data.DataColumn
        
        Private columnCustomerDisc As Global.System.Data.DataColumn
        
        Private columnDiscOnAmt As Global.System.Data.DataColumn
        
        Private columnDiscAmt As Global.System.Data.DataColumn
        
        Private columnSplDiscOnAmt As Global.System.Data.DataColumn
        
        Private columnSplDiscAmt As Global.System.Data.DataColumn
        
        Private columnLessAny As Global.System.Data.DataColumn
        
        Private columnLessAmt As Global.System.Data.DataColumn
        
        Private columnAddAny As Global.System.Data.DataColumn
        
        Private columnAddAmt As Global.System.Data.DataColumn
        
        Private columnRoundOff As Global.System.Data.DataColumn
        
        Private columnProfitAmount As Global.System.Data.DataColumn
        
        Private columnPayableAmount As Global.System.Data.DataColumn
        
        Private columnInWords As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnCurrBal As Global.System.Data.DataColumn
        
        Private columnVATDescription As Global.System.Data.DataColumn
        
        Private columnVatOnAmt1 As Global.System.Data.DataColumn
        
        Private columnVatAmt1 As Global.System.Data.DataColumn
        
        Private columnVatOnAmt2 As Global.System.Data.DataColumn
        
        Private columnVatAmt2 As Global.System.Data.DataColumn
        
        Private columnVatOnAmt3 As Global.System.Data.DataColumn
        
        Private columnVatAmt3 As Global.System.Data.DataColumn
        
        Private columnVatOnAmt4 As Global.System.Data.DataColumn
        
        Private columnVatAmt4 As Global.System.Data.DataColumn
        
        Private columnVatOnAmt5 As Global.System.Data.DataColumn
        
        Private columnVatAmt5 As Global.System.Data.DataColumn
        
        Private columnCessOnAmt As Global.System.Data.DataColumn
        
        Private columnCessAmt As Global.System.Data.DataColumn
        
        Private columnInvCategory As Global.System.Data.DataColumn
        
        Private columnInvType As Global.System.Data.DataColumn
        
        Private columnInvStatus As Global.System.Data.DataColumn
        
        Private columnDealerType As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnStateCode As Global.System.Data.DataColumn
        
        Private columnSchemeAmt As Global.System.Data.DataColumn
        
        Private columnCess2OnAmt As Global.System.Data.DataColumn
        
        Private columnCess2Amt As Global.System.Data.DataColumn
        
        Private columnTotalCB As Global.System.Data.DataColumn
        
        Private columnTotalQty As Global.System.Data.DataColumn
        
        Private columnGST1 As Global.System.Data.DataColumn
        
        Private columnGST2 As Global.System.Data.DataColumn
        
        Private columnGST3 As Global.System.Data.DataColumn
        
        Private columnGST4 As Global.System.Data.DataColumn
        
        Private columnGST5 As Global.System.Data.DataColumn
        
        Private columnGST6 As Global.System.Data.DataColumn
        
        Private columnIGST1 As Global.System.Data.DataColumn
        
        Private columnIGST2 As Global.System.Data.DataColumn
        
        Private columnIGST3 As Global.System.Data.DataColumn
        
        Private columnIGST4 As Global.System.Data.DataColumn
        
        Private columnIGST5 As Global.System.Data.DataColumn
        
        Private columnIGST6 As Global.System.Data.DataColumn
        
        Private columnIGSTTotal As Global.System.Data.DataColumn
        
        Private columnCGST1 As Global.System.Data.DataColumn
        
        Private columnCGST2 As Global.System.Data.DataColumn
        
        Private columnCGST3 As Global.System.Data.DataColumn
        
        Private columnCGST4 As Global.System.Data.DataColumn
        
        Private columnCGST5 As Global.System.Data.DataColumn
        
        Private columnCGST6 As Global.System.Data.DataColumn
        
        Private columnCGSTTotal As Global.System.Data.DataColumn
        
        Private columnSGST1 As Global.System.Data.DataColumn
        
        Private columnSGST2 As Global.System.Data.DataColumn
        
        Private columnSGST3 As Global.System.Data.DataColumn
        
        Private columnSGST4 As Global.System.Data.DataColumn
        
        Private columnSGST5 As Global.System.Data.DataColumn
        
        Private columnSGST6 As Global.System.Data.DataColumn
        
        Private columnSGSTTotal As Global.System.Data.DataColumn
        
        Private columnGSTTotal1 As Global.System.Data.DataColumn
        
        Private columnGSTTotal2 As Global.System.Data.DataColumn
        
        Private columnGSTTotal3 As Global.System.Data.DataColumn
        
        Private columnGSTTotal4 As Global.System.Data.DataColumn
        
        Private columnGSTTotal5 As Global.System.Data.DataColumn
        
        Private columnGSTTotal6 As Global.System.Data.DataColumn
        
        Private columnGSTTotal As Global.System.Data.DataColumn
        
        Private columnBranch As Global.System.Data.DataColumn
        
        Private columnTCS As Global.System.Data.DataColumn
        
        Private columnRSA As Global.System.Data.DataColumn
        
        Private columnRegistration As Global.System.Data.DataColumn
        
        Private columnLoyalti As Global.System.Data.DataColumn
        
        Private columnExchange As Global.System.Data.DataColumn
        
        Private columnShield As Global.System.Data.DataColumn
        
        Private columnTaflon As Global.System.Data.DataColumn
        
        Private columnRemodling As Global.System.Data.DataColumn
        
        Private columnPaidAccessories As Global.System.Data.DataColumn
        
        Private columnFreeAccessories As Global.System.Data.DataColumn
        
        Private columnDONo As Global.System.Data.DataColumn
        
        Private columnDODate As Global.System.Data.DataColumn
        
        Private columnReceivedOn As Global.System.Data.DataColumn
        
        Private columnNoofDays As Global.System.Data.DataColumn
        
        Private columnDOStatus As Global.System.Data.DataColumn
        
        Private columnHypothecation As Global.System.Data.DataColumn
        
        Private columnFinanceAmount As Global.System.Data.DataColumn
        
        Private columnDOAmount As Global.System.Data.DataColumn
        
        Private columnDOPercentage As Global.System.Data.DataColumn
        
        Private columnDOCommission As Global.System.Data.DataColumn
        
        Private columnDOPayout As Global.System.Data.DataColumn
        
        Private columnPolicyNo As Global.System.Data.DataColumn
        
        Private columnPolicyDate As Global.System.Data.DataColumn
        
        Private columnValidOn As Global.System.Data.DataColumn
        
        Private columnInsurance As Global.System.Data.DataColumn
        
        Private columnPremium As Global.System.Data.DataColumn
        
        Private columnOD As Global.System.Data.DataColumn
        
        Private columnInsuranceCommission As Global.System.Data.DataColumn
        
        Private columnV1 As Global.System.Data.DataColumn
        
        Private columnV2 As Global.System.Data.DataColumn
        
        Private columnV3 As Global.System.Data.DataColumn
        
        Private columnV4 As Global.System.Data.DataColumn
        
        Private columnV5 As Global.System.Data.DataColumn
        
        Private columnV6 As Global.System.Data.DataColumn
        
        Private columnV7 As Global.System.Data.DataColumn
        
        Private columnV8 As Global.System.Data.DataColumn
        
        Private columnV9 As Global.System.Data.DataColumn
        
        Private columnV10 As Global.System.Data.DataColumn
        
        Public Event QrySalesMasterRowChanging As QrySalesMasterRowChangeEventHandler
        
        Public Event QrySalesMasterRowChanged As QrySalesMasterRowChangeEventHandler
        
        Public Event QrySalesMasterRowDeleting As QrySalesMasterRowChangeEventHandler
        
        Public Event QrySalesMasterRowDeleted As QrySalesMasterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QrySalesMaster"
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
        Public ReadOnly Property SeriesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeries
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackSlipNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackSlipNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvNo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvNo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDueDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvMode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PermitNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermitNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LrNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLrNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LrDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLrDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CasesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCases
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
        Public ReadOnly Property A1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItems
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CstOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCstOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CstAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCstAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SurchargeOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurchargeOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SurchargeAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurchargeAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExiceOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExiceOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExiceAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExiceAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiscOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiscAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SplDiscOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSplDiscOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SplDiscAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSplDiscAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LessAnyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLessAny
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LessAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLessAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddAnyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddAny
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RoundOffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoundOff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProfitAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProfitAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PayableAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayableAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InWordsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInWords
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrBalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrBal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VATDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVATDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmt1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmt1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmt2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmt2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmt3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmt3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmt4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmt4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmt5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmt5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CessOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCessOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CessAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCessAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DealerTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDealerType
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
        Public ReadOnly Property SchemeAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchemeAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cess2OnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCess2OnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cess2AmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCess2Amt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGSTTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGSTTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGSTTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGSTTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGSTTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGSTTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BranchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBranch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TCSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTCS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RSAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRSA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RegistrationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegistration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LoyaltiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLoyalti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExchangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExchange
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShield
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaflonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaflon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemodlingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemodling
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaidAccessoriesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaidAccessories
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FreeAccessoriesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreeAccessories
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DONoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDONo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DODateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDODate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReceivedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceivedOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoofDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoofDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DOStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HypothecationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHypothecation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FinanceAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinanceAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DOAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DOPercentageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOPercentage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DOCommissionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOCommission
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DOPayoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOPayout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PolicyNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPolicyNo
            End Get
        End Property
        
    End Class
    
End Class
