Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryProductMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFirmId = New Global.System.Data.DataColumn("FirmId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmId)
            Me.columnUIdNew = New Global.System.Data.DataColumn("UIdNew", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUIdNew)
            Me.columnUNameNew = New Global.System.Data.DataColumn("UNameNew", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUNameNew)
            Me.columnUIdUpdate = New Global.System.Data.DataColumn("UIdUpdate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUIdUpdate)
            Me.columnUNameUpdate = New Global.System.Data.DataColumn("UNameUpdate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUNameUpdate)
            Me.columnUIdDelete = New Global.System.Data.DataColumn("UIdDelete", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUIdDelete)
            Me.columnUNameDelete = New Global.System.Data.DataColumn("UNameDelete", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUNameDelete)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnGroupp = New Global.System.Data.DataColumn("Groupp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupp)
            Me.columnProductId = New Global.System.Data.DataColumn("ProductId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductId)
            Me.columnProductCode = New Global.System.Data.DataColumn("ProductCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductCode)
            Me.columnProductName = New Global.System.Data.DataColumn("ProductName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductName)
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany)
            Me.columnComposition = New Global.System.Data.DataColumn("Composition", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComposition)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnPacking = New Global.System.Data.DataColumn("Packing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPacking)
            Me.columnDiscAllow = New Global.System.Data.DataColumn("DiscAllow", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscAllow)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnMinMarzine = New Global.System.Data.DataColumn("MinMarzine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinMarzine)
            Me.columnRackNo = New Global.System.Data.DataColumn("RackNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRackNo)
            Me.columnCBPack = New Global.System.Data.DataColumn("CBPack", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCBPack)
            Me.columnHighlight = New Global.System.Data.DataColumn("Highlight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHighlight)
            Me.columnGST = New Global.System.Data.DataColumn("GST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGST)
            Me.columnHSNCode = New Global.System.Data.DataColumn("HSNCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSNCode)
            Me.columnCommodity = New Global.System.Data.DataColumn("Commodity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommodity)
            Me.columnCess = New Global.System.Data.DataColumn("Cess", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCess)
            Me.columnSalesVAT = New Global.System.Data.DataColumn("SalesVAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesVAT)
            Me.columnPurchaseVAT = New Global.System.Data.DataColumn("PurchaseVAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseVAT)
            Me.columnMinQty = New Global.System.Data.DataColumn("MinQty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinQty)
            Me.columnMaxQty = New Global.System.Data.DataColumn("MaxQty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxQty)
            Me.columnAllowInInv = New Global.System.Data.DataColumn("AllowInInv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowInInv)
            Me.columnOpeningDate = New Global.System.Data.DataColumn("OpeningDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOpeningDate)
            Me.columnDeleteMode = New Global.System.Data.DataColumn("DeleteMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeleteMode)
            Me.columnDateTime1 = New Global.System.Data.DataColumn("DateTime1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime1)
            Me.columnCQty = New Global.System.Data.DataColumn("CQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCQty)
            Me.columnCValue = New Global.System.Data.DataColumn("CValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCValue)
            Me.columnShortList = New Global.System.Data.DataColumn("ShortList", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShortList)
            Me.columnFirmId.MaxLength = 50
            Me.columnUIdNew.MaxLength = 255
            Me.columnUNameNew.MaxLength = 255
            Me.columnUIdUpdate.MaxLength = 255
            Me.columnUNameUpdate.MaxLength = 255
            Me.columnUIdDelete.MaxLength = 255
            Me.columnUNameDelete.MaxLength = 255
            Me.columnCategory.MaxLength = 255
            Me.columnGroupp.MaxLength = 255
            Me.columnProductId.MaxLength = 255
            Me.columnProductCode.MaxLength = 255
            Me.columnProductName.MaxLength = 255
            Me.columnCompany.MaxLength = 255
            Me.columnComposition.MaxLength = 255
            Me.columnUnit.MaxLength = 255
            Me.columnPacking.MaxLength = 255
            Me.columnDiscAllow.MaxLength = 255
            Me.columnStatus.MaxLength = 255
            Me.columnMinMarzine.MaxLength = 255
            Me.columnRackNo.MaxLength = 50
            Me.columnCBPack.MaxLength = 50
            Me.columnHighlight.MaxLength = 50
            Me.columnGST.MaxLength = 255
            Me.columnHSNCode.MaxLength = 255
            Me.columnCommodity.MaxLength = 255
            Me.columnCess.MaxLength = 255
            Me.columnSalesVAT.MaxLength = 255
            Me.columnPurchaseVAT.MaxLength = 255
            Me.columnMinQty.MaxLength = 255
            Me.columnMaxQty.MaxLength = 255
            Me.columnAllowInInv.MaxLength = 255
            Me.columnDeleteMode.MaxLength = 255
            Me.columnDateTime1.MaxLength = 255
            Me.columnShortList.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQryProductMasterRow() As QryProductMasterRow
            Return CType(Me.NewRow,QryProductMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QryProductMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QryProductMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.QryProductMasterRowChangedEvent) Is Nothing) Then
                RaiseEvent QryProductMasterRowChanged(Me, New QryProductMasterRowChangeEvent(CType(e.Row,QryProductMasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.QryProductMasterRowChangingEvent) Is Nothing) Then
                RaiseEvent QryProductMasterRowChanging(Me, New QryProductMasterRowChangeEvent(CType(e.Row,QryProductMasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.QryProductMasterRowDeletedEvent) Is Nothing) Then
                RaiseEvent QryProductMasterRowDeleted(Me, New QryProductMasterRowChangeEvent(CType(e.Row,QryProductMasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.QryProductMasterRowDeletingEvent) Is Nothing) Then
                RaiseEvent QryProductMasterRowDeleting(Me, New QryProductMasterRowChangeEvent(CType(e.Row,QryProductMasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQryProductMasterRow(ByVal row As QryProductMasterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet3 = New DataSet3()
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
            attribute2.FixedValue = "QryProductMasterDataTable"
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryPurchaseMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnDF As Global.System.Data.DataColumn
        
        Private columnSeries As Global.System.Data.DataColumn
        
        Private columnPackSlipNo As Global.System.Data.DataColumn
        
        Private columnPurNo As Global.System.Data.DataColumn
        
        Private columnInvNo As Global.System.Data.DataColumn
        
        Private columnDated As Global.System.Data.DataColumn
        
        Private columnRDate As Global.System.Data.DataColumn
        
        Private columnInvMode As Global.System.Data.DataColumn
        
        Private columnLrNo As Global.System.Data.DataColumn
        
        Private columnLrDate As Global.System.Data.DataColumn
        
        Private columnTransport As Global.System.Data.DataColumn
        
        Private columnCases As Global.System.Data.DataColumn
        
        Private columnAccountNo As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnDL As Global.System.Data.DataColumn
        
        Private columnTIN As Global.System.Data.DataColumn
        
        Private columnA1 As Global.System.Data.DataColumn
        
        Private columnA2 As Global.System.Data.DataColumn
        
        Private columnA3 As Global.System.Data.DataColumn
        
        Private columnA4 As Global.System.Data.DataColumn
        
        Private columnA5 As Global.System.Data.DataColumn
        
        Private columnItems As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnCstOnAmt As Global.System.Data.DataColumn
        
        Private columnCstAmt As Global.System.Data.DataColumn
        
        Private columnSurchargeOnAmt As Global.System.Data.DataColumn
        
        Private columnSurchargeAmt As Global.System.Data.DataColumn
        
        Private columnExiceOnAmt As Global.System.Data.DataColumn
        
        Private columnExiceAmt As Global.System.Data.DataColumn
        
        Private columnSTaxOnAmt As Global.System.Data.DataColumn
        
        Private columnSTaxAmt As Global.System.Data.DataColumn
        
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
        
        Private columnPayableAmount As Global.System.Data.DataColumn
        
        Private columnInWords As Global.System.Data.DataColumn
        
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
        
        Private columnPrefix As Global.System.Data.DataColumn
        
        Private columnVatDescription As Global.System.Data.DataColumn
        
        Private columnInvCategory As Global.System.Data.DataColumn
        
        Private columnExpr1062 As Global.System.Data.DataColumn
        
        Private columnInvStatus As Global.System.Data.DataColumn
        
        Private columnDealerType As Global.System.Data.DataColumn
        
        Private columnStateCode As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnCessOnAmt As Global.System.Data.DataColumn
        
        Private columnCessAmt As Global.System.Data.DataColumn
        
        Private columnSchemeAmt As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QryPurchaseMaster"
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
        Public ReadOnly Property DFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDF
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
        Public ReadOnly Property PurNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvMode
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
        Public ReadOnly Property STaxOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTaxOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STaxAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTaxAmt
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
        Public ReadOnly Property PrefixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrefix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Expr1062Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1062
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
        Public ReadOnly Property StateCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property
        
        Public Event QryPurchaseMasterRowChanging As QryPurchaseMasterRowChangeEventHandler
        
        Public Event QryPurchaseMasterRowChanged As QryPurchaseMasterRowChangeEventHandler
        
        Public Event QryPurchaseMasterRowDeleting As QryPurchaseMasterRowChangeEventHandler
        
        Public Event QryPurchaseMasterRowDeleted As QryPurchaseMasterRowChangeEventHandler
        
    End Class
    
End Class
