Option Strict Off
Option Explicit On

Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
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
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnHSNCode As Global.System.Data.DataColumn
        
        Private columnCommodity As Global.System.Data.DataColumn
        
        Private columnCess As Global.System.Data.DataColumn
        
        Private columnCessOnValue As Global.System.Data.DataColumn
        
        Private columnCstValue As Global.System.Data.DataColumn
        
        Private columnSurchargeValue As Global.System.Data.DataColumn
        
        Private columnExiceValue As Global.System.Data.DataColumn
        
        Private columnSchemeValue As Global.System.Data.DataColumn
        
        Private columnVatOn As Global.System.Data.DataColumn
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HSNCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSNCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommodityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommodity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CessOnValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCessOnValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CstValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCstValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SurchargeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurchargeValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExiceValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExiceValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SchemeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchemeValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        <Global.System.ComponentModel.Browsable(false)>  _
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
        Public Overloads Function AddQrySalesDetailsRow( _
                    ByVal FirmId As String,  _
                    ByVal InvNo As String,  _
                    ByVal Dated As Date,  _
                    ByVal AccountNo As String,  _
                    ByVal AccountName As String,  _
                    ByVal Sl As Integer,  _
                    ByVal Groupp As String,  _
                    ByVal Company As String,  _
                    ByVal Composition As String,  _
                    ByVal Unit As String,  _
                    ByVal City As String,  _
                    ByVal Station As String,  _
                    ByVal SalesMan As String,  _
                    ByVal ProductName As String,  _
                    ByVal BatchNo1 As String,  _
                    ByVal BatchNo2 As String,  _
                    ByVal Exp As Date,  _
                    ByVal Mrp As Decimal,  _
                    ByVal Rate As Decimal,  _
                    ByVal Qty As String,  _
                    ByVal Free As String,  _
                    ByVal Plus As String,  _
                    ByVal Size1 As String,  _
                    ByVal Size2 As String,  _
                    ByVal RackNo As String,  _
                    ByVal CBPack As String,  _
                    ByVal CB As String,  _
                    ByVal Highlight As String,  _
                    ByVal Rpl As String,  _
                    ByVal Bonus1 As String,  _
                    ByVal Bonus2 As String,  _
                    ByVal SchemeDisc As Decimal,  _
                    ByVal Amount As Decimal,  _
                    ByVal Godown As String,  _
                    ByVal Cst As Decimal,  _
                    ByVal Surcharge As Decimal,  _
                    ByVal Exice As Decimal,  _
                    ByVal SplDisc As Decimal,  _
                    ByVal BatchToPrint As String,  _
                    ByVal VatMark As String,  _
                    ByVal PackMark As String,  _
                    ByVal BatchMark As String,  _
                    ByVal SchemePlus As String,  _
                    ByVal C1 As String,  _
                    ByVal C2 As String,  _
                    ByVal C3 As String,  _
                    ByVal C4 As String,  _
                    ByVal C5 As String,  _
                    ByVal DiscMark As String,  _
                    ByVal SizeMark As String,  _
                    ByVal NetRate As Decimal,  _
                    ByVal NetAmount As Decimal,  _
                    ByVal Category As String,  _
                    ByVal HSNCode As String,  _
                    ByVal Commodity As String,  _
                    ByVal Cess As Decimal,  _
                    ByVal CessOnValue As Decimal,  _
                    ByVal CstValue As Decimal,  _
                    ByVal SurchargeValue As Decimal,  _
                    ByVal ExiceValue As Decimal,  _
                    ByVal SchemeValue As Decimal,  _
                    ByVal VatOn As Decimal) As QrySalesDetailsRow
            Dim rowQrySalesDetailsRow As QrySalesDetailsRow = CType(Me.NewRow,QrySalesDetailsRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, InvNo, Dated, AccountNo, AccountName, Sl, Groupp, Company, Composition, Unit, City, Station, SalesMan, ProductName, BatchNo1, BatchNo2, Exp, Mrp, Rate, Qty, Free, Plus, Size1, Size2, RackNo, CBPack, CB, Highlight, Rpl, Bonus1, Bonus2, SchemeDisc, Amount, Godown, Cst, Surcharge, Exice, SplDisc, BatchToPrint, VatMark, PackMark, BatchMark, SchemePlus, C1, C2, C3, C4, C5, DiscMark, SizeMark, NetRate, NetAmount, Category, HSNCode, Commodity, Cess, CessOnValue, CstValue, SurchargeValue, ExiceValue, SchemeValue, VatOn}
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
            Return New QrySalesDetailsDataTable()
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
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnHSNCode = MyBase.Columns("HSNCode")
            Me.columnCommodity = MyBase.Columns("Commodity")
            Me.columnCess = MyBase.Columns("Cess")
            Me.columnCessOnValue = MyBase.Columns("CessOnValue")
            Me.columnCstValue = MyBase.Columns("CstValue")
            Me.columnSurchargeValue = MyBase.Columns("SurchargeValue")
            Me.columnExiceValue = MyBase.Columns("ExiceValue")
            Me.columnSchemeValue = MyBase.Columns("SchemeValue")
            Me.columnVatOn = MyBase.Columns("VatOn")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFirmId = New Global.System.Data.DataColumn("FirmId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmId)
            Me.columnInvNo = New Global.System.Data.DataColumn("InvNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvNo)
            Me.columnDated = New Global.System.Data.DataColumn("Dated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDated)
            Me.columnAccountNo = New Global.System.Data.DataColumn("AccountNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountNo)
            Me.columnAccountName = New Global.System.Data.DataColumn("AccountName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountName)
            Me.columnSl = New Global.System.Data.DataColumn("Sl", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSl)
            Me.columnGroupp = New Global.System.Data.DataColumn("Groupp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupp)
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany)
            Me.columnComposition = New Global.System.Data.DataColumn("Composition", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComposition)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnStation = New Global.System.Data.DataColumn("Station", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStation)
            Me.columnSalesMan = New Global.System.Data.DataColumn("SalesMan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesMan)
            Me.columnProductName = New Global.System.Data.DataColumn("ProductName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductName)
            Me.columnBatchNo1 = New Global.System.Data.DataColumn("BatchNo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchNo1)
            Me.columnBatchNo2 = New Global.System.Data.DataColumn("BatchNo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchNo2)
            Me.columnExp = New Global.System.Data.DataColumn("Exp", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExp)
            Me.columnMrp = New Global.System.Data.DataColumn("Mrp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMrp)
            Me.columnRate = New Global.System.Data.DataColumn("Rate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRate)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnFree = New Global.System.Data.DataColumn("Free", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFree)
            Me.columnPlus = New Global.System.Data.DataColumn("Plus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlus)
            Me.columnSize1 = New Global.System.Data.DataColumn("Size1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize1)
            Me.columnSize2 = New Global.System.Data.DataColumn("Size2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize2)
            Me.columnRackNo = New Global.System.Data.DataColumn("RackNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRackNo)
            Me.columnCBPack = New Global.System.Data.DataColumn("CBPack", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCBPack)
            Me.columnCB = New Global.System.Data.DataColumn("CB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCB)
            Me.columnHighlight = New Global.System.Data.DataColumn("Highlight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHighlight)
            Me.columnRpl = New Global.System.Data.DataColumn("Rpl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRpl)
            Me.columnBonus1 = New Global.System.Data.DataColumn("Bonus1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBonus1)
            Me.columnBonus2 = New Global.System.Data.DataColumn("Bonus2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBonus2)
            Me.columnSchemeDisc = New Global.System.Data.DataColumn("SchemeDisc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchemeDisc)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnGodown = New Global.System.Data.DataColumn("Godown", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGodown)
            Me.columnCst = New Global.System.Data.DataColumn("Cst", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCst)
            Me.columnSurcharge = New Global.System.Data.DataColumn("Surcharge", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurcharge)
            Me.columnExice = New Global.System.Data.DataColumn("Exice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExice)
            Me.columnSplDisc = New Global.System.Data.DataColumn("SplDisc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSplDisc)
            Me.columnBatchToPrint = New Global.System.Data.DataColumn("BatchToPrint", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchToPrint)
            Me.columnVatMark = New Global.System.Data.DataColumn("VatMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatMark)
            Me.columnPackMark = New Global.System.Data.DataColumn("PackMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackMark)
            Me.columnBatchMark = New Global.System.Data.DataColumn("BatchMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchMark)
            Me.columnSchemePlus = New Global.System.Data.DataColumn("SchemePlus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchemePlus)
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
            Me.columnDiscMark = New Global.System.Data.DataColumn("DiscMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscMark)
            Me.columnSizeMark = New Global.System.Data.DataColumn("SizeMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSizeMark)
            Me.columnNetRate = New Global.System.Data.DataColumn("NetRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetRate)
            Me.columnNetAmount = New Global.System.Data.DataColumn("NetAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetAmount)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnHSNCode = New Global.System.Data.DataColumn("HSNCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSNCode)
            Me.columnCommodity = New Global.System.Data.DataColumn("Commodity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommodity)
            Me.columnCess = New Global.System.Data.DataColumn("Cess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCess)
            Me.columnCessOnValue = New Global.System.Data.DataColumn("CessOnValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCessOnValue)
            Me.columnCstValue = New Global.System.Data.DataColumn("CstValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCstValue)
            Me.columnSurchargeValue = New Global.System.Data.DataColumn("SurchargeValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurchargeValue)
            Me.columnExiceValue = New Global.System.Data.DataColumn("ExiceValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExiceValue)
            Me.columnSchemeValue = New Global.System.Data.DataColumn("SchemeValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchemeValue)
            Me.columnVatOn = New Global.System.Data.DataColumn("VatOn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOn)
            Me.columnFirmId.MaxLength = 50
            Me.columnInvNo.MaxLength = 50
            Me.columnAccountNo.MaxLength = 50
            Me.columnAccountName.MaxLength = 255
            Me.columnGroupp.MaxLength = 255
            Me.columnCompany.MaxLength = 255
            Me.columnComposition.MaxLength = 255
            Me.columnUnit.MaxLength = 255
            Me.columnCity.MaxLength = 255
            Me.columnStation.MaxLength = 255
            Me.columnSalesMan.MaxLength = 255
            Me.columnProductName.MaxLength = 255
            Me.columnBatchNo1.MaxLength = 255
            Me.columnBatchNo2.MaxLength = 255
            Me.columnQty.MaxLength = 50
            Me.columnFree.MaxLength = 50
            Me.columnPlus.MaxLength = 50
            Me.columnSize1.MaxLength = 255
            Me.columnSize2.MaxLength = 255
            Me.columnRackNo.MaxLength = 255
            Me.columnCBPack.MaxLength = 255
            Me.columnCB.MaxLength = 50
            Me.columnHighlight.MaxLength = 50
            Me.columnRpl.MaxLength = 50
            Me.columnBonus1.MaxLength = 255
            Me.columnBonus2.MaxLength = 255
            Me.columnGodown.MaxLength = 255
            Me.columnBatchToPrint.MaxLength = 255
            Me.columnVatMark.MaxLength = 255
            Me.columnPackMark.MaxLength = 255
            Me.columnBatchMark.MaxLength = 255
            Me.columnSchemePlus.MaxLength = 255
            Me.columnC1.MaxLength = 255
            Me.columnC2.MaxLength = 255
            Me.columnC3.MaxLength = 255
            Me.columnC4.MaxLength = 255
            Me.columnC5.MaxLength = 255
            Me.columnDiscMark.MaxLength = 255
            Me.columnSizeMark.MaxLength = 255
            Me.columnCategory.MaxLength = 255
            Me.columnHSNCode.MaxLength = 255
            Me.columnCommodity.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQrySalesDetailsRow() As QrySalesDetailsRow
            Return CType(Me.NewRow,QrySalesDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QrySalesDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QrySalesDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QrySalesDetailsRowChanged(Me, New QrySalesDetailsRowChangeEvent(CType(e.Row,QrySalesDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QrySalesDetailsRowChanging(Me, New QrySalesDetailsRowChangeEvent(CType(e.Row,QrySalesDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QrySalesDetailsRowDeleted(Me, New QrySalesDetailsRowChangeEvent(CType(e.Row,QrySalesDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QrySalesDetailsRowDeleting(Me, New QrySalesDetailsRowChangeEvent(CType(e.Row,QrySalesDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQrySalesDetailsRow(ByVal row As QrySalesDetailsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
