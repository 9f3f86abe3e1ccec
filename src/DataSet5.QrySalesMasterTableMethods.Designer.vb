Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PolicyDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPolicyDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValidOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValidOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PremiumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPremium
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InsuranceCommissionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsuranceCommission
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property V10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnV10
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As QrySalesMasterRow
            Get
                Return CType(Me.Rows(index),QrySalesMasterRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQrySalesMasterRow(ByVal row As QrySalesMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQrySalesMasterRow( _
                    ByVal FirmId As String,  _
                    ByVal Series As String,  _
                    ByVal PackSlipNo As String,  _
                    ByVal InvNo As String,  _
                    ByVal InvNo2 As String,  _
                    ByVal Dated As Date,  _
                    ByVal DueDate As Date,  _
                    ByVal InvMode As String,  _
                    ByVal PermitNo As String,  _
                    ByVal LrNo As String,  _
                    ByVal LrDate As String,  _
                    ByVal Transport As String,  _
                    ByVal Cases As String,  _
                    ByVal Station As String,  _
                    ByVal SalesMan As String,  _
                    ByVal A1 As String,  _
                    ByVal A2 As String,  _
                    ByVal A3 As String,  _
                    ByVal A4 As String,  _
                    ByVal A5 As String,  _
                    ByVal AccountNo As String,  _
                    ByVal AccountName As String,  _
                    ByVal Address As String,  _
                    ByVal City As String,  _
                    ByVal DL As String,  _
                    ByVal TIN As String,  _
                    ByVal Items As String,  _
                    ByVal Remarks As String,  _
                    ByVal Total As Decimal,  _
                    ByVal CstOnAmt As Decimal,  _
                    ByVal CstAmt As Decimal,  _
                    ByVal SurchargeOnAmt As Decimal,  _
                    ByVal SurchargeAmt As Decimal,  _
                    ByVal ExiceOnAmt As Decimal,  _
                    ByVal ExiceAmt As Decimal,  _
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
                    ByVal ProfitAmount As Decimal,  _
                    ByVal PayableAmount As Decimal,  _
                    ByVal InWords As String,  _
                    ByVal Type As String,  _
                    ByVal CurrBal As String,  _
                    ByVal VATDescription As String,  _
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
                    ByVal CessOnAmt As Decimal,  _
                    ByVal CessAmt As Decimal,  _
                    ByVal InvCategory As String,  _
                    ByVal InvType As String,  _
                    ByVal InvStatus As String,  _
                    ByVal DealerType As String,  _
                    ByVal State As String,  _
                    ByVal StateCode As String,  _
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
                    ByVal GSTTotal As Decimal,  _
                    ByVal Branch As String,  _
                    ByVal TCS As Decimal,  _
                    ByVal RSA As Decimal,  _
                    ByVal Registration As Decimal,  _
                    ByVal Loyalti As Decimal,  _
                    ByVal Exchange As Decimal,  _
                    ByVal Shield As Decimal,  _
                    ByVal Taflon As Decimal,  _
                    ByVal Remodling As Decimal,  _
                    ByVal PaidAccessories As Decimal,  _
                    ByVal FreeAccessories As Decimal,  _
                    ByVal DONo As String,  _
                    ByVal DODate As Date,  _
                    ByVal ReceivedOn As Date,  _
                    ByVal NoofDays As String,  _
                    ByVal DOStatus As String,  _
                    ByVal Hypothecation As String,  _
                    ByVal FinanceAmount As Decimal,  _
                    ByVal DOAmount As Decimal,  _
                    ByVal DOPercentage As Decimal,  _
                    ByVal DOCommission As Decimal,  _
                    ByVal DOPayout As Decimal,  _
                    ByVal PolicyNo As String,  _
                    ByVal PolicyDate As Date,  _
                    ByVal ValidOn As Date,  _
                    ByVal Insurance As String,  _
                    ByVal Premium As Decimal,  _
                    ByVal OD As Decimal,  _
                    ByVal InsuranceCommission As Decimal,  _
                    ByVal V1 As String,  _
                    ByVal V2 As String,  _
                    ByVal V3 As String,  _
                    ByVal V4 As String,  _
                    ByVal V5 As String,  _
                    ByVal V6 As String,  _
                    ByVal V7 As String,  _
                    ByVal V8 As String,  _
                    ByVal V9 As String,  _
                    ByVal V10 As String) As QrySalesMasterRow
            Dim rowQrySalesMasterRow As QrySalesMasterRow = CType(Me.NewRow,QrySalesMasterRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, Series, PackSlipNo, InvNo, InvNo2, Dated, DueDate, InvMode, PermitNo, LrNo, LrDate, Transport, Cases, Station, SalesMan, A1, A2, A3, A4, A5, AccountNo, AccountName, Address, City, DL, TIN, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessAny, LessAmt, AddAny, AddAmt, RoundOff, ProfitAmount, PayableAmount, InWords, Type, CurrBal, VATDescription, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5, CessOnAmt, CessAmt, InvCategory, InvType, InvStatus, DealerType, State, StateCode, SchemeAmt, Cess2OnAmt, Cess2Amt, TotalCB, TotalQty, GST1, GST2, GST3, GST4, GST5, GST6, IGST1, IGST2, IGST3, IGST4, IGST5, IGST6, IGSTTotal, CGST1, CGST2, CGST3, CGST4, CGST5, CGST6, CGSTTotal, SGST1, SGST2, SGST3, SGST4, SGST5, SGST6, SGSTTotal, GSTTotal1, GSTTotal2, GSTTotal3, GSTTotal4, GSTTotal5, GSTTotal6, GSTTotal, Branch, TCS, RSA, Registration, Loyalti, Exchange, Shield, Taflon, Remodling, PaidAccessories, FreeAccessories, DONo, DODate, ReceivedOn, NoofDays, DOStatus, Hypothecation, FinanceAmount, DOAmount, DOPercentage, DOCommission, DOPayout, PolicyNo, PolicyDate, ValidOn, Insurance, Premium, OD, InsuranceCommission, V1, V2, V3, V4, V5, V6, V7, V8, V9, V10}
            rowQrySalesMasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQrySalesMasterRow)
            Return rowQrySalesMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QrySalesMasterDataTable = CType(MyBase.Clone,QrySalesMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QrySalesMasterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFirmId = MyBase.Columns("FirmId")
            Me.columnSeries = MyBase.Columns("Series")
            Me.columnPackSlipNo = MyBase.Columns("PackSlipNo")
            Me.columnInvNo = MyBase.Columns("InvNo")
            Me.columnInvNo2 = MyBase.Columns("InvNo2")
            Me.columnDated = MyBase.Columns("Dated")
            Me.columnDueDate = MyBase.Columns("DueDate")
            Me.columnInvMode = MyBase.Columns("InvMode")
            Me.columnPermitNo = MyBase.Columns("PermitNo")
            Me.columnLrNo = MyBase.Columns("LrNo")
            Me.columnLrDate = MyBase.Columns("LrDate")
            Me.columnTransport = MyBase.Columns("Transport")
            Me.columnCases = MyBase.Columns("Cases")
            Me.columnStation = MyBase.Columns("Station")
            Me.columnSalesMan = MyBase.Columns("SalesMan")
            Me.columnA1 = MyBase.Columns("A1")
            Me.columnA2 = MyBase.Columns("A2")
            Me.columnA3 = MyBase.Columns("A3")
            Me.columnA4 = MyBase.Columns("A4")
            Me.columnA5 = MyBase.Columns("A5")
            Me.columnAccountNo = MyBase.Columns("AccountNo")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnCity = MyBase.Columns("City")
            Me.columnDL = MyBase.Columns("DL")
            Me.columnTIN = MyBase.Columns("TIN")
            Me.columnItems = MyBase.Columns("Items")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnCstOnAmt = MyBase.Columns("CstOnAmt")
            Me.columnCstAmt = MyBase.Columns("CstAmt")
            Me.columnSurchargeOnAmt = MyBase.Columns("SurchargeOnAmt")
            Me.columnSurchargeAmt = MyBase.Columns("SurchargeAmt")
            Me.columnExiceOnAmt = MyBase.Columns("ExiceOnAmt")
            Me.columnExiceAmt = MyBase.Columns("ExiceAmt")
            Me.columnVatOnAmt = MyBase.Columns("VatOnAmt")
            Me.columnVatAmt = MyBase.Columns("VatAmt")
            Me.columnCustomerDisc = MyBase.Columns("CustomerDisc")
            Me.columnDiscOnAmt = MyBase.Columns("DiscOnAmt")
            Me.columnDiscAmt = MyBase.Columns("DiscAmt")
            Me.columnSplDiscOnAmt = MyBase.Columns("SplDiscOnAmt")
            Me.columnSplDiscAmt = MyBase.Columns("SplDiscAmt")
            Me.columnLessAny = MyBase.Columns("LessAny")
            Me.columnLessAmt = MyBase.Columns("LessAmt")
            Me.columnAddAny = MyBase.Columns("AddAny")
            Me.columnAddAmt = MyBase.Columns("AddAmt")
            Me.columnRoundOff = MyBase.Columns("RoundOff")
            Me.columnProfitAmount = MyBase.Columns("ProfitAmount")
            Me.columnPayableAmount = MyBase.Columns("PayableAmount")
            Me.columnInWords = MyBase.Columns("InWords")
            Me.columnType = MyBase.Columns("Type")
            Me.columnCurrBal = MyBase.Columns("CurrBal")
            Me.columnVATDescription = MyBase.Columns("VATDescription")
            Me.columnVatOnAmt1 = MyBase.Columns("VatOnAmt1")
            Me.columnVatAmt1 = MyBase.Columns("VatAmt1")
            Me.columnVatOnAmt2 = MyBase.Columns("VatOnAmt2")
            Me.columnVatAmt2 = MyBase.Columns("VatAmt2")
            Me.columnVatOnAmt3 = MyBase.Columns("VatOnAmt3")
            Me.columnVatAmt3 = MyBase.Columns("VatAmt3")
            Me.columnVatOnAmt4 = MyBase.Columns("VatOnAmt4")
            Me.columnVatAmt4 = MyBase.Columns("VatAmt4")
            Me.columnVatOnAmt5 = MyBase.Columns("VatOnAmt5")
            Me.columnVatAmt5 = MyBase.Columns("VatAmt5")
            Me.columnCessOnAmt = MyBase.Columns("CessOnAmt")
            Me.columnCessAmt = MyBase.Columns("CessAmt")
            Me.columnInvCategory = MyBase.Columns("InvCategory")
            Me.columnInvType = MyBase.Columns("InvType")
            Me.columnInvStatus = MyBase.Columns("InvStatus")
            Me.columnDealerType = MyBase.Columns("DealerType")
            Me.columnState = MyBase.Columns("State")
            Me.columnStateCode = MyBase.Columns("StateCode")
            Me.columnSchemeAmt = MyBase.Columns("SchemeAmt")
            Me.columnCess2OnAmt = MyBase.Columns("Cess2OnAmt")
            Me.columnCess2Amt = MyBase.Columns("Cess2Amt")
            Me.columnTotalCB = MyBase.Columns("TotalCB")
            Me.columnTotalQty = MyBase.Columns("TotalQty")
            Me.columnGST1 = MyBase.Columns("GST1")
            Me.columnGST2 = MyBase.Columns("GST2")
            Me.columnGST3 = MyBase.Columns("GST3")
            Me.columnGST4 = MyBase.Columns("GST4")
            Me.columnGST5 = MyBase.Columns("GST5")
            Me.columnGST6 = MyBase.Columns("GST6")
            Me.columnIGST1 = MyBase.Columns("IGST1")
            Me.columnIGST2 = MyBase.Columns("IGST2")
            Me.columnIGST3 = MyBase.Columns("IGST3")
            Me.columnIGST4 = MyBase.Columns("IGST4")
            Me.columnIGST5 = MyBase.Columns("IGST5")
            Me.columnIGST6 = MyBase.Columns("IGST6")
            Me.columnIGSTTotal = MyBase.Columns("IGSTTotal")
            Me.columnCGST1 = MyBase.Columns("CGST1")
            Me.columnCGST2 = MyBase.Columns("CGST2")
            Me.columnCGST3 = MyBase.Columns("CGST3")
            Me.columnCGST4 = MyBase.Columns("CGST4")
            Me.columnCGST5 = MyBase.Columns("CGST5")
            Me.columnCGST6 = MyBase.Columns("CGST6")
            Me.columnCGSTTotal = MyBase.Columns("CGSTTotal")
            Me.columnSGST1 = MyBase.Columns("SGST1")
            Me.columnSGST2 = MyBase.Columns("SGST2")
            Me.columnSGST3 = MyBase.Columns("SGST3")
            Me.columnSGST4 = MyBase.Columns("SGST4")
            Me.columnSGST5 = MyBase.Columns("SGST5")
            Me.columnSGST6 = MyBase.Columns("SGST6")
            Me.columnSGSTTotal = MyBase.Columns("SGSTTotal")
            Me.columnGSTTotal1 = MyBase.Columns("GSTTotal1")
            Me.columnGSTTotal2 = MyBase.Columns("GSTTotal2")
            Me.columnGSTTotal3 = MyBase.Columns("GSTTotal3")
            Me.columnGSTTotal4 = MyBase.Columns("GSTTotal4")
            Me.columnGSTTotal5 = MyBase.Columns("GSTTotal5")
            Me.columnGSTTotal6 = MyBase.Columns("GSTTotal6")
            Me.columnGSTTotal = MyBase.Columns("GSTTotal")
            Me.columnBranch = MyBase.Columns("Branch")
            Me.columnTCS = MyBase.Columns("TCS")
            Me.columnRSA = MyBase.Columns("RSA")
            Me.columnRegistration = MyBase.Columns("Registration")
            Me.columnLoyalti = MyBase.Columns("Loyalti")
            Me.columnExchange = MyBase.Columns("Exchange")
            Me.columnShield = MyBase.Columns("Shield")
            Me.columnTaflon = MyBase.Columns("Taflon")
            Me.columnRemodling = MyBase.Columns("Remodling")
            Me.columnPaidAccessories = MyBase.Columns("PaidAccessories")
            Me.columnFreeAccessories = MyBase.Columns("FreeAccessories")
            Me.columnDONo = MyBase.Columns("DONo")
            Me.columnDODate = MyBase.Columns("DODate")
            Me.columnReceivedOn = MyBase.Columns("ReceivedOn")
            Me.columnNoofDays = MyBase.Columns("NoofDays")
            Me.columnDOStatus = MyBase.Columns("DOStatus")
            Me.columnHypothecation = MyBase.Columns("Hypothecation")
            Me.columnFinanceAmount = MyBase.Columns("FinanceAmount")
            Me.columnDOAmount = MyBase.Columns("DOAmount")
            Me.columnDOPercentage = MyBase.Columns("DOPercentage")
            Me.columnDOCommission = MyBase.Columns("DOCommission")
            Me.columnDOPayout = MyBase.Columns("DOPayout")
            Me.columnPolicyNo = MyBase.Columns("PolicyNo")
            Me.columnPolicyDate = MyBase.Columns("PolicyDate")
            Me.columnValidOn = MyBase.Columns("ValidOn")
            Me.columnInsurance = MyBase.Columns("Insurance")
            Me.columnPremium = MyBase.Columns("Premium")
            Me.columnOD = MyBase.Columns("OD")
            Me.columnInsuranceCommission = MyBase.Columns("InsuranceCommission")
            Me.columnV1 = MyBase.Columns("V1")
            Me.columnV2 = MyBase.Columns("V2")
            Me.columnV3 = MyBase.Columns("V3")
            Me.columnV4 = MyBase.Columns("V4")
            Me.columnV5 = MyBase.Columns("V5")
            Me.columnV6 = MyBase.Columns("V6")
            Me.columnV7 = MyBase.Columns("V7")
            Me.columnV8 = MyBase.Columns("V8")
            Me.columnV9 = MyBase.Columns("V9")
            Me.columnV10 = MyBase.Columns("V10")
        End Sub
        
    End Class
    
End Class
