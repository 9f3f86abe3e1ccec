Partial Public Class DataSet4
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QryPurchaseDetailsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnPurNo As Global.System.Data.DataColumn
        
        Private columnInvNo As Global.System.Data.DataColumn
        
        Private columnDated As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnCompany As Global.System.Data.DataColumn
        
        Private columnProductName As Global.System.Data.DataColumn
        
        Private columnBatchNo1 As Global.System.Data.DataColumn
        
        Private columnBatchNo2 As Global.System.Data.DataColumn
        
        Private columnExp As Global.System.Data.DataColumn
        
        Private columnMrp As Global.System.Data.DataColumn
        
        Private columnRate As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnFree As Global.System.Data.DataColumn
        
        Private columnPlus As Global.System.Data.DataColumn
        
        Private columnSize1 As Global.System.Data.DataColumn
        
        Private columnSize2 As Global.System.Data.DataColumn
        
        Private columnCBPack As Global.System.Data.DataColumn
        
        Private columnCB As Global.System.Data.DataColumn
        
        Private columnRpl As Global.System.Data.DataColumn
        
        Private columnBonus1 As Global.System.Data.DataColumn
        
        Private columnBonus2 As Global.System.Data.DataColumn
        
        Private columnSchemeDisc As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnGodown As Global.System.Data.DataColumn
        
        Private columnCst As Global.System.Data.DataColumn
        
        Private columnCstOn As Global.System.Data.DataColumn
        
        Private columnExpr1027 As Global.System.Data.DataColumn
        
        Private columnSurcharge As Global.System.Data.DataColumn
        
        Private columnSurchargeOn As Global.System.Data.DataColumn
        
        Private columnExpr1030 As Global.System.Data.DataColumn
        
        Private columnExice As Global.System.Data.DataColumn
        
        Private columnExiceOn As Global.System.Data.DataColumn
        
        Private columnExpr1033 As Global.System.Data.DataColumn
        
        Private columnSTax As Global.System.Data.DataColumn
        
        Private columnSTaxOn As Global.System.Data.DataColumn
        
        Private columnSTaxValue As Global.System.Data.DataColumn
        
        Private columnVat As Global.System.Data.DataColumn
        
        Private columnExpr1038 As Global.System.Data.DataColumn
        
        Private columnVatValue As Global.System.Data.DataColumn
        
        Private columnDiscValue As Global.System.Data.DataColumn
        
        Private columnSplDisc As Global.System.Data.DataColumn
        
        Private columnSplDiscOn As Global.System.Data.DataColumn
        
        Private columnSplDiscValue As Global.System.Data.DataColumn
        
        Private columnVatMark As Global.System.Data.DataColumn
        
        Private columnPrefix As Global.System.Data.DataColumn
        
        Private columnPackMark As Global.System.Data.DataColumn
        
        Private columnNetRate As Global.System.Data.DataColumn
        
        Private columnNetAmount As Global.System.Data.DataColumn
        
        Private columnVatOn1 As Global.System.Data.DataColumn
        
        Private columnVatValue1 As Global.System.Data.DataColumn
        
        Private columnVatOn2 As Global.System.Data.DataColumn
        
        Private columnVatValue2 As Global.System.Data.DataColumn
        
        Private columnVatOn3 As Global.System.Data.DataColumn
        
        Private columnVatValue3 As Global.System.Data.DataColumn
        
        Private columnVatOn4 As Global.System.Data.DataColumn
        
        Private columnVatValue4 As Global.System.Data.DataColumn
        
        Private columnVatOn5 As Global.System.Data.DataColumn
        
        Private columnVatValue5 As Global.System.Data.DataColumn
        
        Private columnC1 As Global.System.Data.DataColumn
        
        Private columnC2 As Global.System.Data.DataColumn
        
        Private columnC3 As Global.System.Data.DataColumn
        
        Private columnC4 As Global.System.Data.DataColumn
        
        Private columnC5 As Global.System.Data.DataColumn
        
        Private columnDisc1 As Global.System.Data.DataColumn
        
        Private columnDisc2 As Global.System.Data.DataColumn
        
        Private columnDisc3 As Global.System.Data.DataColumn
        
        Private columnDiscMark As Global.System.Data.DataColumn
        
        Private columnSizeMark As Global.System.Data.DataColumn
        
        Private columnSchemePlus As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnHSNCode As Global.System.Data.DataColumn
        
        Private columnCommodity As Global.System.Data.DataColumn
        
        Private columnCess As Global.System.Data.DataColumn
        
        Private columnCessValue As Global.System.Data.DataColumn
        
        Private columnCstValue As Global.System.Data.DataColumn
        
        Private columnSurchargeValue As Global.System.Data.DataColumn
        
        Private columnExiceValue As Global.System.Data.DataColumn
        
        Private columnSchemeValue As Global.System.Data.DataColumn
        
        Private columnVatOn As Global.System.Data.DataColumn
        
        Public Event QryPurchaseDetailsRowChanging As QryPurchaseDetailsRowChangeEventHandler
        
        Public Event QryPurchaseDetailsRowChanged As QryPurchaseDetailsRowChangeEventHandler
        
        Public Event QryPurchaseDetailsRowDeleting As QryPurchaseDetailsRowChangeEventHandler
        
        Public Event QryPurchaseDetailsRowDeleted As QryPurchaseDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QryPurchaseDetails"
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
        Public ReadOnly Property AccountNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BatchNo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBatchNo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BatchNo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBatchNo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMrp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFree
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Size1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Size2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSize2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CBPackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCBPack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RplColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRpl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Bonus1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBonus1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Bonus2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBonus2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SchemeDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchemeDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GodownColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGodown
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCst
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CstOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCstOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Expr1027Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1027
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SurchargeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurcharge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SurchargeOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurchargeOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Expr1030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExiceOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExiceOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Expr1033Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1033
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STaxOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTaxOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STaxValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTaxValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Expr1038Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1038
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiscValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SplDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSplDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SplDiscOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSplDiscOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SplDiscValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSplDiscValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatMark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrefixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrefix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackMark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NetRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NetAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOn1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatValue1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatValue1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOn2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatValue2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatValue2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOn3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOn3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatValue3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatValue3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOn4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOn4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatValue4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatValue4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOn5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOn5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatValue5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatValue5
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
        Public ReadOnly Property Disc1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisc1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Disc2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisc2
            End Get
        End Property
        
    End Class
    
End Class
