Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet2"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
 Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Private tableQryAccountMaster As QryAccountMasterDataTable
    
    Private tableQryCashBook As QryCashBookDataTable
    
    Private tableQryCompany As QryCompanyDataTable
    
    Private tableQryLabor As QryLaborDataTable
    
    Private tableQryLetter As QryLetterDataTable
    
    Private tableQryOrderDetails As QryOrderDetailsDataTable
    
    Private tableQryOrderMaster As QryOrderMasterDataTable
    
    Private tableQryPrinting As QryPrintingDataTable
    
    Private tableQryProductMaster As QryProductMasterDataTable
    
    Private tableQryPurchaseDetails As QryPurchaseDetailsDataTable
    
    Private tableQryPurchaseMaster As QryPurchaseMasterDataTable
    
    Private tableQryPurchasePaddy As QryPurchasePaddyDataTable
    
    Private tableQryReports As QryReportsDataTable
    
    Private tableQrySalesDetails As QrySalesDetailsDataTable
    
    Private tableQrySalesMaster As QrySalesMasterDataTable
    
    Private tableQryStockMaster As QryStockMasterDataTable
    
    Private tableQryStockStatDetails As QryStockStatDetailsDataTable
    
    Private tableQryStockStatMaster As QryStockStatMasterDataTable
    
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
            If (Not (ds.Tables("QryAccountMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryAccountMasterDataTable(ds.Tables("QryAccountMaster")))
            End If
            If (Not (ds.Tables("QryCashBook")) Is Nothing) Then
                MyBase.Tables.Add(New QryCashBookDataTable(ds.Tables("QryCashBook")))
            End If
            If (Not (ds.Tables("QryCompany")) Is Nothing) Then
                MyBase.Tables.Add(New QryCompanyDataTable(ds.Tables("QryCompany")))
            End If
            If (Not (ds.Tables("QryLabor")) Is Nothing) Then
                MyBase.Tables.Add(New QryLaborDataTable(ds.Tables("QryLabor")))
            End If
            If (Not (ds.Tables("QryLetter")) Is Nothing) Then
                MyBase.Tables.Add(New QryLetterDataTable(ds.Tables("QryLetter")))
            End If
            If (Not (ds.Tables("QryOrderDetails")) Is Nothing) Then
                MyBase.Tables.Add(New QryOrderDetailsDataTable(ds.Tables("QryOrderDetails")))
            End If
            If (Not (ds.Tables("QryOrderMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryOrderMasterDataTable(ds.Tables("QryOrderMaster")))
            End If
            If (Not (ds.Tables("QryPrinting")) Is Nothing) Then
                MyBase.Tables.Add(New QryPrintingDataTable(ds.Tables("QryPrinting")))
            End If
            If (Not (ds.Tables("QryProductMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryProductMasterDataTable(ds.Tables("QryProductMaster")))
            End If
            If (Not (ds.Tables("QryPurchaseDetails")) Is Nothing) Then
                MyBase.Tables.Add(New QryPurchaseDetailsDataTable(ds.Tables("QryPurchaseDetails")))
            End If
            If (Not (ds.Tables("QryPurchaseMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryPurchaseMasterDataTable(ds.Tables("QryPurchaseMaster")))
            End If
            If (Not (ds.Tables("QryPurchasePaddy")) Is Nothing) Then
                MyBase.Tables.Add(New QryPurchasePaddyDataTable(ds.Tables("QryPurchasePaddy")))
            End If
            If (Not (ds.Tables("QryReports")) Is Nothing) Then
                MyBase.Tables.Add(New QryReportsDataTable(ds.Tables("QryReports")))
            End If
            If (Not (ds.Tables("QrySalesDetails")) Is Nothing) Then
                MyBase.Tables.Add(New QrySalesDetailsDataTable(ds.Tables("QrySalesDetails")))
            End If
            If (Not (ds.Tables("QrySalesMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QrySalesMasterDataTable(ds.Tables("QrySalesMaster")))
            End If
            If (Not (ds.Tables("QryStockMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryStockMasterDataTable(ds.Tables("QryStockMaster")))
            End If
            If (Not (ds.Tables("QryStockStatDetails")) Is Nothing) Then
                MyBase.Tables.Add(New QryStockStatDetailsDataTable(ds.Tables("QryStockStatDetails")))
            End If
            If (Not (ds.Tables("QryStockStatMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryStockStatMasterDataTable(ds.Tables("QryStockStatMaster")))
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
    Public ReadOnly Property QryAccountMaster() As QryAccountMasterDataTable
        Get
            Return Me.tableQryAccountMaster
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryCashBook() As QryCashBookDataTable
        Get
            Return Me.tableQryCashBook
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
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryLabor() As QryLaborDataTable
        Get
            Return Me.tableQryLabor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryLetter() As QryLetterDataTable
        Get
            Return Me.tableQryLetter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryOrderDetails() As QryOrderDetailsDataTable
        Get
            Return Me.tableQryOrderDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryOrderMaster() As QryOrderMasterDataTable
        Get
            Return Me.tableQryOrderMaster
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryPrinting() As QryPrintingDataTable
        Get
            Return Me.tableQryPrinting
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryProductMaster() As QryProductMasterDataTable
        Get
            Return Me.tableQryProductMaster
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryPurchaseDetails() As QryPurchaseDetailsDataTable
        Get
            Return Me.tableQryPurchaseDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryPurchaseMaster() As QryPurchaseMasterDataTable
        Get
            Return Me.tableQryPurchaseMaster
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryPurchasePaddy() As QryPurchasePaddyDataTable
        Get
            Return Me.tableQryPurchasePaddy
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryReports() As QryReportsDataTable
        Get
            Return Me.tableQryReports
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QrySalesDetails() As QrySalesDetailsDataTable
        Get
            Return Me.tableQrySalesDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QrySalesMaster() As QrySalesMasterDataTable
        Get
            Return Me.tableQrySalesMaster
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryStockMaster() As QryStockMasterDataTable
        Get
            Return Me.tableQryStockMaster
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryStockStatDetails() As QryStockStatDetailsDataTable
        Get
            Return Me.tableQryStockStatDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QryStockStatMaster() As QryStockStatMasterDataTable
        Get
            Return Me.tableQryStockStatMaster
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
        Dim cln As DataSet2 = CType(MyBase.Clone,DataSet2)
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
            If (Not (ds.Tables("QryAccountMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryAccountMasterDataTable(ds.Tables("QryAccountMaster")))
            End If
            If (Not (ds.Tables("QryCashBook")) Is Nothing) Then
                MyBase.Tables.Add(New QryCashBookDataTable(ds.Tables("QryCashBook")))
            End If
            If (Not (ds.Tables("QryCompany")) Is Nothing) Then
                MyBase.Tables.Add(New QryCompanyDataTable(ds.Tables("QryCompany")))
            End If
            If (Not (ds.Tables("QryLabor")) Is Nothing) Then
                MyBase.Tables.Add(New QryLaborDataTable(ds.Tables("QryLabor")))
            End If
            If (Not (ds.Tables("QryLetter")) Is Nothing) Then
                MyBase.Tables.Add(New QryLetterDataTable(ds.Tables("QryLetter")))
            End If
            If (Not (ds.Tables("QryOrderDetails")) Is Nothing) Then
                MyBase.Tables.Add(New QryOrderDetailsDataTable(ds.Tables("QryOrderDetails")))
            End If
            If (Not (ds.Tables("QryOrderMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryOrderMasterDataTable(ds.Tables("QryOrderMaster")))
            End If
            If (Not (ds.Tables("QryPrinting")) Is Nothing) Then
                MyBase.Tables.Add(New QryPrintingDataTable(ds.Tables("QryPrinting")))
            End If
            If (Not (ds.Tables("QryProductMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryProductMasterDataTable(ds.Tables("QryProductMaster")))
            End If
            If (Not (ds.Tables("QryPurchaseDetails")) Is Nothing) Then
                MyBase.Tables.Add(New QryPurchaseDetailsDataTable(ds.Tables("QryPurchaseDetails")))
            End If
            If (Not (ds.Tables("QryPurchaseMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryPurchaseMasterDataTable(ds.Tables("QryPurchaseMaster")))
            End If
            If (Not (ds.Tables("QryPurchasePaddy")) Is Nothing) Then
                MyBase.Tables.Add(New QryPurchasePaddyDataTable(ds.Tables("QryPurchasePaddy")))
            End If
            If (Not (ds.Tables("QryReports")) Is Nothing) Then
                MyBase.Tables.Add(New QryReportsDataTable(ds.Tables("QryReports")))
            End If
            If (Not (ds.Tables("QrySalesDetails")) Is Nothing) Then
                MyBase.Tables.Add(New QrySalesDetailsDataTable(ds.Tables("QrySalesDetails")))
            End If
            If (Not (ds.Tables("QrySalesMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QrySalesMasterDataTable(ds.Tables("QrySalesMaster")))
            End If
            If (Not (ds.Tables("QryStockMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryStockMasterDataTable(ds.Tables("QryStockMaster")))
            End If
            If (Not (ds.Tables("QryStockStatDetails")) Is Nothing) Then
                MyBase.Tables.Add(New QryStockStatDetailsDataTable(ds.Tables("QryStockStatDetails")))
            End If
            If (Not (ds.Tables("QryStockStatMaster")) Is Nothing) Then
                MyBase.Tables.Add(New QryStockStatMasterDataTable(ds.Tables("QryStockStatMaster")))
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
        Me.tableQryAccountMaster = CType(MyBase.Tables("QryAccountMaster"),QryAccountMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryAccountMaster) Is Nothing) Then
                Me.tableQryAccountMaster.InitVars
            End If
        End If
        Me.tableQryCashBook = CType(MyBase.Tables("QryCashBook"),QryCashBookDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryCashBook) Is Nothing) Then
                Me.tableQryCashBook.InitVars
            End If
        End If
        Me.tableQryCompany = CType(MyBase.Tables("QryCompany"),QryCompanyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryCompany) Is Nothing) Then
                Me.tableQryCompany.InitVars
            End If
        End If
        Me.tableQryLabor = CType(MyBase.Tables("QryLabor"),QryLaborDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryLabor) Is Nothing) Then
                Me.tableQryLabor.InitVars
            End If
        End If
        Me.tableQryLetter = CType(MyBase.Tables("QryLetter"),QryLetterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryLetter) Is Nothing) Then
                Me.tableQryLetter.InitVars
            End If
        End If
        Me.tableQryOrderDetails = CType(MyBase.Tables("QryOrderDetails"),QryOrderDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryOrderDetails) Is Nothing) Then
                Me.tableQryOrderDetails.InitVars
            End If
        End If
        Me.tableQryOrderMaster = CType(MyBase.Tables("QryOrderMaster"),QryOrderMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryOrderMaster) Is Nothing) Then
                Me.tableQryOrderMaster.InitVars
            End If
        End If
        Me.tableQryPrinting = CType(MyBase.Tables("QryPrinting"),QryPrintingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryPrinting) Is Nothing) Then
                Me.tableQryPrinting.InitVars
            End If
        End If
        Me.tableQryProductMaster = CType(MyBase.Tables("QryProductMaster"),QryProductMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryProductMaster) Is Nothing) Then
                Me.tableQryProductMaster.InitVars
            End If
        End If
        Me.tableQryPurchaseDetails = CType(MyBase.Tables("QryPurchaseDetails"),QryPurchaseDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryPurchaseDetails) Is Nothing) Then
                Me.tableQryPurchaseDetails.InitVars
            End If
        End If
        Me.tableQryPurchaseMaster = CType(MyBase.Tables("QryPurchaseMaster"),QryPurchaseMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryPurchaseMaster) Is Nothing) Then
                Me.tableQryPurchaseMaster.InitVars
            End If
        End If
        Me.tableQryPurchasePaddy = CType(MyBase.Tables("QryPurchasePaddy"),QryPurchasePaddyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryPurchasePaddy) Is Nothing) Then
                Me.tableQryPurchasePaddy.InitVars
            End If
        End If
        Me.tableQryReports = CType(MyBase.Tables("QryReports"),QryReportsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryReports) Is Nothing) Then
                Me.tableQryReports.InitVars
            End If
        End If
        Me.tableQrySalesDetails = CType(MyBase.Tables("QrySalesDetails"),QrySalesDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQrySalesDetails) Is Nothing) Then
                Me.tableQrySalesDetails.InitVars
            End If
        End If
        Me.tableQrySalesMaster = CType(MyBase.Tables("QrySalesMaster"),QrySalesMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQrySalesMaster) Is Nothing) Then
                Me.tableQrySalesMaster.InitVars
            End If
        End If
        Me.tableQryStockMaster = CType(MyBase.Tables("QryStockMaster"),QryStockMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryStockMaster) Is Nothing) Then
                Me.tableQryStockMaster.InitVars
            End If
        End If
        Me.tableQryStockStatDetails = CType(MyBase.Tables("QryStockStatDetails"),QryStockStatDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryStockStatDetails) Is Nothing) Then
                Me.tableQryStockStatDetails.InitVars
            End If
        End If
        Me.tableQryStockStatMaster = CType(MyBase.Tables("QryStockStatMaster"),QryStockStatMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQryStockStatMaster) Is Nothing) Then
                Me.tableQryStockStatMaster.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet2"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet2.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQryAccountMaster = New QryAccountMasterDataTable()
        MyBase.Tables.Add(Me.tableQryAccountMaster)
        Me.tableQryCashBook = New QryCashBookDataTable()
        MyBase.Tables.Add(Me.tableQryCashBook)
        Me.tableQryCompany = New QryCompanyDataTable()
        MyBase.Tables.Add(Me.tableQryCompany)
        Me.tableQryLabor = New QryLaborDataTable()
        MyBase.Tables.Add(Me.tableQryLabor)
        Me.tableQryLetter = New QryLetterDataTable()
        MyBase.Tables.Add(Me.tableQryLetter)
        Me.tableQryOrderDetails = New QryOrderDetailsDataTable()
        MyBase.Tables.Add(Me.tableQryOrderDetails)
        Me.tableQryOrderMaster = New QryOrderMasterDataTable()
        MyBase.Tables.Add(Me.tableQryOrderMaster)
        Me.tableQryPrinting = New QryPrintingDataTable()
        MyBase.Tables.Add(Me.tableQryPrinting)
        Me.tableQryProductMaster = New QryProductMasterDataTable()
        MyBase.Tables.Add(Me.tableQryProductMaster)
        Me.tableQryPurchaseDetails = New QryPurchaseDetailsDataTable()
        MyBase.Tables.Add(Me.tableQryPurchaseDetails)
        Me.tableQryPurchaseMaster = New QryPurchaseMasterDataTable()
        MyBase.Tables.Add(Me.tableQryPurchaseMaster)
        Me.tableQryPurchasePaddy = New QryPurchasePaddyDataTable()
        MyBase.Tables.Add(Me.tableQryPurchasePaddy)
        Me.tableQryReports = New QryReportsDataTable()
        MyBase.Tables.Add(Me.tableQryReports)
        Me.tableQrySalesDetails = New QrySalesDetailsDataTable()
        MyBase.Tables.Add(Me.tableQrySalesDetails)
        Me.tableQrySalesMaster = New QrySalesMasterDataTable()
        MyBase.Tables.Add(Me.tableQrySalesMaster)
        Me.tableQryStockMaster = New QryStockMasterDataTable()
        MyBase.Tables.Add(Me.tableQryStockMaster)
        Me.tableQryStockStatDetails = New QryStockStatDetailsDataTable()
        MyBase.Tables.Add(Me.tableQryStockStatDetails)
        Me.tableQryStockStatMaster = New QryStockStatMasterDataTable()
        MyBase.Tables.Add(Me.tableQryStockStatMaster)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryAccountMaster() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryCashBook() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryCompany() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryLabor() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryLetter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryOrderDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryOrderMaster() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryPrinting() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryProductMaster() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryPurchaseDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryPurchaseMaster() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryPurchasePaddy() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryReports() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQrySalesDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQrySalesMaster() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryStockMaster() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQryStockStatDetails() As Boolean
        Return false
    End Function
    
End Class
