Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryProductMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property GrouppColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompositionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComposition
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPacking
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiscAllowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscAllow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinMarzineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinMarzine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RackNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRackNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CBPackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCBPack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HighlightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHighlight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesVATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesVAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseVATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseVAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllowInInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowInInv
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
        Public ReadOnly Property CQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShortListColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShortList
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryProductMasterRow
            Get
                Return CType(Me.Rows(index),QryProductMasterRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryProductMasterRow(ByVal row As QryProductMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQryProductMasterRow( _
                    ByVal FirmId As String,  _
                    ByVal UIdNew As String,  _
                    ByVal UNameNew As String,  _
                    ByVal UIdUpdate As String,  _
                    ByVal UNameUpdate As String,  _
                    ByVal UIdDelete As String,  _
                    ByVal UNameDelete As String,  _
                    ByVal Groupp As String,  _
                    ByVal ProductId As String,  _
                    ByVal ProductCode As String,  _
                    ByVal ProductName As String,  _
                    ByVal Company As String,  _
                    ByVal Composition As String,  _
                    ByVal Unit As String,  _
                    ByVal Packing As String,  _
                    ByVal DiscAllow As String,  _
                    ByVal Status As String,  _
                    ByVal MinMarzine As String,  _
                    ByVal RackNo As String,  _
                    ByVal CBPack As String,  _
                    ByVal Highlight As String,  _
                    ByVal SalesVAT As String,  _
                    ByVal PurchaseVAT As String,  _
                    ByVal MinQty As String,  _
                    ByVal MaxQty As String,  _
                    ByVal AllowInInv As String,  _
                    ByVal OpeningDate As Date,  _
                    ByVal DeleteMode As String,  _
                    ByVal DateTime1 As String,  _
                    ByVal CQty As Integer,  _
                    ByVal CValue As Decimal,  _
                    ByVal ShortList As String) As QryProductMasterRow
            Dim rowQryProductMasterRow As QryProductMasterRow = CType(Me.NewRow,QryProductMasterRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, UIdNew, UNameNew, UIdUpdate, UNameUpdate, UIdDelete, UNameDelete, Groupp, ProductId, ProductCode, ProductName, Company, Composition, Unit, Packing, DiscAllow, Status, MinMarzine, RackNo, CBPack, Highlight, SalesVAT, PurchaseVAT, MinQty, MaxQty, AllowInInv, OpeningDate, DeleteMode, DateTime1, CQty, CValue, ShortList}
            rowQryProductMasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQryProductMasterRow)
            Return rowQryProductMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QryProductMasterDataTable = CType(MyBase.Clone,QryProductMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QryProductMasterDataTable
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
            Me.columnGroupp = MyBase.Columns("Groupp")
            Me.columnProductId = MyBase.Columns("ProductId")
            Me.columnProductCode = MyBase.Columns("ProductCode")
            Me.columnProductName = MyBase.Columns("ProductName")
            Me.columnCompany = MyBase.Columns("Company")
            Me.columnComposition = MyBase.Columns("Composition")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnPacking = MyBase.Columns("Packing")
            Me.columnDiscAllow = MyBase.Columns("DiscAllow")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnMinMarzine = MyBase.Columns("MinMarzine")
            Me.columnRackNo = MyBase.Columns("RackNo")
            Me.columnCBPack = MyBase.Columns("CBPack")
            Me.columnHighlight = MyBase.Columns("Highlight")
            Me.columnSalesVAT = MyBase.Columns("SalesVAT")
            Me.columnPurchaseVAT = MyBase.Columns("PurchaseVAT")
            Me.columnMinQty = MyBase.Columns("MinQty")
            Me.columnMaxQty = MyBase.Columns("MaxQty")
            Me.columnAllowInInv = MyBase.Columns("AllowInInv")
            Me.columnOpeningDate = MyBase.Columns("OpeningDate")
            Me.columnDeleteMode = MyBase.Columns("DeleteMode")
            Me.columnDateTime1 = MyBase.Columns("DateTime1")
            Me.columnCQty = MyBase.Columns("CQty")
            Me.columnCValue = MyBase.Columns("CValue")
            Me.columnShortList = MyBase.Columns("ShortList")
        End Sub
        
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
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet2 = New DataSet2
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "QryProductMasterDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
End Class
