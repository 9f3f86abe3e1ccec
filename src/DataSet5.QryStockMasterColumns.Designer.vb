Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet5 = New DataSet5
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
            attribute2.FixedValue = "QrySalesMasterDataTable"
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
    Partial Public Class QryStockMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnUserIdNew As Global.System.Data.DataColumn
        
        Private columnUserIdUpdate As Global.System.Data.DataColumn
        
        Private columnDetailsFrom As Global.System.Data.DataColumn
        
        Private columnPurNo As Global.System.Data.DataColumn
        
        Private columnSl As Global.System.Data.DataColumn
        
        Private columnBatchId As Global.System.Data.DataColumn
        
        Private columnM As Global.System.Data.DataColumn
        
        Private columnCompany As Global.System.Data.DataColumn
        
        Private columnProductId As Global.System.Data.DataColumn
        
        Private columnProductName As Global.System.Data.DataColumn
        
        Private columnBatchNo1 As Global.System.Data.DataColumn
        
        Private columnBatchNo2 As Global.System.Data.DataColumn
        
        Private columnExp As Global.System.Data.DataColumn
        
        Private columnOpeningQty As Global.System.Data.DataColumn
        
        Private columnOpeningValue As Global.System.Data.DataColumn
        
        Private columnMRP As Global.System.Data.DataColumn
        
        Private columnSRateA As Global.System.Data.DataColumn
        
        Private columnSRateB As Global.System.Data.DataColumn
        
        Private columnSRateC As Global.System.Data.DataColumn
        
        Private columnPurchaseRate As Global.System.Data.DataColumn
        
        Private columnMarzine As Global.System.Data.DataColumn
        
        Private columnScheme1 As Global.System.Data.DataColumn
        
        Private columnScheme2 As Global.System.Data.DataColumn
        
        Private columnSalesDisc As Global.System.Data.DataColumn
        
        Private columnSalesScheme1 As Global.System.Data.DataColumn
        
        Private columnSalesScheme2 As Global.System.Data.DataColumn
        
        Private columnCst As Global.System.Data.DataColumn
        
        Private columnSurcharge As Global.System.Data.DataColumn
        
        Private columnExice As Global.System.Data.DataColumn
        
        Private columnNetRate As Global.System.Data.DataColumn
        
        Private columnNetRate2 As Global.System.Data.DataColumn
        
        Private columnGodown As Global.System.Data.DataColumn
        
        Private columnBatchInInv As Global.System.Data.DataColumn
        
        Private columnOpeningDate As Global.System.Data.DataColumn
        
        Private columnFullSale As Global.System.Data.DataColumn
        
        Private columnFullSale2 As Global.System.Data.DataColumn
        
        Private columnDisc As Global.System.Data.DataColumn
        
        Private columnCQty As Global.System.Data.DataColumn
        
        Private columnCVAlue As Global.System.Data.DataColumn
        
        Private columnDeleteMode As Global.System.Data.DataColumn
        
        Private columnDateTime1 As Global.System.Data.DataColumn
        
        Private columnC1 As Global.System.Data.DataColumn
        
        Private columnC2 As Global.System.Data.DataColumn
        
        Private columnC3 As Global.System.Data.DataColumn
        
        Private columnC4 As Global.System.Data.DataColumn
        
        Private columnC5 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QryStockMaster"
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
        Public ReadOnly Property UserIdNewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserIdNew
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIdUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserIdUpdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DetailsFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailsFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BatchIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBatchId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductId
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
        Public ReadOnly Property OpeningQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOpeningQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OpeningValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOpeningValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MRPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMRP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SRateAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRateA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SRateBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRateB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SRateCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRateC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MarzineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarzine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Scheme1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScheme1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Scheme2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnScheme2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesScheme1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesScheme1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesScheme2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesScheme2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCst
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SurchargeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurcharge
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NetRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NetRate2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetRate2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GodownColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGodown
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BatchInInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBatchInInv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OpeningDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOpeningDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FullSaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFullSale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FullSale2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFullSale2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CVAlueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCVAlue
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryStockMasterRow
            Get
                Return CType(Me.Rows(index),QryStockMasterRow)
            End Get
        End Property
        
        Public Event QryStockMasterRowChanging As QryStockMasterRowChangeEventHandler
        
        Public Event QryStockMasterRowChanged As QryStockMasterRowChangeEventHandler
        
        Public Event QryStockMasterRowDeleting As QryStockMasterRowChangeEventHandler
        
        Public Event QryStockMasterRowDeleted As QryStockMasterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryStockMasterRow(ByVal row As QryStockMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQryStockMasterRow( _
                    ByVal FirmId As String,  _
                    ByVal UserIdNew As String,  _
                    ByVal UserIdUpdate As String,  _
                    ByVal DetailsFrom As String,  _
                    ByVal PurNo As String,  _
                    ByVal Sl As String,  _
                    ByVal BatchId As String,  _
                    ByVal M As String,  _
                    ByVal Company As String,  _
                    ByVal ProductId As String,  _
                    ByVal ProductName As String,  _
                    ByVal BatchNo1 As String,  _
                    ByVal BatchNo2 As String,  _
                    ByVal Exp As Date,  _
                    ByVal OpeningQty As String,  _
                    ByVal OpeningValue As Decimal,  _
                    ByVal MRP As Decimal,  _
                    ByVal SRateA As Decimal,  _
                    ByVal SRateB As Decimal,  _
                    ByVal SRateC As Decimal,  _
                    ByVal PurchaseRate As Decimal,  _
                    ByVal Marzine As String,  _
                    ByVal Scheme1 As String,  _
                    ByVal Scheme2 As String,  _
                    ByVal SalesDisc As String,  _
                    ByVal SalesScheme1 As String,  _
                    ByVal SalesScheme2 As String,  _
                    ByVal Cst As Decimal,  _
                    ByVal Surcharge As Decimal,  _
                    ByVal Exice As Decimal,  _
                    ByVal NetRate As Decimal,  _
                    ByVal NetRate2 As Decimal,  _
                    ByVal Godown As String,  _
                    ByVal BatchInInv As String,  _
                    ByVal OpeningDate As Date,  _
                    ByVal FullSale As String,  _
                    ByVal FullSale2 As String,  _
                    ByVal Disc As Decimal,  _
                    ByVal CQty As Integer,  _
                    ByVal CVAlue As Decimal,  _
                    ByVal DeleteMode As String,  _
                    ByVal DateTime1 As String,  _
                    ByVal C1 As String,  _
                    ByVal C2 As String,  _
                    ByVal C3 As String,  _
                    ByVal C4 As String,  _
                    ByVal C5 As String) As QryStockMasterRow
            Dim rowQryStockMasterRow As QryStockMasterRow = CType(Me.NewRow,QryStockMasterRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, UserIdNew, UserIdUpdate, DetailsFrom, PurNo, Sl, BatchId, M, Company, ProductId, ProductName, BatchNo1, BatchNo2, Exp, OpeningQty, OpeningValue, MRP, SRateA, SRateB, SRateC, PurchaseRate, Marzine, Scheme1, Scheme2, SalesDisc, SalesScheme1, SalesScheme2, Cst, Surcharge, Exice, NetRate, NetRate2, Godown, BatchInInv, OpeningDate, FullSale, FullSale2, Disc, CQty, CVAlue, DeleteMode, DateTime1, C1, C2, C3, C4, C5}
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
            Dim cln As QryStockMasterDataTable = CType(MyBase.Clone,QryStockMasterDataTable)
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
            Me.columnOpeningValue = MyBase.Columns("OpeningValue")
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
            Me.columnNetRate2 = MyBase.Columns("NetRate2")
            Me.columnGodown = MyBase.Columns("Godown")
            Me.columnBatchInInv = MyBase.Columns("BatchInInv")
            Me.columnOpeningDate = MyBase.Columns("OpeningDate")
            Me.columnFullSale = MyBase.Columns("FullSale")
            Me.columnFullSale2 = MyBase.Columns("FullSale2")
            Me.columnDisc = MyBase.Columns("Disc")
            Me.columnCQty = MyBase.Columns("CQty")
            Me.columnCVAlue = MyBase.Columns("CVAlue")
            Me.columnDeleteMode = MyBase.Columns("DeleteMode")
            Me.columnDateTime1 = MyBase.Columns("DateTime1")
            Me.columnC1 = MyBase.Columns("C1")
            Me.columnC2 = MyBase.Columns("C2")
            Me.columnC3 = MyBase.Columns("C3")
            Me.columnC4 = MyBase.Columns("C4")
            Me.columnC5 = MyBase.Columns("C5")
        End Sub
        
    End Class
    
End Class
