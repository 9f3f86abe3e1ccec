Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvMode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LrNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLrNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LrDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLrDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TransportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransport
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CasesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCases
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
        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property A5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItems
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CstOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCstOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CstAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCstAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SurchargeOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurchargeOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SurchargeAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurchargeAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExiceOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExiceOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExiceAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExiceAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STaxOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTaxOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STaxAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTaxAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerDiscColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerDisc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiscOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiscAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SplDiscOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSplDiscOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SplDiscAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSplDiscAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LessAnyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLessAny
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LessAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLessAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddAnyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddAny
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RoundOffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoundOff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PayableAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayableAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InWordsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInWords
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmt1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmt1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmt2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmt2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmt3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmt3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmt4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmt4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatOnAmt5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatOnAmt5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatAmt5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrefixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrefix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VatDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Expr1062Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1062
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DealerTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDealerType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StateCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CessOnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCessOnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CessAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCessAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SchemeAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchemeAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cess2OnAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCess2OnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cess2AmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCess2Amt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GST6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGST6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGSTTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGSTTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGST6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGSTTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGSTTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGST6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGSTTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGSTTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotal6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTTotal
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryPurchaseMasterRow
            Get
                Return CType(Me.Rows(index),QryPurchaseMasterRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryPurchaseMasterRow(ByVal row As QryPurchaseMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQryPurchaseMasterRow( _
                    ByVal FirmId As String,  _
                    ByVal DF As String,  _
                    ByVal Series As String,  _
                    ByVal PackSlipNo As String,  _
                    ByVal PurNo As String,  _
                    ByVal InvNo As String,  _
                    ByVal Dated As Date,  _
                    ByVal RDate As Date,  _
                    ByVal InvMode As String,  _
                    ByVal LrNo As String,  _
                    ByVal LrDate As String,  _
                    ByVal Transport As String,  _
                    ByVal Cases As String,  _
                    ByVal AccountNo As String,  _
                    ByVal AccountName As String,  _
                    ByVal Address As String,  _
                    ByVal City As String,  _
                    ByVal DL As String,  _
                    ByVal TIN As String,  _
                    ByVal A1 As String,  _
                    ByVal A2 As String,  _
                    ByVal A3 As String,  _
                    ByVal A4 As String,  _
                    ByVal A5 As String,  _
                    ByVal Items As String,  _
                    ByVal Remarks As String,  _
                    ByVal Total As Decimal,  _
                    ByVal CstOnAmt As Decimal,  _
                    ByVal CstAmt As Decimal,  _
                    ByVal SurchargeOnAmt As Decimal,  _
                    ByVal SurchargeAmt As Decimal,  _
                    ByVal ExiceOnAmt As Decimal,  _
                    ByVal ExiceAmt As Decimal,  _
                    ByVal STaxOnAmt As Decimal,  _
                    ByVal STaxAmt As Decimal,  _
                    ByVal VatOnAmt As Decimal,  _
                    ByVal VatAmt As Decimal,  _
                    ByVal CustomerDisc As Decimal,  _
                    ByVal DiscOnAmt As Decimal,  _
                    ByVal DiscAmt As Decimal,  _
                    ByVal SplDiscOnAmt As Decimal,  _
                    ByVal SplDiscAmt As Decimal,  _
                    ByVal LessAny As String,  _
                    ByVal LessAmt As Decimal,  _
                    ByVal AddAny As String,  _
                    ByVal AddAmt As Decimal,  _
                    ByVal RoundOff As Decimal,  _
                    ByVal PayableAmount As Decimal,  _
                    ByVal InWords As String,  _
                    ByVal VatOnAmt1 As Decimal,  _
                    ByVal VatAmt1 As Decimal,  _
                    ByVal VatOnAmt2 As Decimal,  _
                    ByVal VatAmt2 As Decimal,  _
                    ByVal VatOnAmt3 As Decimal,  _
                    ByVal VatAmt3 As Decimal,  _
                    ByVal VatOnAmt4 As Decimal,  _
                    ByVal VatAmt4 As Decimal,  _
                    ByVal VatOnAmt5 As Decimal,  _
                    ByVal VatAmt5 As Decimal,  _
                    ByVal Prefix As String,  _
                    ByVal VatDescription As String,  _
                    ByVal InvCategory As String,  _
                    ByVal Expr1062 As String,  _
                    ByVal InvStatus As String,  _
                    ByVal DealerType As String,  _
                    ByVal StateCode As String,  _
                    ByVal State As String,  _
                    ByVal CessOnAmt As Decimal,  _
                    ByVal CessAmt As Decimal,  _
                    ByVal SchemeAmt As Decimal,  _
                    ByVal Cess2OnAmt As Decimal,  _
                    ByVal Cess2Amt As Decimal,  _
                    ByVal TotalCB As String,  _
                    ByVal TotalQty As String,  _
                    ByVal GST1 As String,  _
                    ByVal GST2 As String,  _
                    ByVal GST3 As String,  _
                    ByVal GST4 As String,  _
                    ByVal GST5 As String,  _
                    ByVal GST6 As String,  _
                    ByVal IGST1 As Decimal,  _
                    ByVal IGST2 As Decimal,  _
                    ByVal IGST3 As Decimal,  _
                    ByVal IGST4 As Decimal,  _
                    ByVal IGST5 As Decimal,  _
                    ByVal IGST6 As Decimal,  _
                    ByVal IGSTTotal As Decimal,  _
                    ByVal CGST1 As Decimal,  _
                    ByVal CGST2 As Decimal,  _
                    ByVal CGST3 As Decimal,  _
                    ByVal CGST4 As Decimal,  _
                    ByVal CGST5 As Decimal,  _
                    ByVal CGST6 As Decimal,  _
                    ByVal CGSTTotal As Decimal,  _
                    ByVal SGST1 As Decimal,  _
                    ByVal SGST2 As Decimal,  _
                    ByVal SGST3 As Decimal,  _
                    ByVal SGST4 As Decimal,  _
                    ByVal SGST5 As Decimal,  _
                    ByVal SGST6 As Decimal,  _
                    ByVal SGSTTotal As Decimal,  _
                    ByVal GSTTotal1 As Decimal,  _
                    ByVal GSTTotal2 As Decimal,  _
                    ByVal GSTTotal3 As Decimal,  _
                    ByVal GSTTotal4 As Decimal,  _
                    ByVal GSTTotal5 As Decimal,  _
                    ByVal GSTTotal6 As Decimal,  _
                    ByVal GSTTotal As Decimal) As QryPurchaseMasterRow
            Dim rowQryPurchaseMasterRow As QryPurchaseMasterRow = CType(Me.NewRow,QryPurchaseMasterRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, DF, Series, PackSlipNo, PurNo, InvNo, Dated, RDate, InvMode, LrNo, LrDate, Transport, Cases, AccountNo, AccountName, Address, City, DL, TIN, A1, A2, A3, A4, A5, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, STaxOnAmt, STaxAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessAny, LessAmt, AddAny, AddAmt, RoundOff, PayableAmount, InWords, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, Prefix, VatDescription, InvCategory, Expr1062, InvStatus, DealerType, StateCode, State, CessOnAmt, CessAmt, SchemeAmt, Cess2OnAmt, Cess2Amt, TotalCB, TotalQty, GST1, GST2, GST3, GST4, GST5, GST6, IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, CGST1, CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, SGST2, SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, GSTTotal3, GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal}
            rowQryPurchaseMasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQryPurchaseMasterRow)
            Return rowQryPurchaseMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QryPurchaseMasterDataTable = CType(MyBase.Clone,QryPurchaseMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QryPurchaseMasterDataTable
        End Function
        
    End Class
    
End Class
