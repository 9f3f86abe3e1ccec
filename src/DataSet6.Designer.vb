Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet6"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet6
    Inherits Global.System.Data.DataSet
    
    Private tableQryBilty As QryBiltyDataTable
    
    Private tableQryCompany As QryCompanyDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("QryBilty")) Is Nothing) Then
                MyBase.Tables.Add(New QryBiltyDataTable(ds.Tables("QryBilty")))
            End If
            If (Not (ds.Tables("QryCompany")) Is Nothing) Then
                MyBase.Tables.Add(New QryCompanyDataTable(ds.Tables("QryCompany")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryBilty() As QryBiltyDataTable
        Get
            Return Me.tableQryBilty
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryCompany() As QryCompanyDataTable
        Get
            Return Me.tableQryCompany
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet6 = CType(MyBase.Clone,DataSet6)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("QryBilty")) Is Nothing) Then
                MyBase.Tables.Add(New QryBiltyDataTable(ds.Tables("QryBilty")))
            End If
            If (Not (ds.Tables("QryCompany")) Is Nothing) Then
                MyBase.Tables.Add(New QryCompanyDataTable(ds.Tables("QryCompany")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableQryBilty = CType(MyBase.Tables("QryBilty"),QryBiltyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryBilty) Is Nothing) Then
                Me.tableQryBilty.InitVars
            End If
        End If
        Me.tableQryCompany = CType(MyBase.Tables("QryCompany"),QryCompanyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryCompany) Is Nothing) Then
                Me.tableQryCompany.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet6"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet6.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQryBilty = New QryBiltyDataTable()
        MyBase.Tables.Add(Me.tableQryBilty)
        Me.tableQryCompany = New QryCompanyDataTable()
        MyBase.Tables.Add(Me.tableQryCompany)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryBilty() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryCompany() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet6 = New DataSet6()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    Public Delegate Sub QryBiltyRowChangeEventHandler(ByVal sender As Object, ByVal e As QryBiltyRowChangeEvent)
    
    Public Delegate Sub QryCompanyRowChangeEventHandler(ByVal sender As Object, ByVal e As QryCompanyRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QryBiltyDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnEntryNo As Global.System.Data.DataColumn
        
        Private columnBiltyDate As Global.System.Data.DataColumn
        
        Private columnInvNo As Global.System.Data.DataColumn
        
        Private columnInvDate As Global.System.Data.DataColumn
        
        Private columnFrom1 As Global.System.Data.DataColumn
        
        Private columnTo1 As Global.System.Data.DataColumn
        
        Private columnDeliveryAddress As Global.System.Data.DataColumn
        
        Private columnVehicleNo As Global.System.Data.DataColumn
        
        Private columnConsignor As Global.System.Data.DataColumn
        
        Private columnConsignorGSTIN As Global.System.Data.DataColumn
        
        Private columnConsignee As Global.System.Data.DataColumn
        
        Private columnConsigneeGSTIN As Global.System.Data.DataColumn
        
        Private columnDescriptionOfGoods As Global.System.Data.DataColumn
        
        Private columnValueOfGoods As Global.System.Data.DataColumn
        
        Private columnFreight As Global.System.Data.DataColumn
        
        Private columnKanta As Global.System.Data.DataColumn
        
        Private columnGR As Global.System.Data.DataColumn
        
        Private columnCGSTPer As Global.System.Data.DataColumn
        
        Private columnCGSTAmount As Global.System.Data.DataColumn
        
        Private columnSGSTPer As Global.System.Data.DataColumn
        
        Private columnSGSTAmount As Global.System.Data.DataColumn
        
        Private columnIGSTPer As Global.System.Data.DataColumn
        
        Private columnIGSTAmount As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnAdvance As Global.System.Data.DataColumn
        
        Private columnBalance As Global.System.Data.DataColumn
        
        Private columnPayMode As Global.System.Data.DataColumn
        
        Private columnBiltyNo As Global.System.Data.DataColumn
        
        Private columnC1 As Global.System.Data.DataColumn
        
        Private columnC2 As Global.System.Data.DataColumn
        
        Private columnC3 As Global.System.Data.DataColumn
        
        Private columnC4 As Global.System.Data.DataColumn
        
        Private columnC5 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QryBilty"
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
        Public ReadOnly Property EntryNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntryNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BiltyDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBiltyDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property From1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrom1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property To1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DeliveryAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeliveryAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VehicleNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVehicleNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsignorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsignor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsignorGSTINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsignorGSTIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsigneeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsignee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsigneeGSTINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsigneeGSTIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionOfGoodsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescriptionOfGoods
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValueOfGoodsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueOfGoods
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FreightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property KantaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGSTPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGSTPer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGSTAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGSTAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGSTPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGSTPer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGSTAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGSTAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGSTPerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGSTPer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGSTAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGSTAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdvanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdvance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PayModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayMode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BiltyNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBiltyNo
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryBiltyRow
            Get
                Return CType(Me.Rows(index),QryBiltyRow)
            End Get
        End Property
        
        Public Event QryBiltyRowChanging As QryBiltyRowChangeEventHandler
        
        Public Event QryBiltyRowChanged As QryBiltyRowChangeEventHandler
        
        Public Event QryBiltyRowDeleting As QryBiltyRowChangeEventHandler
        
        Public Event QryBiltyRowDeleted As QryBiltyRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryBiltyRow(ByVal row As QryBiltyRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQryBiltyRow( _
                    ByVal FirmId As String,  _
                    ByVal EntryNo As String,  _
                    ByVal BiltyDate As Date,  _
                    ByVal InvNo As String,  _
                    ByVal InvDate As Date,  _
                    ByVal From1 As String,  _
                    ByVal To1 As String,  _
                    ByVal DeliveryAddress As String,  _
                    ByVal VehicleNo As String,  _
                    ByVal Consignor As String,  _
                    ByVal ConsignorGSTIN As String,  _
                    ByVal Consignee As String,  _
                    ByVal ConsigneeGSTIN As String,  _
                    ByVal DescriptionOfGoods As String,  _
                    ByVal ValueOfGoods As String,  _
                    ByVal Freight As Decimal,  _
                    ByVal Kanta As Decimal,  _
                    ByVal GR As Decimal,  _
                    ByVal CGSTPer As Decimal,  _
                    ByVal CGSTAmount As Decimal,  _
                    ByVal SGSTPer As Decimal,  _
                    ByVal SGSTAmount As Decimal,  _
                    ByVal IGSTPer As Decimal,  _
                    ByVal IGSTAmount As Decimal,  _
                    ByVal Total As Decimal,  _
                    ByVal Advance As Decimal,  _
                    ByVal Balance As Decimal,  _
                    ByVal PayMode As String,  _
                    ByVal BiltyNo As String,  _
                    ByVal C1 As String,  _
                    ByVal C2 As String,  _
                    ByVal C3 As String,  _
                    ByVal C4 As String,  _
                    ByVal C5 As String) As QryBiltyRow
            Dim rowQryBiltyRow As QryBiltyRow = CType(Me.NewRow,QryBiltyRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, EntryNo, BiltyDate, InvNo, InvDate, From1, To1, DeliveryAddress, VehicleNo, Consignor, ConsignorGSTIN, Consignee, ConsigneeGSTIN, DescriptionOfGoods, ValueOfGoods, Freight, Kanta, GR, CGSTPer, CGSTAmount, SGSTPer, SGSTAmount, IGSTPer, IGSTAmount, Total, Advance, Balance, PayMode, BiltyNo, C1, C2, C3, C4, C5}
            rowQryBiltyRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQryBiltyRow)
            Return rowQryBiltyRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QryBiltyDataTable = CType(MyBase.Clone,QryBiltyDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QryBiltyDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFirmId = MyBase.Columns("FirmId")
            Me.columnEntryNo = MyBase.Columns("EntryNo")
            Me.columnBiltyDate = MyBase.Columns("BiltyDate")
            Me.columnInvNo = MyBase.Columns("InvNo")
            Me.columnInvDate = MyBase.Columns("InvDate")
            Me.columnFrom1 = MyBase.Columns("From1")
            Me.columnTo1 = MyBase.Columns("To1")
            Me.columnDeliveryAddress = MyBase.Columns("DeliveryAddress")
            Me.columnVehicleNo = MyBase.Columns("VehicleNo")
            Me.columnConsignor = MyBase.Columns("Consignor")
            Me.columnConsignorGSTIN = MyBase.Columns("ConsignorGSTIN")
            Me.columnConsignee = MyBase.Columns("Consignee")
            Me.columnConsigneeGSTIN = MyBase.Columns("ConsigneeGSTIN")
            Me.columnDescriptionOfGoods = MyBase.Columns("DescriptionOfGoods")
            Me.columnValueOfGoods = MyBase.Columns("ValueOfGoods")
            Me.columnFreight = MyBase.Columns("Freight")
            Me.columnKanta = MyBase.Columns("Kanta")
            Me.columnGR = MyBase.Columns("GR")
            Me.columnCGSTPer = MyBase.Columns("CGSTPer")
            Me.columnCGSTAmount = MyBase.Columns("CGSTAmount")
            Me.columnSGSTPer = MyBase.Columns("SGSTPer")
            Me.columnSGSTAmount = MyBase.Columns("SGSTAmount")
            Me.columnIGSTPer = MyBase.Columns("IGSTPer")
            Me.columnIGSTAmount = MyBase.Columns("IGSTAmount")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnAdvance = MyBase.Columns("Advance")
            Me.columnBalance = MyBase.Columns("Balance")
            Me.columnPayMode = MyBase.Columns("PayMode")
            Me.columnBiltyNo = MyBase.Columns("BiltyNo")
            Me.columnC1 = MyBase.Columns("C1")
            Me.columnC2 = MyBase.Columns("C2")
            Me.columnC3 = MyBase.Columns("C3")
            Me.columnC4 = MyBase.Columns("C4")
            Me.columnC5 = MyBase.Columns("C5")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFirmId = New Global.System.Data.DataColumn("FirmId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmId)
            Me.columnEntryNo = New Global.System.Data.DataColumn("EntryNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntryNo)
            Me.columnBiltyDate = New Global.System.Data.DataColumn("BiltyDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBiltyDate)
            Me.columnInvNo = New Global.System.Data.DataColumn("InvNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvNo)
            Me.columnInvDate = New Global.System.Data.DataColumn("InvDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvDate)
            Me.columnFrom1 = New Global.System.Data.DataColumn("From1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrom1)
            Me.columnTo1 = New Global.System.Data.DataColumn("To1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTo1)
            Me.columnDeliveryAddress = New Global.System.Data.DataColumn("DeliveryAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeliveryAddress)
            Me.columnVehicleNo = New Global.System.Data.DataColumn("VehicleNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVehicleNo)
            Me.columnConsignor = New Global.System.Data.DataColumn("Consignor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsignor)
            Me.columnConsignorGSTIN = New Global.System.Data.DataColumn("ConsignorGSTIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsignorGSTIN)
            Me.columnConsignee = New Global.System.Data.DataColumn("Consignee", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsignee)
            Me.columnConsigneeGSTIN = New Global.System.Data.DataColumn("ConsigneeGSTIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsigneeGSTIN)
            Me.columnDescriptionOfGoods = New Global.System.Data.DataColumn("DescriptionOfGoods", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescriptionOfGoods)
            Me.columnValueOfGoods = New Global.System.Data.DataColumn("ValueOfGoods", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueOfGoods)
            Me.columnFreight = New Global.System.Data.DataColumn("Freight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreight)
            Me.columnKanta = New Global.System.Data.DataColumn("Kanta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanta)
            Me.columnGR = New Global.System.Data.DataColumn("GR", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGR)
            Me.columnCGSTPer = New Global.System.Data.DataColumn("CGSTPer", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGSTPer)
            Me.columnCGSTAmount = New Global.System.Data.DataColumn("CGSTAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGSTAmount)
            Me.columnSGSTPer = New Global.System.Data.DataColumn("SGSTPer", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGSTPer)
            Me.columnSGSTAmount = New Global.System.Data.DataColumn("SGSTAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGSTAmount)
            Me.columnIGSTPer = New Global.System.Data.DataColumn("IGSTPer", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGSTPer)
            Me.columnIGSTAmount = New Global.System.Data.DataColumn("IGSTAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGSTAmount)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnAdvance = New Global.System.Data.DataColumn("Advance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdvance)
            Me.columnBalance = New Global.System.Data.DataColumn("Balance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance)
            Me.columnPayMode = New Global.System.Data.DataColumn("PayMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayMode)
            Me.columnBiltyNo = New Global.System.Data.DataColumn("BiltyNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBiltyNo)
            Me.columnC1 = New Global.System.Data.DataColumn("C1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC1)
            Me.columnC2 = New Global.System.Data.DataColumn("C2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC2)
            Me.columnC3 = New Global.System.Data.DataColumn("C3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC3)
            Me.columnC4 = New Global.System.Data.DataColumn("C4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC4)
            Me.columnC5 = New Global.System.Data.DataColumn("C5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC5)
            Me.columnFirmId.MaxLength = 50
            Me.columnEntryNo.MaxLength = 255
            Me.columnInvNo.MaxLength = 255
            Me.columnFrom1.MaxLength = 255
            Me.columnTo1.MaxLength = 255
            Me.columnDeliveryAddress.MaxLength = 255
            Me.columnVehicleNo.MaxLength = 255
            Me.columnConsignor.MaxLength = 255
            Me.columnConsignorGSTIN.MaxLength = 255
            Me.columnConsignee.MaxLength = 255
            Me.columnConsigneeGSTIN.MaxLength = 255
            Me.columnDescriptionOfGoods.MaxLength = 255
            Me.columnValueOfGoods.MaxLength = 255
            Me.columnPayMode.MaxLength = 255
            Me.columnBiltyNo.MaxLength = 255
            Me.columnC1.MaxLength = 255
            Me.columnC2.MaxLength = 255
            Me.columnC3.MaxLength = 255
            Me.columnC4.MaxLength = 255
            Me.columnC5.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQryBiltyRow() As QryBiltyRow
            Return CType(Me.NewRow,QryBiltyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QryBiltyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QryBiltyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QryBiltyRowChanged(Me, New QryBiltyRowChangeEvent(CType(e.Row,QryBiltyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QryBiltyRowChanging(Me, New QryBiltyRowChangeEvent(CType(e.Row,QryBiltyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QryBiltyRowDeleted(Me, New QryBiltyRowChangeEvent(CType(e.Row,QryBiltyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QryBiltyRowDeleting(Me, New QryBiltyRowChangeEvent(CType(e.Row,QryBiltyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQryBiltyRow(ByVal row As QryBiltyRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet6 = New DataSet6()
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
            attribute2.FixedValue = "QryBiltyDataTable"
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
    Partial Public Class QryCompanyDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnFirmName As Global.System.Data.DataColumn
        
        Private columnFPrefix As Global.System.Data.DataColumn
        
        Private columnFProprietor As Global.System.Data.DataColumn
        
        Private columnFAddress1 As Global.System.Data.DataColumn
        
        Private columnFAddress2 As Global.System.Data.DataColumn
        
        Private columnFCity As Global.System.Data.DataColumn
        
        Private columnFTINNo As Global.System.Data.DataColumn
        
        Private columnFCSTNo As Global.System.Data.DataColumn
        
        Private columnFMobileNo1 As Global.System.Data.DataColumn
        
        Private columnFMobileNo2 As Global.System.Data.DataColumn
        
        Private columnFDLNo As Global.System.Data.DataColumn
        
        Private columnFEmailId As Global.System.Data.DataColumn
        
        Private columnCAEmail As Global.System.Data.DataColumn
        
        Private columnFWebsite As Global.System.Data.DataColumn
        
        Private columnFNature As Global.System.Data.DataColumn
        
        Private columnFStatus As Global.System.Data.DataColumn
        
        Private columnFYear1 As Global.System.Data.DataColumn
        
        Private columnFYear2 As Global.System.Data.DataColumn
        
        Private columnLogo1 As Global.System.Data.DataColumn
        
        Private columnSignature1 As Global.System.Data.DataColumn
        
        Private columnSignature2 As Global.System.Data.DataColumn
        
        Private columnBackground1 As Global.System.Data.DataColumn
        
        Private columnFH1 As Global.System.Data.DataColumn
        
        Private columnFH2 As Global.System.Data.DataColumn
        
        Private columnFH3 As Global.System.Data.DataColumn
        
        Private columnFH4 As Global.System.Data.DataColumn
        
        Private columnFH5 As Global.System.Data.DataColumn
        
        Private columnFF1 As Global.System.Data.DataColumn
        
        Private columnFF2 As Global.System.Data.DataColumn
        
        Private columnFF3 As Global.System.Data.DataColumn
        
        Private columnFF4 As Global.System.Data.DataColumn
        
        Private columnFF5 As Global.System.Data.DataColumn
        
        Private columnRNo As Global.System.Data.DataColumn
        
        Private columnFNL As Global.System.Data.DataColumn
        
        Private columnFCL As Global.System.Data.DataColumn
        
        Private columnPrintNo As Global.System.Data.DataColumn
        
        Private columnFGSTIN As Global.System.Data.DataColumn
        
        Private columnFState As Global.System.Data.DataColumn
        
        Private columnFStateCode As Global.System.Data.DataColumn
        
        Private columnCloseYearAttempt As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QryCompany"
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
        Public ReadOnly Property FirmNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirmName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FPrefixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFPrefix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FProprietorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFProprietor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FAddress1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFAddress1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FAddress2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFAddress2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FTINNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTINNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FCSTNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCSTNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FMobileNo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFMobileNo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FMobileNo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFMobileNo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FDLNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFDLNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FEmailIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFEmailId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FWebsiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFWebsite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FNatureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFNature
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FYear1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFYear1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FYear2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFYear2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Logo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Signature1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSignature1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Signature2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSignature2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Background1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackground1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FH1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFH1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FH2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFH2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FH3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFH3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FH4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFH4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FH5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFH5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FF1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFF1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FF2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFF2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FF3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFF3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FF4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFF4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FF5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFF5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FNLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFNL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FCLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrintNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FGSTINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFGSTIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FStateCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFStateCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CloseYearAttemptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCloseYearAttempt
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryCompanyRow
            Get
                Return CType(Me.Rows(index),QryCompanyRow)
            End Get
        End Property
        
        Public Event QryCompanyRowChanging As QryCompanyRowChangeEventHandler
        
        Public Event QryCompanyRowChanged As QryCompanyRowChangeEventHandler
        
        Public Event QryCompanyRowDeleting As QryCompanyRowChangeEventHandler
        
        Public Event QryCompanyRowDeleted As QryCompanyRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryCompanyRow(ByVal row As QryCompanyRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQryCompanyRow( _
                    ByVal FirmId As String,  _
                    ByVal FirmName As String,  _
                    ByVal FPrefix As String,  _
                    ByVal FProprietor As String,  _
                    ByVal FAddress1 As String,  _
                    ByVal FAddress2 As String,  _
                    ByVal FCity As String,  _
                    ByVal FTINNo As String,  _
                    ByVal FCSTNo As String,  _
                    ByVal FMobileNo1 As String,  _
                    ByVal FMobileNo2 As String,  _
                    ByVal FDLNo As String,  _
                    ByVal FEmailId As String,  _
                    ByVal CAEmail As String,  _
                    ByVal FWebsite As String,  _
                    ByVal FNature As String,  _
                    ByVal FStatus As String,  _
                    ByVal FYear1 As Date,  _
                    ByVal FYear2 As Date,  _
                    ByVal Logo1() As Byte,  _
                    ByVal Signature1() As Byte,  _
                    ByVal Signature2() As Byte,  _
                    ByVal Background1() As Byte,  _
                    ByVal FH1 As String,  _
                    ByVal FH2 As String,  _
                    ByVal FH3 As String,  _
                    ByVal FH4 As String,  _
                    ByVal FH5 As String,  _
                    ByVal FF1 As String,  _
                    ByVal FF2 As String,  _
                    ByVal FF3 As String,  _
                    ByVal FF4 As String,  _
                    ByVal FF5 As String,  _
                    ByVal RNo As String,  _
                    ByVal FNL As String,  _
                    ByVal FCL As String,  _
                    ByVal PrintNo As String,  _
                    ByVal FGSTIN As String,  _
                    ByVal FState As String,  _
                    ByVal FStateCode As String,  _
                    ByVal CloseYearAttempt As String) As QryCompanyRow
            Dim rowQryCompanyRow As QryCompanyRow = CType(Me.NewRow,QryCompanyRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, FirmName, FPrefix, FProprietor, FAddress1, FAddress2, FCity, FTINNo, FCSTNo, FMobileNo1, FMobileNo2, FDLNo, FEmailId, CAEmail, FWebsite, FNature, FStatus, FYear1, FYear2, Logo1, Signature1, Signature2, Background1, FH1, FH2, FH3, FH4, FH5, FF1, FF2, FF3, FF4, FF5, RNo, FNL, FCL, PrintNo, FGSTIN, FState, FStateCode, CloseYearAttempt}
            rowQryCompanyRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQryCompanyRow)
            Return rowQryCompanyRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QryCompanyDataTable = CType(MyBase.Clone,QryCompanyDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QryCompanyDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFirmId = MyBase.Columns("FirmId")
            Me.columnFirmName = MyBase.Columns("FirmName")
            Me.columnFPrefix = MyBase.Columns("FPrefix")
            Me.columnFProprietor = MyBase.Columns("FProprietor")
            Me.columnFAddress1 = MyBase.Columns("FAddress1")
            Me.columnFAddress2 = MyBase.Columns("FAddress2")
            Me.columnFCity = MyBase.Columns("FCity")
            Me.columnFTINNo = MyBase.Columns("FTINNo")
            Me.columnFCSTNo = MyBase.Columns("FCSTNo")
            Me.columnFMobileNo1 = MyBase.Columns("FMobileNo1")
            Me.columnFMobileNo2 = MyBase.Columns("FMobileNo2")
            Me.columnFDLNo = MyBase.Columns("FDLNo")
            Me.columnFEmailId = MyBase.Columns("FEmailId")
            Me.columnCAEmail = MyBase.Columns("CAEmail")
            Me.columnFWebsite = MyBase.Columns("FWebsite")
            Me.columnFNature = MyBase.Columns("FNature")
            Me.columnFStatus = MyBase.Columns("FStatus")
            Me.columnFYear1 = MyBase.Columns("FYear1")
            Me.columnFYear2 = MyBase.Columns("FYear2")
            Me.columnLogo1 = MyBase.Columns("Logo1")
            Me.columnSignature1 = MyBase.Columns("Signature1")
            Me.columnSignature2 = MyBase.Columns("Signature2")
            Me.columnBackground1 = MyBase.Columns("Background1")
            Me.columnFH1 = MyBase.Columns("FH1")
            Me.columnFH2 = MyBase.Columns("FH2")
            Me.columnFH3 = MyBase.Columns("FH3")
            Me.columnFH4 = MyBase.Columns("FH4")
            Me.columnFH5 = MyBase.Columns("FH5")
            Me.columnFF1 = MyBase.Columns("FF1")
            Me.columnFF2 = MyBase.Columns("FF2")
            Me.columnFF3 = MyBase.Columns("FF3")
            Me.columnFF4 = MyBase.Columns("FF4")
            Me.columnFF5 = MyBase.Columns("FF5")
            Me.columnRNo = MyBase.Columns("RNo")
            Me.columnFNL = MyBase.Columns("FNL")
            Me.columnFCL = MyBase.Columns("FCL")
            Me.columnPrintNo = MyBase.Columns("PrintNo")
            Me.columnFGSTIN = MyBase.Columns("FGSTIN")
            Me.columnFState = MyBase.Columns("FState")
            Me.columnFStateCode = MyBase.Columns("FStateCode")
            Me.columnCloseYearAttempt = MyBase.Columns("CloseYearAttempt")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFirmId = New Global.System.Data.DataColumn("FirmId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmId)
            Me.columnFirmName = New Global.System.Data.DataColumn("FirmName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmName)
            Me.columnFPrefix = New Global.System.Data.DataColumn("FPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFPrefix)
            Me.columnFProprietor = New Global.System.Data.DataColumn("FProprietor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFProprietor)
            Me.columnFAddress1 = New Global.System.Data.DataColumn("FAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFAddress1)
            Me.columnFAddress2 = New Global.System.Data.DataColumn("FAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFAddress2)
            Me.columnFCity = New Global.System.Data.DataColumn("FCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFCity)
            Me.columnFTINNo = New Global.System.Data.DataColumn("FTINNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTINNo)
            Me.columnFCSTNo = New Global.System.Data.DataColumn("FCSTNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFCSTNo)
            Me.columnFMobileNo1 = New Global.System.Data.DataColumn("FMobileNo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFMobileNo1)
            Me.columnFMobileNo2 = New Global.System.Data.DataColumn("FMobileNo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFMobileNo2)
            Me.columnFDLNo = New Global.System.Data.DataColumn("FDLNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFDLNo)
            Me.columnFEmailId = New Global.System.Data.DataColumn("FEmailId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFEmailId)
            Me.columnCAEmail = New Global.System.Data.DataColumn("CAEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAEmail)
            Me.columnFWebsite = New Global.System.Data.DataColumn("FWebsite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFWebsite)
            Me.columnFNature = New Global.System.Data.DataColumn("FNature", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFNature)
            Me.columnFStatus = New Global.System.Data.DataColumn("FStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFStatus)
            Me.columnFYear1 = New Global.System.Data.DataColumn("FYear1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFYear1)
            Me.columnFYear2 = New Global.System.Data.DataColumn("FYear2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFYear2)
            Me.columnLogo1 = New Global.System.Data.DataColumn("Logo1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo1)
            Me.columnSignature1 = New Global.System.Data.DataColumn("Signature1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSignature1)
            Me.columnSignature2 = New Global.System.Data.DataColumn("Signature2", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSignature2)
            Me.columnBackground1 = New Global.System.Data.DataColumn("Background1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackground1)
            Me.columnFH1 = New Global.System.Data.DataColumn("FH1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFH1)
            Me.columnFH2 = New Global.System.Data.DataColumn("FH2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFH2)
            Me.columnFH3 = New Global.System.Data.DataColumn("FH3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFH3)
            Me.columnFH4 = New Global.System.Data.DataColumn("FH4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFH4)
            Me.columnFH5 = New Global.System.Data.DataColumn("FH5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFH5)
            Me.columnFF1 = New Global.System.Data.DataColumn("FF1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFF1)
            Me.columnFF2 = New Global.System.Data.DataColumn("FF2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFF2)
            Me.columnFF3 = New Global.System.Data.DataColumn("FF3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFF3)
            Me.columnFF4 = New Global.System.Data.DataColumn("FF4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFF4)
            Me.columnFF5 = New Global.System.Data.DataColumn("FF5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFF5)
            Me.columnRNo = New Global.System.Data.DataColumn("RNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRNo)
            Me.columnFNL = New Global.System.Data.DataColumn("FNL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFNL)
            Me.columnFCL = New Global.System.Data.DataColumn("FCL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFCL)
            Me.columnPrintNo = New Global.System.Data.DataColumn("PrintNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintNo)
            Me.columnFGSTIN = New Global.System.Data.DataColumn("FGSTIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFGSTIN)
            Me.columnFState = New Global.System.Data.DataColumn("FState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFState)
            Me.columnFStateCode = New Global.System.Data.DataColumn("FStateCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFStateCode)
            Me.columnCloseYearAttempt = New Global.System.Data.DataColumn("CloseYearAttempt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloseYearAttempt)
            Me.columnFirmId.MaxLength = 50
            Me.columnFirmName.MaxLength = 255
            Me.columnFPrefix.MaxLength = 255
            Me.columnFProprietor.MaxLength = 255
            Me.columnFAddress1.MaxLength = 255
            Me.columnFAddress2.MaxLength = 255
            Me.columnFCity.MaxLength = 255
            Me.columnFTINNo.MaxLength = 255
            Me.columnFCSTNo.MaxLength = 255
            Me.columnFMobileNo1.MaxLength = 255
            Me.columnFMobileNo2.MaxLength = 255
            Me.columnFDLNo.MaxLength = 255
            Me.columnFEmailId.MaxLength = 255
            Me.columnCAEmail.MaxLength = 255
            Me.columnFWebsite.MaxLength = 255
            Me.columnFNature.MaxLength = 255
            Me.columnFStatus.MaxLength = 255
            Me.columnFH1.MaxLength = 255
            Me.columnFH2.MaxLength = 255
            Me.columnFH3.MaxLength = 255
            Me.columnFH4.MaxLength = 255
            Me.columnFH5.MaxLength = 255
            Me.columnFF1.MaxLength = 255
            Me.columnFF2.MaxLength = 255
            Me.columnFF3.MaxLength = 255
            Me.columnFF4.MaxLength = 255
            Me.columnFF5.MaxLength = 255
            Me.columnRNo.MaxLength = 255
            Me.columnFNL.MaxLength = 255
            Me.columnFCL.MaxLength = 255
            Me.columnPrintNo.MaxLength = 255
            Me.columnFGSTIN.MaxLength = 100
            Me.columnFState.MaxLength = 100
            Me.columnFStateCode.MaxLength = 100
            Me.columnCloseYearAttempt.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQryCompanyRow() As QryCompanyRow
            Return CType(Me.NewRow,QryCompanyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QryCompanyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QryCompanyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QryCompanyRowChanged(Me, New QryCompanyRowChangeEvent(CType(e.Row,QryCompanyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QryCompanyRowChanging(Me, New QryCompanyRowChangeEvent(CType(e.Row,QryCompanyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QryCompanyRowDeleted(Me, New QryCompanyRowChangeEvent(CType(e.Row,QryCompanyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QryCompanyRowDeleting(Me, New QryCompanyRowChangeEvent(CType(e.Row,QryCompanyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQryCompanyRow(ByVal row As QryCompanyRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet6 = New DataSet6()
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
            attribute2.FixedValue = "QryCompanyDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryBiltyRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryBilty As QryBiltyDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryBilty = CType(Me.Table,QryBiltyDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EntryNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.EntryNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EntryNo' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.EntryNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BiltyDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.BiltyDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BiltyDate' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.BiltyDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.InvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.InvNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.InvDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvDate' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.InvDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property From1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.From1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'From1' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.From1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property To1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.To1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'To1' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.To1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeliveryAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.DeliveryAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeliveryAddress' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.DeliveryAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VehicleNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.VehicleNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VehicleNo' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.VehicleNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Consignor() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.ConsignorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Consignor' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.ConsignorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsignorGSTIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.ConsignorGSTINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConsignorGSTIN' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.ConsignorGSTINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Consignee() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.ConsigneeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Consignee' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.ConsigneeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsigneeGSTIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.ConsigneeGSTINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ConsigneeGSTIN' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.ConsigneeGSTINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescriptionOfGoods() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.DescriptionOfGoodsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescriptionOfGoods' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.DescriptionOfGoodsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValueOfGoods() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.ValueOfGoodsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValueOfGoods' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.ValueOfGoodsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Freight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.FreightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Freight' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.FreightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kanta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.KantaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Kanta' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.KantaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GR() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.GRColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GR' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.GRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CGSTPer() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.CGSTPerColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGSTPer' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.CGSTPerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CGSTAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.CGSTAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGSTAmount' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.CGSTAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SGSTPer() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.SGSTPerColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGSTPer' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.SGSTPerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SGSTAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.SGSTAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGSTAmount' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.SGSTAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGSTPer() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.IGSTPerColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGSTPer' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.IGSTPerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IGSTAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.IGSTAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGSTAmount' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.IGSTAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Advance() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.AdvanceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Advance' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.AdvanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Balance() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.BalanceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Balance' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.BalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PayMode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.PayModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PayMode' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.PayModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BiltyNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.BiltyNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BiltyNo' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.BiltyNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.C1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C1' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.C1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.C2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C2' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.C2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.C3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C3' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.C3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.C4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C4' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.C4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryBilty.C5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C5' in table 'QryBilty' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryBilty.C5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryBilty.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntryNoNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.EntryNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntryNoNull()
            Me(Me.tableQryBilty.EntryNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBiltyDateNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.BiltyDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBiltyDateNull()
            Me(Me.tableQryBilty.BiltyDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvNoNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.InvNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvNoNull()
            Me(Me.tableQryBilty.InvNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvDateNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.InvDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvDateNull()
            Me(Me.tableQryBilty.InvDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFrom1Null() As Boolean
            Return Me.IsNull(Me.tableQryBilty.From1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFrom1Null()
            Me(Me.tableQryBilty.From1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTo1Null() As Boolean
            Return Me.IsNull(Me.tableQryBilty.To1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTo1Null()
            Me(Me.tableQryBilty.To1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeliveryAddressNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.DeliveryAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeliveryAddressNull()
            Me(Me.tableQryBilty.DeliveryAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVehicleNoNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.VehicleNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVehicleNoNull()
            Me(Me.tableQryBilty.VehicleNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsignorNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.ConsignorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsignorNull()
            Me(Me.tableQryBilty.ConsignorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsignorGSTINNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.ConsignorGSTINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsignorGSTINNull()
            Me(Me.tableQryBilty.ConsignorGSTINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsigneeNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.ConsigneeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsigneeNull()
            Me(Me.tableQryBilty.ConsigneeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsigneeGSTINNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.ConsigneeGSTINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsigneeGSTINNull()
            Me(Me.tableQryBilty.ConsigneeGSTINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionOfGoodsNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.DescriptionOfGoodsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionOfGoodsNull()
            Me(Me.tableQryBilty.DescriptionOfGoodsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueOfGoodsNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.ValueOfGoodsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueOfGoodsNull()
            Me(Me.tableQryBilty.ValueOfGoodsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFreightNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.FreightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFreightNull()
            Me(Me.tableQryBilty.FreightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKantaNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.KantaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKantaNull()
            Me(Me.tableQryBilty.KantaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGRNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.GRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGRNull()
            Me(Me.tableQryBilty.GRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCGSTPerNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.CGSTPerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCGSTPerNull()
            Me(Me.tableQryBilty.CGSTPerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCGSTAmountNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.CGSTAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCGSTAmountNull()
            Me(Me.tableQryBilty.CGSTAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSGSTPerNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.SGSTPerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSGSTPerNull()
            Me(Me.tableQryBilty.SGSTPerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSGSTAmountNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.SGSTAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSGSTAmountNull()
            Me(Me.tableQryBilty.SGSTAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGSTPerNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.IGSTPerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGSTPerNull()
            Me(Me.tableQryBilty.IGSTPerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGSTAmountNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.IGSTAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGSTAmountNull()
            Me(Me.tableQryBilty.IGSTAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableQryBilty.TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdvanceNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.AdvanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdvanceNull()
            Me(Me.tableQryBilty.AdvanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBalanceNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.BalanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBalanceNull()
            Me(Me.tableQryBilty.BalanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPayModeNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.PayModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPayModeNull()
            Me(Me.tableQryBilty.PayModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBiltyNoNull() As Boolean
            Return Me.IsNull(Me.tableQryBilty.BiltyNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBiltyNoNull()
            Me(Me.tableQryBilty.BiltyNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC1Null() As Boolean
            Return Me.IsNull(Me.tableQryBilty.C1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC1Null()
            Me(Me.tableQryBilty.C1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC2Null() As Boolean
            Return Me.IsNull(Me.tableQryBilty.C2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC2Null()
            Me(Me.tableQryBilty.C2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC3Null() As Boolean
            Return Me.IsNull(Me.tableQryBilty.C3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC3Null()
            Me(Me.tableQryBilty.C3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC4Null() As Boolean
            Return Me.IsNull(Me.tableQryBilty.C4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC4Null()
            Me(Me.tableQryBilty.C4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC5Null() As Boolean
            Return Me.IsNull(Me.tableQryBilty.C5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC5Null()
            Me(Me.tableQryBilty.C5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryCompanyRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryCompany As QryCompanyDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryCompany = CType(Me.Table,QryCompanyDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FirmNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmName' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FirmNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FPrefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FPrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FPrefix' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FPrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FProprietor() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FProprietorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FProprietor' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FProprietorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FAddress1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FAddress1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FAddress1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FAddress1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FAddress2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FAddress2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FAddress2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FAddress2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FCity' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FTINNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FTINNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTINNo' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FTINNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FCSTNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FCSTNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FCSTNo' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FCSTNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FMobileNo1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FMobileNo1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FMobileNo1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FMobileNo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FMobileNo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FMobileNo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FMobileNo2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FMobileNo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FDLNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FDLNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FDLNo' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FDLNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FEmailId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FEmailIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FEmailId' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FEmailIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CAEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.CAEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CAEmail' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.CAEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FWebsite() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FWebsiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FWebsite' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FWebsiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FNature() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FNatureColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FNature' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FNatureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FStatus' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FYear1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FYear1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FYear1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FYear1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FYear2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FYear2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FYear2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FYear2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Logo1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.Logo1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.Logo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Signature1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.Signature1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Signature1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.Signature1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Signature2() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.Signature2Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Signature2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.Signature2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Background1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.Background1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Background1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.Background1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FH1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FH1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FH1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FH1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FH2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FH2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FH2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FH2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FH3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FH3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FH3' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FH3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FH4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FH4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FH4' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FH4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FH5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FH5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FH5' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FH5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FF1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FF1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FF1' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FF1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FF2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FF2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FF2' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FF2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FF3() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FF3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FF3' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FF3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FF4() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FF4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FF4' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FF4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FF5() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FF5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FF5' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FF5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.RNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RNo' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.RNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FNL() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FNLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FNL' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FNLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FCL() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FCLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FCL' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FCLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrintNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.PrintNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintNo' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.PrintNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FGSTIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FGSTINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FGSTIN' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FGSTINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FState() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FState' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FStateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.FStateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FStateCode' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.FStateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CloseYearAttempt() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryCompany.CloseYearAttemptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CloseYearAttempt' in table 'QryCompany' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryCompany.CloseYearAttemptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryCompany.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmNameNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FirmNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmNameNull()
            Me(Me.tableQryCompany.FirmNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFPrefixNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FPrefixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFPrefixNull()
            Me(Me.tableQryCompany.FPrefixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFProprietorNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FProprietorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFProprietorNull()
            Me(Me.tableQryCompany.FProprietorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFAddress1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FAddress1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFAddress1Null()
            Me(Me.tableQryCompany.FAddress1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFAddress2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FAddress2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFAddress2Null()
            Me(Me.tableQryCompany.FAddress2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFCityNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FCityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFCityNull()
            Me(Me.tableQryCompany.FCityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFTINNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FTINNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFTINNoNull()
            Me(Me.tableQryCompany.FTINNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFCSTNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FCSTNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFCSTNoNull()
            Me(Me.tableQryCompany.FCSTNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFMobileNo1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FMobileNo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFMobileNo1Null()
            Me(Me.tableQryCompany.FMobileNo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFMobileNo2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FMobileNo2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFMobileNo2Null()
            Me(Me.tableQryCompany.FMobileNo2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFDLNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FDLNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFDLNoNull()
            Me(Me.tableQryCompany.FDLNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFEmailIdNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FEmailIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFEmailIdNull()
            Me(Me.tableQryCompany.FEmailIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCAEmailNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.CAEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCAEmailNull()
            Me(Me.tableQryCompany.CAEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFWebsiteNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FWebsiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFWebsiteNull()
            Me(Me.tableQryCompany.FWebsiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFNatureNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FNatureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFNatureNull()
            Me(Me.tableQryCompany.FNatureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFStatusNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFStatusNull()
            Me(Me.tableQryCompany.FStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFYear1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FYear1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFYear1Null()
            Me(Me.tableQryCompany.FYear1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFYear2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FYear2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFYear2Null()
            Me(Me.tableQryCompany.FYear2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogo1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Logo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogo1Null()
            Me(Me.tableQryCompany.Logo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSignature1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Signature1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSignature1Null()
            Me(Me.tableQryCompany.Signature1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSignature2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Signature2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSignature2Null()
            Me(Me.tableQryCompany.Signature2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBackground1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.Background1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBackground1Null()
            Me(Me.tableQryCompany.Background1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFH1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FH1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFH1Null()
            Me(Me.tableQryCompany.FH1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFH2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FH2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFH2Null()
            Me(Me.tableQryCompany.FH2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFH3Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FH3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFH3Null()
            Me(Me.tableQryCompany.FH3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFH4Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FH4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFH4Null()
            Me(Me.tableQryCompany.FH4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFH5Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FH5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFH5Null()
            Me(Me.tableQryCompany.FH5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF1Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF1Null()
            Me(Me.tableQryCompany.FF1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF2Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF2Null()
            Me(Me.tableQryCompany.FF2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF3Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF3Null()
            Me(Me.tableQryCompany.FF3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF4Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF4Null()
            Me(Me.tableQryCompany.FF4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFF5Null() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FF5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFF5Null()
            Me(Me.tableQryCompany.FF5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.RNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRNoNull()
            Me(Me.tableQryCompany.RNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFNLNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FNLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFNLNull()
            Me(Me.tableQryCompany.FNLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFCLNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FCLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFCLNull()
            Me(Me.tableQryCompany.FCLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrintNoNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.PrintNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrintNoNull()
            Me(Me.tableQryCompany.PrintNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFGSTINNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FGSTINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFGSTINNull()
            Me(Me.tableQryCompany.FGSTINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFStateNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FStateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFStateNull()
            Me(Me.tableQryCompany.FStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFStateCodeNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.FStateCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFStateCodeNull()
            Me(Me.tableQryCompany.FStateCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCloseYearAttemptNull() As Boolean
            Return Me.IsNull(Me.tableQryCompany.CloseYearAttemptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCloseYearAttemptNull()
            Me(Me.tableQryCompany.CloseYearAttemptColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryBiltyRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QryBiltyRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryBiltyRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryBiltyRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryCompanyRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QryCompanyRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryCompanyRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryCompanyRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
