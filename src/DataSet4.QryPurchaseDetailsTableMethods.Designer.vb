Option Strict Off
Option Explicit On

Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseDetailsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Disc3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisc3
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
        Public ReadOnly Property SchemePlusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchemePlus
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
        Public ReadOnly Property CessValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCessValue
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryPurchaseDetailsRow
            Get
                Return CType(Me.Rows(index),QryPurchaseDetailsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryPurchaseDetailsRow(ByVal row As QryPurchaseDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQryPurchaseDetailsRow( _
                    ByVal FirmId As String,  _
                    ByVal PurNo As String,  _
                    ByVal InvNo As String,  _
                    ByVal Dated As Date,  _
                    ByVal AccountName As String,  _
                    ByVal Company As String,  _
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
                    ByVal CBPack As String,  _
                    ByVal CB As String,  _
                    ByVal Rpl As String,  _
                    ByVal Bonus1 As String,  _
                    ByVal Bonus2 As String,  _
                    ByVal SchemeDisc As String,  _
                    ByVal Amount As Decimal,  _
                    ByVal Godown As String,  _
                    ByVal Cst As Decimal,  _
                    ByVal CstOn As Decimal,  _
                    ByVal Expr1027 As Decimal,  _
                    ByVal Surcharge As Decimal,  _
                    ByVal SurchargeOn As Decimal,  _
                    ByVal Expr1030 As Decimal,  _
                    ByVal Exice As Decimal,  _
                    ByVal ExiceOn As Decimal,  _
                    ByVal Expr1033 As Decimal,  _
                    ByVal STax As Decimal,  _
                    ByVal STaxOn As Decimal,  _
                    ByVal STaxValue As Decimal,  _
                    ByVal Vat As String,  _
                    ByVal Expr1038 As Decimal,  _
                    ByVal VatValue As Decimal,  _
                    ByVal DiscValue As Decimal,  _
                    ByVal SplDisc As Decimal,  _
                    ByVal SplDiscOn As Decimal,  _
                    ByVal SplDiscValue As Decimal,  _
                    ByVal VatMark As String,  _
                    ByVal Prefix As String,  _
                    ByVal PackMark As String,  _
                    ByVal NetRate As Decimal,  _
                    ByVal NetAmount As Decimal,  _
                    ByVal VatOn1 As Decimal,  _
                    ByVal VatValue1 As Decimal,  _
                    ByVal VatOn2 As Decimal,  _
                    ByVal VatValue2 As Decimal,  _
                    ByVal VatOn3 As Decimal,  _
                    ByVal VatValue3 As Decimal,  _
                    ByVal VatOn4 As String,  _
                    ByVal VatValue4 As Decimal,  _
                    ByVal VatOn5 As Decimal,  _
                    ByVal VatValue5 As Decimal,  _
                    ByVal C1 As String,  _
                    ByVal C2 As String,  _
                    ByVal C3 As String,  _
                    ByVal C4 As String,  _
                    ByVal C5 As String,  _
                    ByVal Disc1 As String,  _
                    ByVal Disc2 As String,  _
                    ByVal Disc3 As String,  _
                    ByVal DiscMark As String,  _
                    ByVal SizeMark As String,  _
                    ByVal SchemePlus As String,  _
                    ByVal Category As String,  _
                    ByVal HSNCode As String,  _
                    ByVal Commodity As String,  _
                    ByVal Cess As Decimal,  _
                    ByVal CessValue As Decimal,  _
                    ByVal CstValue As Decimal,  _
                    ByVal SurchargeValue As Decimal,  _
                    ByVal ExiceValue As Decimal,  _
                    ByVal SchemeValue As Decimal,  _
                    ByVal VatOn As Decimal) As QryPurchaseDetailsRow
            Dim rowQryPurchaseDetailsRow As QryPurchaseDetailsRow = CType(Me.NewRow,QryPurchaseDetailsRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, PurNo, InvNo, Dated, AccountName, Company, ProductName, BatchNo1, BatchNo2, Exp, Mrp, Rate, Qty, Free, Plus, Size1, Size2, CBPack, CB, Rpl, Bonus1, Bonus2, SchemeDisc, Amount, Godown, Cst, CstOn, Expr1027, Surcharge, SurchargeOn, Expr1030, Exice, ExiceOn, Expr1033, STax, STaxOn, STaxValue, Vat, Expr1038, VatValue, DiscValue, SplDisc, SplDiscOn, SplDiscValue, VatMark, Prefix, PackMark, NetRate, NetAmount, VatOn1, VatValue1, VatOn2, VatValue2, VatOn3, VatValue3, VatOn4, VatValue4, VatOn5, VatValue5, C1, C2, C3, C4, C5, Disc1, Disc2, Disc3, DiscMark, SizeMark, SchemePlus, Category, HSNCode, Commodity, Cess, CessValue, CstValue, SurchargeValue, ExiceValue, SchemeValue, VatOn}
            rowQryPurchaseDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQryPurchaseDetailsRow)
            Return rowQryPurchaseDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QryPurchaseDetailsDataTable = CType(MyBase.Clone,QryPurchaseDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QryPurchaseDetailsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFirmId = MyBase.Columns("FirmId")
            Me.columnPurNo = MyBase.Columns("PurNo")
            Me.columnInvNo = MyBase.Columns("InvNo")
            Me.columnDated = MyBase.Columns("Dated")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnCompany = MyBase.Columns("Company")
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
            Me.columnCBPack = MyBase.Columns("CBPack")
            Me.columnCB = MyBase.Columns("CB")
            Me.columnRpl = MyBase.Columns("Rpl")
            Me.columnBonus1 = MyBase.Columns("Bonus1")
            Me.columnBonus2 = MyBase.Columns("Bonus2")
            Me.columnSchemeDisc = MyBase.Columns("SchemeDisc")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnGodown = MyBase.Columns("Godown")
            Me.columnCst = MyBase.Columns("Cst")
            Me.columnCstOn = MyBase.Columns("CstOn")
            Me.columnExpr1027 = MyBase.Columns("Expr1027")
            Me.columnSurcharge = MyBase.Columns("Surcharge")
            Me.columnSurchargeOn = MyBase.Columns("SurchargeOn")
            Me.columnExpr1030 = MyBase.Columns("Expr1030")
            Me.columnExice = MyBase.Columns("Exice")
            Me.columnExiceOn = MyBase.Columns("ExiceOn")
            Me.columnExpr1033 = MyBase.Columns("Expr1033")
            Me.columnSTax = MyBase.Columns("STax")
            Me.columnSTaxOn = MyBase.Columns("STaxOn")
            Me.columnSTaxValue = MyBase.Columns("STaxValue")
            Me.columnVat = MyBase.Columns("Vat")
            Me.columnExpr1038 = MyBase.Columns("Expr1038")
            Me.columnVatValue = MyBase.Columns("VatValue")
            Me.columnDiscValue = MyBase.Columns("DiscValue")
            Me.columnSplDisc = MyBase.Columns("SplDisc")
            Me.columnSplDiscOn = MyBase.Columns("SplDiscOn")
            Me.columnSplDiscValue = MyBase.Columns("SplDiscValue")
            Me.columnVatMark = MyBase.Columns("VatMark")
            Me.columnPrefix = MyBase.Columns("Prefix")
            Me.columnPackMark = MyBase.Columns("PackMark")
            Me.columnNetRate = MyBase.Columns("NetRate")
            Me.columnNetAmount = MyBase.Columns("NetAmount")
            Me.columnVatOn1 = MyBase.Columns("VatOn1")
            Me.columnVatValue1 = MyBase.Columns("VatValue1")
            Me.columnVatOn2 = MyBase.Columns("VatOn2")
            Me.columnVatValue2 = MyBase.Columns("VatValue2")
            Me.columnVatOn3 = MyBase.Columns("VatOn3")
            Me.columnVatValue3 = MyBase.Columns("VatValue3")
            Me.columnVatOn4 = MyBase.Columns("VatOn4")
            Me.columnVatValue4 = MyBase.Columns("VatValue4")
            Me.columnVatOn5 = MyBase.Columns("VatOn5")
            Me.columnVatValue5 = MyBase.Columns("VatValue5")
            Me.columnC1 = MyBase.Columns("C1")
            Me.columnC2 = MyBase.Columns("C2")
            Me.columnC3 = MyBase.Columns("C3")
            Me.columnC4 = MyBase.Columns("C4")
            Me.columnC5 = MyBase.Columns("C5")
            Me.columnDisc1 = MyBase.Columns("Disc1")
            Me.columnDisc2 = MyBase.Columns("Disc2")
            Me.columnDisc3 = MyBase.Columns("Disc3")
            Me.columnDiscMark = MyBase.Columns("DiscMark")
            Me.columnSizeMark = MyBase.Columns("SizeMark")
            Me.columnSchemePlus = MyBase.Columns("SchemePlus")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnHSNCode = MyBase.Columns("HSNCode")
            Me.columnCommodity = MyBase.Columns("Commodity")
            Me.columnCess = MyBase.Columns("Cess")
            Me.columnCessValue = MyBase.Columns("CessValue")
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
            Me.columnPurNo = New Global.System.Data.DataColumn("PurNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurNo)
            Me.columnInvNo = New Global.System.Data.DataColumn("InvNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvNo)
            Me.columnDated = New Global.System.Data.DataColumn("Dated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDated)
            Me.columnAccountName = New Global.System.Data.DataColumn("AccountName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountName)
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany)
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
            Me.columnCBPack = New Global.System.Data.DataColumn("CBPack", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCBPack)
            Me.columnCB = New Global.System.Data.DataColumn("CB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCB)
            Me.columnRpl = New Global.System.Data.DataColumn("Rpl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRpl)
            Me.columnBonus1 = New Global.System.Data.DataColumn("Bonus1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBonus1)
            Me.columnBonus2 = New Global.System.Data.DataColumn("Bonus2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBonus2)
            Me.columnSchemeDisc = New Global.System.Data.DataColumn("SchemeDisc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchemeDisc)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnGodown = New Global.System.Data.DataColumn("Godown", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGodown)
            Me.columnCst = New Global.System.Data.DataColumn("Cst", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCst)
            Me.columnCstOn = New Global.System.Data.DataColumn("CstOn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCstOn)
            Me.columnExpr1027 = New Global.System.Data.DataColumn("Expr1027", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1027)
            Me.columnSurcharge = New Global.System.Data.DataColumn("Surcharge", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurcharge)
            Me.columnSurchargeOn = New Global.System.Data.DataColumn("SurchargeOn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurchargeOn)
            Me.columnExpr1030 = New Global.System.Data.DataColumn("Expr1030", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1030)
            Me.columnExice = New Global.System.Data.DataColumn("Exice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExice)
            Me.columnExiceOn = New Global.System.Data.DataColumn("ExiceOn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExiceOn)
            Me.columnExpr1033 = New Global.System.Data.DataColumn("Expr1033", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1033)
            Me.columnSTax = New Global.System.Data.DataColumn("STax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTax)
            Me.columnSTaxOn = New Global.System.Data.DataColumn("STaxOn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTaxOn)
            Me.columnSTaxValue = New Global.System.Data.DataColumn("STaxValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTaxValue)
            Me.columnVat = New Global.System.Data.DataColumn("Vat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVat)
            Me.columnExpr1038 = New Global.System.Data.DataColumn("Expr1038", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1038)
            Me.columnVatValue = New Global.System.Data.DataColumn("VatValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatValue)
            Me.columnDiscValue = New Global.System.Data.DataColumn("DiscValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscValue)
            Me.columnSplDisc = New Global.System.Data.DataColumn("SplDisc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSplDisc)
            Me.columnSplDiscOn = New Global.System.Data.DataColumn("SplDiscOn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSplDiscOn)
            Me.columnSplDiscValue = New Global.System.Data.DataColumn("SplDiscValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSplDiscValue)
            Me.columnVatMark = New Global.System.Data.DataColumn("VatMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatMark)
            Me.columnPrefix = New Global.System.Data.DataColumn("Prefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefix)
            Me.columnPackMark = New Global.System.Data.DataColumn("PackMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackMark)
            Me.columnNetRate = New Global.System.Data.DataColumn("NetRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetRate)
            Me.columnNetAmount = New Global.System.Data.DataColumn("NetAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetAmount)
            Me.columnVatOn1 = New Global.System.Data.DataColumn("VatOn1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOn1)
            Me.columnVatValue1 = New Global.System.Data.DataColumn("VatValue1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatValue1)
            Me.columnVatOn2 = New Global.System.Data.DataColumn("VatOn2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOn2)
            Me.columnVatValue2 = New Global.System.Data.DataColumn("VatValue2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatValue2)
            Me.columnVatOn3 = New Global.System.Data.DataColumn("VatOn3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOn3)
            Me.columnVatValue3 = New Global.System.Data.DataColumn("VatValue3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatValue3)
            Me.columnVatOn4 = New Global.System.Data.DataColumn("VatOn4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOn4)
            Me.columnVatValue4 = New Global.System.Data.DataColumn("VatValue4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatValue4)
            Me.columnVatOn5 = New Global.System.Data.DataColumn("VatOn5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOn5)
            Me.columnVatValue5 = New Global.System.Data.DataColumn("VatValue5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatValue5)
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
            Me.columnDisc1 = New Global.System.Data.DataColumn("Disc1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisc1)
            Me.columnDisc2 = New Global.System.Data.DataColumn("Disc2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisc2)
            Me.columnDisc3 = New Global.System.Data.DataColumn("Disc3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisc3)
            Me.columnDiscMark = New Global.System.Data.DataColumn("DiscMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscMark)
            Me.columnSizeMark = New Global.System.Data.DataColumn("SizeMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSizeMark)
            Me.columnSchemePlus = New Global.System.Data.DataColumn("SchemePlus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchemePlus)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnHSNCode = New Global.System.Data.DataColumn("HSNCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSNCode)
            Me.columnCommodity = New Global.System.Data.DataColumn("Commodity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommodity)
            Me.columnCess = New Global.System.Data.DataColumn("Cess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCess)
            Me.columnCessValue = New Global.System.Data.DataColumn("CessValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCessValue)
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
            Me.columnPurNo.MaxLength = 50
            Me.columnInvNo.MaxLength = 50
            Me.columnAccountName.MaxLength = 255
            Me.columnCompany.MaxLength = 255
            Me.columnProductName.MaxLength = 255
            Me.columnBatchNo1.MaxLength = 255
            Me.columnBatchNo2.MaxLength = 255
            Me.columnQty.MaxLength = 50
            Me.columnFree.MaxLength = 50
            Me.columnPlus.MaxLength = 50
            Me.columnSize1.MaxLength = 255
            Me.columnSize2.MaxLength = 255
            Me.columnCBPack.MaxLength = 255
            Me.columnCB.MaxLength = 255
            Me.columnRpl.MaxLength = 50
            Me.columnBonus1.MaxLength = 50
            Me.columnBonus2.MaxLength = 50
            Me.columnSchemeDisc.MaxLength = 255
            Me.columnGodown.MaxLength = 255
            Me.columnVat.MaxLength = 50
            Me.columnVatMark.MaxLength = 50
            Me.columnPrefix.MaxLength = 50
            Me.columnPackMark.MaxLength = 255
            Me.columnVatOn4.MaxLength = 255
            Me.columnC1.MaxLength = 255
            Me.columnC2.MaxLength = 255
            Me.columnC3.MaxLength = 255
            Me.columnC4.MaxLength = 255
            Me.columnC5.MaxLength = 255
            Me.columnDisc1.MaxLength = 255
            Me.columnDisc2.MaxLength = 255
            Me.columnDisc3.MaxLength = 255
            Me.columnDiscMark.MaxLength = 255
            Me.columnSizeMark.MaxLength = 255
            Me.columnSchemePlus.MaxLength = 255
            Me.columnCategory.MaxLength = 255
            Me.columnHSNCode.MaxLength = 255
            Me.columnCommodity.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQryPurchaseDetailsRow() As QryPurchaseDetailsRow
            Return CType(Me.NewRow,QryPurchaseDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QryPurchaseDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QryPurchaseDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.QryPurchaseDetailsRowChangedEvent) Is Nothing) Then
                RaiseEvent QryPurchaseDetailsRowChanged(Me, New QryPurchaseDetailsRowChangeEvent(CType(e.Row,QryPurchaseDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.QryPurchaseDetailsRowChangingEvent) Is Nothing) Then
                RaiseEvent QryPurchaseDetailsRowChanging(Me, New QryPurchaseDetailsRowChangeEvent(CType(e.Row,QryPurchaseDetailsRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
