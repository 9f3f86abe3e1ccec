Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseDetailsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property VatOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOn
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
        Public ReadOnly Property Cess2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCess2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cess2OnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCess2On
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cess2ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCess2Value
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPacking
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
                    ByVal VatOn As Decimal,  _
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
                    ByVal Cess2 As Decimal,  _
                    ByVal Cess2On As Decimal,  _
                    ByVal Cess2Value As Decimal,  _
                    ByVal Packing As String) As QryPurchaseDetailsRow
            Dim rowQryPurchaseDetailsRow As QryPurchaseDetailsRow = CType(Me.NewRow,QryPurchaseDetailsRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, PurNo, InvNo, Dated, AccountName, Company, ProductName, BatchNo1, BatchNo2, Exp, Mrp, Rate, Qty, Free, Plus, Size1, Size2, CBPack, CB, Rpl, Bonus1, Bonus2, SchemeDisc, Amount, Godown, Cst, CstOn, Expr1027, Surcharge, SurchargeOn, Expr1030, Exice, ExiceOn, Expr1033, STax, STaxOn, STaxValue, Vat, VatOn, VatValue, DiscValue, SplDisc, SplDiscOn, SplDiscValue, VatMark, Prefix, PackMark, NetRate, NetAmount, VatOn1, VatValue1, VatOn2, VatValue2, VatOn3, VatValue3, VatOn4, VatValue4, VatOn5, VatValue5, C1, C2, C3, C4, C5, Disc1, Disc2, Disc3, DiscMark, SizeMark, SchemePlus, Category, HSNCode, Commodity, Cess, CessValue, CstValue, SurchargeValue, ExiceValue, SchemeValue, Cess2, Cess2On, Cess2Value, Packing}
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
            Me.columnVatOn = MyBase.Columns("VatOn")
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
            Me.columnCess2 = MyBase.Columns("Cess2")
            Me.columnCess2On = MyBase.Columns("Cess2On")
            Me.columnCess2Value = MyBase.Columns("Cess2Value")
            Me.columnPacking = MyBase.Columns("Packing")
        End Sub
        
    End Class
    
End Class
