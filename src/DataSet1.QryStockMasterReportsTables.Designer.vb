Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryStockMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event QryStockMasterRowChanged As QryStockMasterRowChangeEventHandler
        
        Public Event QryStockMasterRowDeleting As QryStockMasterRowChangeEventHandler
        
        Public Event QryStockMasterRowDeleted As QryStockMasterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryStockMasterRow(ByVal row As QryStockMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQryStockMasterRow(ByVal FirmId As String, ByVal UserIdNew As String, ByVal UserIdUpdate As String, ByVal DetailsFrom As String, ByVal PurNo As String, ByVal Sl As String, ByVal BatchId As String, ByVal M As String, ByVal Company As String, ByVal ProductId As String, ByVal ProductName As String, ByVal BatchNo1 As String, ByVal BatchNo2 As String, ByVal Exp As Date, ByVal OpeningQty As Integer, ByVal MRP As Decimal, ByVal SRateA As Decimal, ByVal SRateB As Decimal, ByVal SRateC As Decimal, ByVal PurchaseRate As Decimal, ByVal Marzine As String, ByVal Scheme1 As String, ByVal Scheme2 As String, ByVal SalesDisc As String, ByVal SalesScheme1 As String, ByVal SalesScheme2 As String, ByVal Cst As Decimal, ByVal Surcharge As Decimal, ByVal Exice As Decimal, ByVal NetRate As Decimal, ByVal Godown As String, ByVal BatchInInv As String, ByVal OpeningDate As Date, ByVal FullSale As String, ByVal FullSale2 As String, ByVal Disc As Decimal, ByVal CQty As Integer, ByVal CVAlue As Decimal, ByVal NearExp As String, ByVal DeleteMode As String, ByVal DateTime1 As String) As QryStockMasterRow
            Dim rowQryStockMasterRow As QryStockMasterRow = CType(Me.NewRow, QryStockMasterRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, UserIdNew, UserIdUpdate, DetailsFrom, PurNo, Sl, BatchId, M, Company, ProductId, ProductName, BatchNo1, BatchNo2, Exp, OpeningQty, MRP, SRateA, SRateB, SRateC, PurchaseRate, Marzine, Scheme1, Scheme2, SalesDisc, SalesScheme1, SalesScheme2, Cst, Surcharge, Exice, NetRate, Godown, BatchInInv, OpeningDate, FullSale, FullSale2, Disc, CQty, CVAlue, NearExp, DeleteMode, DateTime1}
            rowQryStockMasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQryStockMasterRow)
            Return rowQryStockMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QryStockMasterDataTable = CType(MyBase.Clone, QryStockMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QryStockMasterDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFirmId = MyBase.Columns("FirmId")
            Me.columnUserIdNew = MyBase.Columns("UserIdNew")
            Me.columnUserIdUpdate = MyBase.Columns("UserIdUpdate")
            Me.columnDetailsFrom = MyBase.Columns("DetailsFrom")
            Me.columnPurNo = MyBase.Columns("PurNo")
            Me.columnSl = MyBase.Columns("Sl")
            Me.columnBatchId = MyBase.Columns("BatchId")
            Me.columnM = MyBase.Columns("M")
            Me.columnCompany = MyBase.Columns("Company")
            Me.columnProductId = MyBase.Columns("ProductId")
            Me.columnProductName = MyBase.Columns("ProductName")
            Me.columnBatchNo1 = MyBase.Columns("BatchNo1")
            Me.columnBatchNo2 = MyBase.Columns("BatchNo2")
            Me.columnExp = MyBase.Columns("Exp")
            Me.columnOpeningQty = MyBase.Columns("OpeningQty")
            Me.columnMRP = MyBase.Columns("MRP")
            Me.columnSRateA = MyBase.Columns("SRateA")
            Me.columnSRateB = MyBase.Columns("SRateB")
            Me.columnSRateC = MyBase.Columns("SRateC")
            Me.columnPurchaseRate = MyBase.Columns("PurchaseRate")
            Me.columnMarzine = MyBase.Columns("Marzine")
            Me.columnScheme1 = MyBase.Columns("Scheme1")
            Me.columnScheme2 = MyBase.Columns("Scheme2")
            Me.columnSalesDisc = MyBase.Columns("SalesDisc")
            Me.columnSalesScheme1 = MyBase.Columns("SalesScheme1")
            Me.columnSalesScheme2 = MyBase.Columns("SalesScheme2")
            Me.columnCst = MyBase.Columns("Cst")
            Me.columnSurcharge = MyBase.Columns("Surcharge")
            Me.columnExice = MyBase.Columns("Exice")
            Me.columnNetRate = MyBase.Columns("NetRate")
            Me.columnGodown = MyBase.Columns("Godown")
            Me.columnBatchInInv = MyBase.Columns("BatchInInv")
            Me.columnOpeningDate = MyBase.Columns("OpeningDate")
            Me.columnFullSale = MyBase.Columns("FullSale")
            Me.columnFullSale2 = MyBase.Columns("FullSale2")
            Me.columnDisc = MyBase.Columns("Disc")
            Me.columnCQty = MyBase.Columns("CQty")
            Me.columnCVAlue = MyBase.Columns("CVAlue")
            Me.columnNearExp = MyBase.Columns("NearExp")
            Me.columnDeleteMode = MyBase.Columns("DeleteMode")
            Me.columnDateTime1 = MyBase.Columns("DateTime1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFirmId = New Global.System.Data.DataColumn("FirmId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmId)
            Me.columnUserIdNew = New Global.System.Data.DataColumn("UserIdNew", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserIdNew)
            Me.columnUserIdUpdate = New Global.System.Data.DataColumn("UserIdUpdate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserIdUpdate)
            Me.columnDetailsFrom = New Global.System.Data.DataColumn("DetailsFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetailsFrom)
            Me.columnPurNo = New Global.System.Data.DataColumn("PurNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurNo)
            Me.columnSl = New Global.System.Data.DataColumn("Sl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSl)
            Me.columnBatchId = New Global.System.Data.DataColumn("BatchId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchId)
            Me.columnM = New Global.System.Data.DataColumn("M", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM)
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany)
            Me.columnProductId = New Global.System.Data.DataColumn("ProductId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductId)
            Me.columnProductName = New Global.System.Data.DataColumn("ProductName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductName)
            Me.columnBatchNo1 = New Global.System.Data.DataColumn("BatchNo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchNo1)
            Me.columnBatchNo2 = New Global.System.Data.DataColumn("BatchNo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchNo2)
            Me.columnExp = New Global.System.Data.DataColumn("Exp", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExp)
            Me.columnOpeningQty = New Global.System.Data.DataColumn("OpeningQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOpeningQty)
            Me.columnMRP = New Global.System.Data.DataColumn("MRP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMRP)
            Me.columnSRateA = New Global.System.Data.DataColumn("SRateA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSRateA)
            Me.columnSRateB = New Global.System.Data.DataColumn("SRateB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSRateB)
            Me.columnSRateC = New Global.System.Data.DataColumn("SRateC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSRateC)
            Me.columnPurchaseRate = New Global.System.Data.DataColumn("PurchaseRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseRate)
            Me.columnMarzine = New Global.System.Data.DataColumn("Marzine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarzine)
            Me.columnScheme1 = New Global.System.Data.DataColumn("Scheme1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScheme1)
            Me.columnScheme2 = New Global.System.Data.DataColumn("Scheme2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScheme2)
            Me.columnSalesDisc = New Global.System.Data.DataColumn("SalesDisc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesDisc)
            Me.columnSalesScheme1 = New Global.System.Data.DataColumn("SalesScheme1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesScheme1)
            Me.columnSalesScheme2 = New Global.System.Data.DataColumn("SalesScheme2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesScheme2)
            Me.columnCst = New Global.System.Data.DataColumn("Cst", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCst)
            Me.columnSurcharge = New Global.System.Data.DataColumn("Surcharge", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurcharge)
            Me.columnExice = New Global.System.Data.DataColumn("Exice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExice)
            Me.columnNetRate = New Global.System.Data.DataColumn("NetRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetRate)
            Me.columnGodown = New Global.System.Data.DataColumn("Godown", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGodown)
            Me.columnBatchInInv = New Global.System.Data.DataColumn("BatchInInv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchInInv)
            Me.columnOpeningDate = New Global.System.Data.DataColumn("OpeningDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOpeningDate)
            Me.columnFullSale = New Global.System.Data.DataColumn("FullSale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullSale)
            Me.columnFullSale2 = New Global.System.Data.DataColumn("FullSale2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullSale2)
            Me.columnDisc = New Global.System.Data.DataColumn("Disc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisc)
            Me.columnCQty = New Global.System.Data.DataColumn("CQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCQty)
            Me.columnCVAlue = New Global.System.Data.DataColumn("CVAlue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCVAlue)
            Me.columnNearExp = New Global.System.Data.DataColumn("NearExp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNearExp)
            Me.columnDeleteMode = New Global.System.Data.DataColumn("DeleteMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeleteMode)
            Me.columnDateTime1 = New Global.System.Data.DataColumn("DateTime1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime1)
            Me.columnFirmId.MaxLength = 50
            Me.columnUserIdNew.MaxLength = 255
            Me.columnUserIdUpdate.MaxLength = 255
            Me.columnDetailsFrom.MaxLength = 255
            Me.columnPurNo.MaxLength = 255
            Me.columnSl.MaxLength = 255
            Me.columnBatchId.MaxLength = 255
            Me.columnM.MaxLength = 255
            Me.columnCompany.MaxLength = 255
            Me.columnProductId.MaxLength = 255
            Me.columnProductName.MaxLength = 255
            Me.columnBatchNo1.MaxLength = 255
            Me.columnBatchNo2.MaxLength = 255
            Me.columnMarzine.MaxLength = 255
            Me.columnScheme1.MaxLength = 255
            Me.columnScheme2.MaxLength = 255
            Me.columnSalesDisc.MaxLength = 255
            Me.columnSalesScheme1.MaxLength = 255
            Me.columnSalesScheme2.MaxLength = 255
            Me.columnGodown.MaxLength = 255
            Me.columnBatchInInv.MaxLength = 255
            Me.columnFullSale.MaxLength = 1
            Me.columnFullSale2.MaxLength = 1
            Me.columnNearExp.MaxLength = 1
            Me.columnDeleteMode.MaxLength = 1
            Me.columnDateTime1.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQryStockMasterRow() As QryStockMasterRow
            Return CType(Me.NewRow, QryStockMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QryStockMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QryStockMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QryStockMasterRowChanged(Me, New QryStockMasterRowChangeEvent(CType(e.Row, QryStockMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QryStockMasterRowChanging(Me, New QryStockMasterRowChangeEvent(CType(e.Row, QryStockMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QryStockMasterRowDeleted(Me, New QryStockMasterRowChangeEvent(CType(e.Row, QryStockMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QryStockMasterRowDeleting(Me, New QryStockMasterRowChangeEvent(CType(e.Row, QryStockMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQryStockMasterRow(ByVal row As QryStockMasterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet1 = New DataSet1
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
            attribute2.FixedValue = "QryStockMasterDataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QryReportsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnSL As Global.System.Data.DataColumn
        
        Private columnT1 As Global.System.Data.DataColumn
        
        Private columnT2 As Global.System.Data.DataColumn
        
        Private columnT3 As Global.System.Data.DataColumn
        
        Private columnT4 As Global.System.Data.DataColumn
        
        Private columnT5 As Global.System.Data.DataColumn
        
        Private columnT6 As Global.System.Data.DataColumn
        
        Private columnT7 As Global.System.Data.DataColumn
        
        Private columnT8 As Global.System.Data.DataColumn
        
        Private columnT9 As Global.System.Data.DataColumn
        
        Private columnD1 As Global.System.Data.DataColumn
        
        Private columnD2 As Global.System.Data.DataColumn
        
        Private columnD3 As Global.System.Data.DataColumn
        
        Private columnD4 As Global.System.Data.DataColumn
        
        Private columnD5 As Global.System.Data.DataColumn
        
        Private columnC1 As Global.System.Data.DataColumn
        
        Private columnC2 As Global.System.Data.DataColumn
        
        Private columnC3 As Global.System.Data.DataColumn
        
        Private columnC4 As Global.System.Data.DataColumn
        
        Private columnC5 As Global.System.Data.DataColumn
        
        Private columnC6 As Global.System.Data.DataColumn
        
        Private columnC7 As Global.System.Data.DataColumn
        
        Private columnC8 As Global.System.Data.DataColumn
        
        Private columnC9 As Global.System.Data.DataColumn
        
        Private columnN1 As Global.System.Data.DataColumn
        
        Private columnN2 As Global.System.Data.DataColumn
        
        Private columnN3 As Global.System.Data.DataColumn
        
        Private columnN4 As Global.System.Data.DataColumn
        
        Private columnN5 As Global.System.Data.DataColumn
        
        Private columnP1 As Global.System.Data.DataColumn
        
        Private columnP2 As Global.System.Data.DataColumn
        
        Private columnP3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QryReports"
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
        Public ReadOnly Property SLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD5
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
        Public ReadOnly Property C6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnC9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property N1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property N2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property N3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property N4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property N5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property P3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnP3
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryReportsRow
            Get
                Return CType(Me.Rows(index),QryReportsRow)
            End Get
        End Property
        
    End Class
    
End Class
