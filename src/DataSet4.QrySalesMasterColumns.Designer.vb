Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesDetailsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet4 = New DataSet4()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "QrySalesDetailsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As QrySalesMasterRow
            Get
                Return CType(Me.Rows(index),QrySalesMasterRow)
            End Get
        End Property
        
        Public Event QrySalesMasterRowChanging As QrySalesMasterRowChangeEventHandler
        
        Public Event QrySalesMasterRowChanged As QrySalesMasterRowChangeEventHandler
        
        Public Event QrySalesMasterRowDeleting As QrySalesMasterRowChangeEventHandler
        
        Public Event QrySalesMasterRowDeleted As QrySalesMasterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQrySalesMasterRow(ByVal row As QrySalesMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQrySalesMasterRow( _
                    ByVal FirmId As String,  _
                    ByVal Series As String,  _
                    ByVal PackSlipNo As String,  _
                    ByVal InvNo As String,  _
                    ByVal InvNo2 As String,  _
                    ByVal Dated As Date,  _
                    ByVal DueDate As Date,  _
                    ByVal InvMode As String,  _
                    ByVal PermitNo As String,  _
                    ByVal LrNo As String,  _
                    ByVal LrDate As String,  _
                    ByVal Transport As String,  _
                    ByVal Cases As String,  _
                    ByVal Station As String,  _
                    ByVal SalesMan As String,  _
                    ByVal A1 As String,  _
                    ByVal A2 As String,  _
                    ByVal A3 As String,  _
                    ByVal A4 As String,  _
                    ByVal A5 As String,  _
                    ByVal AccountNo As String,  _
                    ByVal AccountName As String,  _
                    ByVal Address As String,  _
                    ByVal City As String,  _
                    ByVal DL As String,  _
                    ByVal TIN As String,  _
                    ByVal Items As String,  _
                    ByVal Remarks As String,  _
                    ByVal Total As Decimal,  _
                    ByVal CstOnAmt As Decimal,  _
                    ByVal CstAmt As Decimal,  _
                    ByVal SurchargeOnAmt As Decimal,  _
                    ByVal SurchargeAmt As Decimal,  _
                    ByVal ExiceOnAmt As Decimal,  _
                    ByVal ExiceAmt As Decimal,  _
                    ByVal VatOnAmt As Decimal,  _
                    ByVal VatAmt As Decimal,  _
                    ByVal CustomerDisc As Decimal,  _
                    ByVal DiscOnAmt As Decimal,  _
                    ByVal DiscAmt As Decimal,  _
                    ByVal SplDiscOnAmt As Decimal,  _
                    ByVal SplDiscAmt As Decimal,  _
                    ByVal LessAny As String,  _
                    ByVal LessAmt As Decimal,  _
                    ByVal AddAny As String,  _
                    ByVal AddAmt As Decimal,  _
                    ByVal RoundOff As Decimal,  _
                    ByVal ProfitAmount As Decimal,  _
                    ByVal PayableAmount As Decimal,  _
                    ByVal InWords As String,  _
                    ByVal Type As String,  _
                    ByVal CurrBal As String,  _
                    ByVal VATDescription As String,  _
                    ByVal VatOnAmt1 As Decimal,  _
                    ByVal VatAmt1 As Decimal,  _
                    ByVal VatOnAmt2 As Decimal,  _
                    ByVal VatAmt2 As Decimal,  _
                    ByVal VatOnAmt3 As Decimal,  _
                    ByVal VatAmt3 As Decimal,  _
                    ByVal VatOnAmt4 As Decimal,  _
                    ByVal VatAmt4 As Decimal,  _
                    ByVal VatOnAmt5 As Decimal,  _
                    ByVal VatAmt5 As Decimal,  _
                    ByVal CessOnAmt As Decimal,  _
                    ByVal CessAmt As Decimal,  _
                    ByVal InvCategory As String,  _
                    ByVal InvType As String,  _
                    ByVal InvStatus As String,  _
                    ByVal DealerType As String,  _
                    ByVal State As String,  _
                    ByVal StateCode As String,  _
                    ByVal SchemeAmt As Decimal) As QrySalesMasterRow
            Dim rowQrySalesMasterRow As QrySalesMasterRow = CType(Me.NewRow,QrySalesMasterRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, Series, PackSlipNo, InvNo, InvNo2, Dated, DueDate, InvMode, PermitNo, LrNo, LrDate, Transport, Cases, Station, SalesMan, A1, A2, A3, A4, A5, AccountNo, AccountName, Address, City, DL, TIN, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessAny, LessAmt, AddAny, AddAmt, RoundOff, ProfitAmount, PayableAmount, InWords, Type, CurrBal, VATDescription, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, CessOnAmt, CessAmt, InvCategory, InvType, InvStatus, DealerType, State, StateCode, SchemeAmt}
            rowQrySalesMasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQrySalesMasterRow)
            Return rowQrySalesMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QrySalesMasterDataTable = CType(MyBase.Clone,QrySalesMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QrySalesMasterDataTable()
        End Function
        
    End Class
    
End Class
