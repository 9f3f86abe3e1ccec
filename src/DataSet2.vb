' Defines a typed ADO.NET table, QryStockMasterDataTable, nested in the DataSet2 dataset, with 45
' fixed columns of String, Date, Decimal and Integer type. The parameterless constructor builds
' the schema through InitClass. The serialization constructor and Clone instead bind the column
' fields by looking each column up by name in InitVars. Rows come from NewRow, which the
' NewRowFromBuilder override turns into QryStockMasterRow objects. They are added either as
' prebuilt rows or from 45 positional values, and the base table's row notifications are raised
' again as typed events carrying the cast row.
Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QryStockMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column field is set on one of two paths: InitClass creates and adds the column on
        ''' normal construction, and InitVars binds it by name after deserialization or cloning. The
        ''' field and the column held in MyBase.Columns must be the same object, or the typed
        ''' ...Column properties return a column this table does not hold.
        ''' </summary>
        Private columnFirmId As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' UserIdNew and UserIdUpdate are plain String columns capped at 255 characters; nothing in
        ''' this table sets them automatically or gives them a default value.
        ''' </summary>
        Private columnUserIdNew As Global.System.Data.DataColumn
        
        Private columnUserIdUpdate As Global.System.Data.DataColumn
        
        Private columnDetailsFrom As Global.System.Data.DataColumn
        
        Private columnPurNo As Global.System.Data.DataColumn
        
        Private columnSl As Global.System.Data.DataColumn
        
        Private columnBatchId As Global.System.Data.DataColumn
        
        Private columnM As Global.System.Data.DataColumn
        
        Private columnCompany As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' ProductId is held as String, so sorting or comparing on it inside the DataTable follows
        ''' text order, not numeric order: "10" sorts before "9".
        ''' </summary>
        Private columnProductId As Global.System.Data.DataColumn
        
        Private columnProductName As Global.System.Data.DataColumn
        
        Private columnBatchNo1 As Global.System.Data.DataColumn
        
        Private columnBatchNo2 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Exp is one of only two Date columns, the other being OpeningDate. It gets no MaxLength
        ''' in InitClass because MaxLength only limits string columns.
        ''' </summary>
        Private columnExp As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OpeningQty is stored as a String capped at 255 characters, not as a number, so any
        ''' arithmetic on it needs a conversion by the caller.
        ''' </summary>
        Private columnOpeningQty As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' MRP is the first of eleven Decimal columns. The others are SRateA, SRateB, SRateC,
        ''' PurchaseRate, Cst, Surcharge, Exice, NetRate, Disc and CVAlue.
        ''' </summary>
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
        
        Private columnGodown As Global.System.Data.DataColumn
        
        Private columnBatchInInv As Global.System.Data.DataColumn
        
        Private columnOpeningDate As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' FullSale, FullSale2 and DeleteMode are the only columns capped at one character in
        ''' InitClass.
        ''' </summary>
        Private columnFullSale As Global.System.Data.DataColumn
        
        Private columnFullSale2 As Global.System.Data.DataColumn
        
        Private columnDisc As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' CQty is the only Integer column in the table, matching the Integer parameter of the
        ''' value-list AddQryStockMasterRow overload.
        ''' </summary>
        Private columnCQty As Global.System.Data.DataColumn
        
        Private columnCVAlue As Global.System.Data.DataColumn
        
        Private columnDeleteMode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' DateTime1 is a String column capped at 255 characters, unlike the Date columns Exp and
        ''' OpeningDate, so the table does no date conversion or checking on it.
        ''' </summary>
        Private columnDateTime1 As Global.System.Data.DataColumn
        
        Private columnC1 As Global.System.Data.DataColumn
        
        Private columnC2 As Global.System.Data.DataColumn
        
        Private columnC3 As Global.System.Data.DataColumn
        
        Private columnC4 As Global.System.Data.DataColumn
        
        Private columnC5 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' TableName is set before InitClass so the table already has its name when its columns
            ' are added. BeginInit and EndInit bracket the column setup so the DataTable treats it
            ' as one initialization step.
            MyBase.New
            Me.TableName = "QryStockMaster"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies name, case, locale, namespace, prefix and capacity settings from an existing
        ''' table, but adds no columns and binds no column fields. The table argument must belong to
        ''' a DataSet because table.DataSet is read in each comparison; a table with no DataSet
        ''' makes these lines throw NullReferenceException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the owning
            ' DataSet's values. A table whose values match the DataSet's keeps inheriting them
            ' instead of fixing them explicitly.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString text, which is the culture name. Two distinct
            ' CultureInfo objects for the same culture therefore count as equal, and nothing is
            ' copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Restores the table from serialized data: the base constructor rebuilds the columns and
        ''' rows from info, and InitClass is not run. InitVars therefore has to bind each column
        ''' field by name afterwards. A name missing from the restored columns leaves its field
        ''' Nothing, because the string indexer of DataColumnCollection returns Nothing for unknown
        ''' names.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each ...Column property returns the bound DataColumn itself, so callers can index rows
        ''' by column object, as in row(table.FirmIdColumn), rather than by a name string that could
        ''' be mistyped. A property returns Nothing only when InitVars found no column of that name.
        ''' </summary>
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
        
        ''' <summary>
        ''' ExpColumn is typed Date. Values set through it must convert to DateTime, and filters or
        ''' sorts on it compare dates rather than text.
        ''' </summary>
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
        
        ''' <summary>
        ''' DateTime1Column holds text even though its name suggests a timestamp, so comparisons on
        ''' it follow string order.
        ''' </summary>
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
        
        ''' <summary>
        ''' Count reads Rows.Count, which still includes rows marked Deleted until AcceptChanges
        ''' removes them, so it can be larger than the number of live rows. Browsable(false) hides
        ''' it from property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Default indexer, so table(i) yields a typed row. The index is zero-based and must be
        ''' below Count, or the underlying DataRowCollection throws. The cast holds because
        ''' NewRowFromBuilder builds every row of this table as a QryStockMasterRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryStockMasterRow
            Get
                Return CType(Me.Rows(index),QryStockMasterRow)
            End Get
        End Property
        
        ''' <summary>
        ''' QryStockMasterRowChanging and QryStockMasterRowChanged are raised from the OnRowChanging
        ''' and OnRowChanged overrides at the end of the class, after the base DataTable has raised
        ''' its untyped events.
        ''' </summary>
        Public Event QryStockMasterRowChanging As QryStockMasterRowChangeEventHandler
        
        Public Event QryStockMasterRowChanged As QryStockMasterRowChangeEventHandler
        
        Public Event QryStockMasterRowDeleting As QryStockMasterRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted, after the base RowDeleted event, once the row has been marked
        ''' Deleted.
        ''' </summary>
        Public Event QryStockMasterRowDeleted As QryStockMasterRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row already made by NewQryStockMasterRow. Rows.Add throws if the row belongs to
        ''' another table or is already in this one, so each row can be added only once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryStockMasterRow(ByVal row As QryStockMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row from one value per column in a single call. The parameters and the
        ''' array below follow the column order of InitClass exactly, because ItemArray assigns by
        ''' position. For example, element 0 goes to FirmId, element 13 to the Date column Exp,
        ''' element 36 to the Integer column CQty and element 44 to C5.
        ''' </summary>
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
            ' NewRow goes through NewRowFromBuilder, so this CType always succeeds. The row is
            ' detached and not counted until Rows.Add below.
            Dim rowQryStockMasterRow As QryStockMasterRow = CType(Me.NewRow,QryStockMasterRow)
            ' Date, Decimal and Integer parameters are value types, so this overload can never put
            ' DBNull into those columns. An Exp the caller left unset still carries Date's default
            ' value, and an unset MRP is 0. Only the String parameters can carry Nothing.
            Dim columnValuesArray() As Object = New Object() {FirmId, UserIdNew, UserIdUpdate, DetailsFrom, PurNo, Sl, BatchId, M, Company, ProductId, ProductName, BatchNo1, BatchNo2, Exp, OpeningQty, MRP, SRateA, SRateB, SRateC, PurchaseRate, Marzine, Scheme1, Scheme2, SalesDisc, SalesScheme1, SalesScheme2, Cst, Surcharge, Exice, NetRate, Godown, BatchInInv, OpeningDate, FullSale, FullSale2, Disc, CQty, CVAlue, DeleteMode, DateTime1, C1, C2, C3, C4, C5}
            ' ItemArray assigns the 45 values by position in one edit. An array longer than the
            ' column count makes this assignment throw ArgumentException before Rows.Add is
            ' reached, so the table is left without the row.
            rowQryStockMasterRow.ItemArray = columnValuesArray
            ' Adding raises RowChanging and RowChanged with action Add, and through the overrides
            ' below also the typed QryStockMasterRowChanging and QryStockMasterRowChanged events.
            Me.Rows.Add(rowQryStockMasterRow)
            ' Returns the same row object now held in Rows. Later value changes made through it
            ' raise the change events again, this time with action Change.
            Return rowQryStockMasterRow
        End Function
        
        ''' <summary>
        ''' Lets For Each walk the table directly. Items come out as Object and are
        ''' QryStockMasterRow instances, including rows in Deleted state, whose current values throw
        ''' when read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' MyBase.Clone gets the new table from CreateInstance and copies the schema, not the
            ' rows, into it.
            Dim cln As QryStockMasterDataTable = CType(MyBase.Clone,QryStockMasterDataTable)
            ' InitVars is run on the clone so its column fields refer to the clone's own
            ' DataColumn objects, found by name, and not to this table's columns.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base class calls this whenever it needs a fresh table of the same type, as in Clone.
        ''' This makes the copy a QryStockMasterDataTable rather than a plain DataTable; the
        ''' parameterless constructor runs InitClass to build its columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QryStockMasterDataTable()
        End Function
        
        ''' <summary>
        ''' Binds every column field to the column of the same name already in MyBase.Columns. It
        ''' must run whenever the columns were filled without InitClass, as after deserialization or
        ''' Clone. It creates nothing: a missing name sets that field to Nothing rather than raising
        ''' an error, and the matching ...Column property then returns Nothing.
        ''' </summary>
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
            Me.columnDeleteMode = MyBase.Columns("DeleteMode")
            Me.columnDateTime1 = MyBase.Columns("DateTime1")
            Me.columnC1 = MyBase.Columns("C1")
            Me.columnC2 = MyBase.Columns("C2")
            Me.columnC3 = MyBase.Columns("C3")
            Me.columnC4 = MyBase.Columns("C4")
            Me.columnC5 = MyBase.Columns("C5")
        End Sub
        
        ''' <summary>
        ''' Creates the 45 columns once, in the order that the value array of AddQryStockMasterRow
        ''' relies on, and adds each one to MyBase.Columns as it is made. Every column maps as an
        ''' XML element and has a Nothing expression, so none is a computed column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Adding a second column with an existing name throws DuplicateNameException. For that
            ' reason this method may run only on a table with no columns yet, as in the
            ' parameterless constructor.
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
            ' Exp is created with GetType(Date), so stored values are DateTime, and a value that
            ' cannot convert to DateTime is rejected when set.
            Me.columnExp = New Global.System.Data.DataColumn("Exp", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExp)
            Me.columnOpeningQty = New Global.System.Data.DataColumn("OpeningQty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOpeningQty)
            ' The Decimal columns begin here. They get no MaxLength below because MaxLength
            ' applies only to string columns.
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
            ' CQty is created with GetType(Integer), the only column of that type, so values
            ' assigned through the row are held as Int32.
            Me.columnCQty = New Global.System.Data.DataColumn("CQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCQty)
            Me.columnCVAlue = New Global.System.Data.DataColumn("CVAlue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCVAlue)
            Me.columnDeleteMode = New Global.System.Data.DataColumn("DeleteMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeleteMode)
            Me.columnDateTime1 = New Global.System.Data.DataColumn("DateTime1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime1)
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
            ' MaxLength limits are set only after all columns exist. FirmId allows 50 characters;
            ' FullSale, FullSale2 and DeleteMode allow 1; every other string column allows 255.
            ' The Date, Decimal and Integer columns keep the default of -1, which means no limit.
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
            Me.columnOpeningQty.MaxLength = 255
            Me.columnMarzine.MaxLength = 255
            Me.columnScheme1.MaxLength = 255
            Me.columnScheme2.MaxLength = 255
            Me.columnSalesDisc.MaxLength = 255
            Me.columnSalesScheme1.MaxLength = 255
            Me.columnSalesScheme2.MaxLength = 255
            Me.columnGodown.MaxLength = 255
            Me.columnBatchInInv.MaxLength = 255
            ' With MaxLength 1, a single character such as "N" fits FullSale, while a
            ' two-character value such as "NO" exceeds the limit.
            Me.columnFullSale.MaxLength = 1
            Me.columnFullSale2.MaxLength = 1
            Me.columnDeleteMode.MaxLength = 1
            Me.columnDateTime1.MaxLength = 255
            Me.columnC1.MaxLength = 255
            Me.columnC2.MaxLength = 255
            Me.columnC3.MaxLength = 255
            Me.columnC4.MaxLength = 255
            Me.columnC5.MaxLength = 255
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with this table's schema and default values. It is not in Rows,
        ''' and Count does not change, until the row is passed to AddQryStockMasterRow(row).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQryStockMasterRow() As QryStockMasterRow
            Return CType(Me.NewRow,QryStockMasterRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow, and row loading into this table, call this to create each row object.
        ''' This is why the casts in Item, NewQryStockMasterRow, AddQryStockMasterRow and the event
        ''' overrides hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QryStockMasterRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type to use when it allocates row arrays, such as the
        ''' result of Select, so those arrays can be cast to QryStockMasterRow arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QryStockMasterRow)
        End Function
        
        ''' <summary>
        ''' Each override calls the base method first, so handlers of the untyped RowChanged event
        ''' run before QryStockMasterRowChanged handlers. Both receive the same row, cast here, and
        ''' the same action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QryStockMasterRowChanged(Me, New QryStockMasterRowChangeEvent(CType(e.Row,QryStockMasterRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised while a change is still in progress, with e.Action such as Add or Change, so
        ''' handlers see the row before the new values are committed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QryStockMasterRowChanging(Me, New QryStockMasterRowChangeEvent(CType(e.Row,QryStockMasterRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after the row is marked Deleted. Reading its current values inside a handler
        ''' throws DeletedRowInaccessibleException; the Original version can still be read for a row
        ''' whose changes had been accepted before the delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QryStockMasterRowDeleted(Me, New QryStockMasterRowChangeEvent(CType(e.Row,QryStockMasterRow), e.Action))
        End Sub
        
    End Class
    
End Class
