Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QrySalesDetailsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnInvNo As Global.System.Data.DataColumn
        
        Private columnDated As Global.System.Data.DataColumn
        
        Private columnAccountNo As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnSl As Global.System.Data.DataColumn
        
        Private columnGroupp As Global.System.Data.DataColumn
        
        Private columnCompany As Global.System.Data.DataColumn
        
        Private columnComposition As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnStation As Global.System.Data.DataColumn
        
        Private columnSalesMan As Global.System.Data.DataColumn
        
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
        
        Private columnRackNo As Global.System.Data.DataColumn
        
        Private columnCBPack As Global.System.Data.DataColumn
        
        Private columnCB As Global.System.Data.DataColumn
        
        Private columnHighlight As Global.System.Data.DataColumn
        
        Private columnRpl As Global.System.Data.DataColumn
        
        Private columnBonus1 As Global.System.Data.DataColumn
        
        Private columnBonus2 As Global.System.Data.DataColumn
        
        Private columnSchemeDisc As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnGodown As Global.System.Data.DataColumn
        
        Private columnCst As Global.System.Data.DataColumn
        
        Private columnSurcharge As Global.System.Data.DataColumn
        
        Private columnExice As Global.System.Data.DataColumn
        
        Private columnSplDisc As Global.System.Data.DataColumn
        
        Private columnBatchToPrint As Global.System.Data.DataColumn
        
        Private columnVatMark As Global.System.Data.DataColumn
        
        Private columnPackMark As Global.System.Data.DataColumn
        
        Private columnBatchMark As Global.System.Data.DataColumn
        
        Private columnSchemePlus As Global.System.Data.DataColumn
        
        Private columnC1 As Global.System.Data.DataColumn
        
        Private columnC2 As Global.System.Data.DataColumn
        
        Private columnC3 As Global.System.Data.DataColumn
        
        Private columnC4 As Global.System.Data.DataColumn
        
        Private columnC5 As Global.System.Data.DataColumn
        
        Private columnDiscMark As Global.System.Data.DataColumn
        
        Private columnSizeMark As Global.System.Data.DataColumn
        
        Private columnNetRate As Global.System.Data.DataColumn
        
        Private columnNetAmount As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QrySalesDetails"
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
        Public ReadOnly Property SlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GrouppColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupp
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
        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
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
        Public ReadOnly Property CBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HighlightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHighlight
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
        Public ReadOnly Property SplDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSplDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BatchToPrintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBatchToPrint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatMark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackMark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BatchMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBatchMark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SchemePlusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchemePlus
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
        Public ReadOnly Property DiscMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscMark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SizeMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSizeMark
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As QrySalesDetailsRow
            Get
                Return CType(Me.Rows(index),QrySalesDetailsRow)
            End Get
        End Property
        
        Public Event QrySalesDetailsRowChanging As QrySalesDetailsRowChangeEventHandler
        
        Public Event QrySalesDetailsRowChanged As QrySalesDetailsRowChangeEventHandler
        
        Public Event QrySalesDetailsRowDeleting As QrySalesDetailsRowChangeEventHandler
        
        Public Event QrySalesDetailsRowDeleted As QrySalesDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQrySalesDetailsRow(ByVal row As QrySalesDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQrySalesDetailsRow(ByVal FirmId As String, ByVal InvNo As String, ByVal Dated As Date, ByVal AccountNo As String, ByVal AccountName As String, ByVal Sl As Integer, ByVal Groupp As String, ByVal Company As String, ByVal Composition As String, ByVal Unit As String, ByVal City As String, ByVal Station As String, ByVal SalesMan As String, ByVal ProductName As String, ByVal BatchNo1 As String, ByVal BatchNo2 As String, ByVal Exp As Date, ByVal Mrp As Decimal, ByVal Rate As Decimal, ByVal Qty As String, ByVal Free As String, ByVal Plus As String, ByVal Size1 As String, ByVal Size2 As String, ByVal RackNo As String, ByVal CBPack As String, ByVal CB As String, ByVal Highlight As String, ByVal Rpl As String, ByVal Bonus1 As String, ByVal Bonus2 As String, ByVal SchemeDisc As Decimal, ByVal Amount As Decimal, ByVal Godown As String, ByVal Cst As Decimal, ByVal Surcharge As Decimal, ByVal Exice As Decimal, ByVal SplDisc As Decimal, ByVal BatchToPrint As String, ByVal VatMark As String, ByVal PackMark As String, ByVal BatchMark As String, ByVal SchemePlus As String, ByVal C1 As String, ByVal C2 As String, ByVal C3 As String, ByVal C4 As String, ByVal C5 As String, ByVal DiscMark As String, ByVal SizeMark As String, ByVal NetRate As Decimal, ByVal NetAmount As Decimal) As QrySalesDetailsRow
            Dim rowQrySalesDetailsRow As QrySalesDetailsRow = CType(Me.NewRow,QrySalesDetailsRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, InvNo, Dated, AccountNo, AccountName, Sl, Groupp, Company, Composition, Unit, City, Station, SalesMan, ProductName, BatchNo1, BatchNo2, Exp, Mrp, Rate, Qty, Free, Plus, Size1, Size2, RackNo, CBPack, CB, Highlight, Rpl, Bonus1, Bonus2, SchemeDisc, Amount, Godown, Cst, Surcharge, Exice, SplDisc, BatchToPrint, VatMark, PackMark, BatchMark, SchemePlus, C1, C2, C3, C4, C5, DiscMark, SizeMark, NetRate, NetAmount}
            rowQrySalesDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQrySalesDetailsRow)
            Return rowQrySalesDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QrySalesDetailsDataTable = CType(MyBase.Clone,QrySalesDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QrySalesDetailsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFirmId = MyBase.Columns("FirmId")
            Me.columnInvNo = MyBase.Columns("InvNo")
            Me.columnDated = MyBase.Columns("Dated")
            Me.columnAccountNo = MyBase.Columns("AccountNo")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnSl = MyBase.Columns("Sl")
            Me.columnGroupp = MyBase.Columns("Groupp")
            Me.columnCompany = MyBase.Columns("Company")
            Me.columnComposition = MyBase.Columns("Composition")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnCity = MyBase.Columns("City")
            Me.columnStation = MyBase.Columns("Station")
            Me.columnSalesMan = MyBase.Columns("SalesMan")
            Me.columnProductName = MyBase.Columns("ProductName")
            Me.columnBatchNo1 = MyBase.Columns("BatchNo1")
            Me.columnBatchNo2 = MyBase.Columns("BatchNo2")
            Me.columnExp = MyBase.Columns("Exp")
            Me.columnMrp = MyBase.Columns("Mrp")
            Me.columnRate = MyBase.Columns("Rate")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnFree = MyBase.Columns("Free")
            Me.columnPlus = MyBase.Columns("Plus")
            Me.columnSize1 = MyBase.Columns("Size1")
            Me.columnSize2 = MyBase.Columns("Size2")
            Me.columnRackNo = MyBase.Columns("RackNo")
            Me.columnCBPack = MyBase.Columns("CBPack")
            Me.columnCB = MyBase.Columns("CB")
            Me.columnHighlight = MyBase.Columns("Highlight")
            Me.columnRpl = MyBase.Columns("Rpl")
            Me.columnBonus1 = MyBase.Columns("Bonus1")
            Me.columnBonus2 = MyBase.Columns("Bonus2")
            Me.columnSchemeDisc = MyBase.Columns("SchemeDisc")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnGodown = MyBase.Columns("Godown")
            Me.columnCst = MyBase.Columns("Cst")
            Me.columnSurcharge = MyBase.Columns("Surcharge")
            Me.columnExice = MyBase.Columns("Exice")
            Me.columnSplDisc = MyBase.Columns("SplDisc")
            Me.columnBatchToPrint = MyBase.Columns("BatchToPrint")
            Me.columnVatMark = MyBase.Columns("VatMark")
            Me.columnPackMark = MyBase.Columns("PackMark")
            Me.columnBatchMark = MyBase.Columns("BatchMark")
            Me.columnSchemePlus = MyBase.Columns("SchemePlus")
            Me.columnC1 = MyBase.Columns("C1")
            Me.columnC2 = MyBase.Columns("C2")
            Me.columnC3 = MyBase.Columns("C3")
            Me.columnC4 = MyBase.Columns("C4")
            Me.columnC5 = MyBase.Columns("C5")
            Me.columnDiscMark = MyBase.Columns("DiscMark")
            Me.columnSizeMark = MyBase.Columns("SizeMark")
            Me.columnNetRate = MyBase.Columns("NetRate")
            Me.columnNetAmount = MyBase.Columns("NetAmount")
        End Sub
        
    End Class
    
End Class
