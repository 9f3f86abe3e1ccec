Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
                    ByVal VatAmt5 As Decimal) As QrySalesMasterRow
            Dim rowQrySalesMasterRow As QrySalesMasterRow = CType(Me.NewRow,QrySalesMasterRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, Series, PackSlipNo, InvNo, InvNo2, Dated, DueDate, InvMode, PermitNo, LrNo, LrDate, Transport, Cases, Station, SalesMan, A1, A2, A3, A4, A5, AccountNo, AccountName, Address, City, DL, TIN, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessAny, LessAmt, AddAny, AddAmt, RoundOff, ProfitAmount, PayableAmount, InWords, Type, CurrBal, VATDescription, VatOnAmt1, VatAmt1, VatOnAmt2, VatAmt2, VatOnAmt3, VatAmt3, VatOnAmt4, VatAmt4, VatOnAmt5, VatAmt5}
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
            Return New QrySalesMasterDataTable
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
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFirmId = New Global.System.Data.DataColumn("FirmId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmId)
            Me.columnSeries = New Global.System.Data.DataColumn("Series", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeries)
            Me.columnPackSlipNo = New Global.System.Data.DataColumn("PackSlipNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackSlipNo)
            Me.columnInvNo = New Global.System.Data.DataColumn("InvNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvNo)
            Me.columnInvNo2 = New Global.System.Data.DataColumn("InvNo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvNo2)
            Me.columnDated = New Global.System.Data.DataColumn("Dated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDated)
            Me.columnDueDate = New Global.System.Data.DataColumn("DueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDueDate)
            Me.columnInvMode = New Global.System.Data.DataColumn("InvMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvMode)
            Me.columnPermitNo = New Global.System.Data.DataColumn("PermitNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermitNo)
            Me.columnLrNo = New Global.System.Data.DataColumn("LrNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLrNo)
            Me.columnLrDate = New Global.System.Data.DataColumn("LrDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLrDate)
            Me.columnTransport = New Global.System.Data.DataColumn("Transport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransport)
            Me.columnCases = New Global.System.Data.DataColumn("Cases", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCases)
            Me.columnStation = New Global.System.Data.DataColumn("Station", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStation)
            Me.columnSalesMan = New Global.System.Data.DataColumn("SalesMan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesMan)
            Me.columnA1 = New Global.System.Data.DataColumn("A1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1)
            Me.columnA2 = New Global.System.Data.DataColumn("A2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2)
            Me.columnA3 = New Global.System.Data.DataColumn("A3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA3)
            Me.columnA4 = New Global.System.Data.DataColumn("A4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4)
            Me.columnA5 = New Global.System.Data.DataColumn("A5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA5)
            Me.columnAccountNo = New Global.System.Data.DataColumn("AccountNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountNo)
            Me.columnAccountName = New Global.System.Data.DataColumn("AccountName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountName)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnDL = New Global.System.Data.DataColumn("DL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDL)
            Me.columnTIN = New Global.System.Data.DataColumn("TIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIN)
            Me.columnItems = New Global.System.Data.DataColumn("Items", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItems)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnCstOnAmt = New Global.System.Data.DataColumn("CstOnAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCstOnAmt)
            Me.columnCstAmt = New Global.System.Data.DataColumn("CstAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCstAmt)
            Me.columnSurchargeOnAmt = New Global.System.Data.DataColumn("SurchargeOnAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurchargeOnAmt)
            Me.columnSurchargeAmt = New Global.System.Data.DataColumn("SurchargeAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurchargeAmt)
            Me.columnExiceOnAmt = New Global.System.Data.DataColumn("ExiceOnAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExiceOnAmt)
            Me.columnExiceAmt = New Global.System.Data.DataColumn("ExiceAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExiceAmt)
            Me.columnVatOnAmt = New Global.System.Data.DataColumn("VatOnAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOnAmt)
            Me.columnVatAmt = New Global.System.Data.DataColumn("VatAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatAmt)
            Me.columnCustomerDisc = New Global.System.Data.DataColumn("CustomerDisc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerDisc)
            Me.columnDiscOnAmt = New Global.System.Data.DataColumn("DiscOnAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscOnAmt)
            Me.columnDiscAmt = New Global.System.Data.DataColumn("DiscAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscAmt)
            Me.columnSplDiscOnAmt = New Global.System.Data.DataColumn("SplDiscOnAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSplDiscOnAmt)
            Me.columnSplDiscAmt = New Global.System.Data.DataColumn("SplDiscAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSplDiscAmt)
            Me.columnLessAny = New Global.System.Data.DataColumn("LessAny", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLessAny)
            Me.columnLessAmt = New Global.System.Data.DataColumn("LessAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLessAmt)
            Me.columnAddAny = New Global.System.Data.DataColumn("AddAny", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddAny)
            Me.columnAddAmt = New Global.System.Data.DataColumn("AddAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddAmt)
            Me.columnRoundOff = New Global.System.Data.DataColumn("RoundOff", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoundOff)
            Me.columnProfitAmount = New Global.System.Data.DataColumn("ProfitAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfitAmount)
            Me.columnPayableAmount = New Global.System.Data.DataColumn("PayableAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayableAmount)
            Me.columnInWords = New Global.System.Data.DataColumn("InWords", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInWords)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnCurrBal = New Global.System.Data.DataColumn("CurrBal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrBal)
            Me.columnVATDescription = New Global.System.Data.DataColumn("VATDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVATDescription)
            Me.columnVatOnAmt1 = New Global.System.Data.DataColumn("VatOnAmt1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOnAmt1)
            Me.columnVatAmt1 = New Global.System.Data.DataColumn("VatAmt1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatAmt1)
            Me.columnVatOnAmt2 = New Global.System.Data.DataColumn("VatOnAmt2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOnAmt2)
            Me.columnVatAmt2 = New Global.System.Data.DataColumn("VatAmt2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatAmt2)
            Me.columnVatOnAmt3 = New Global.System.Data.DataColumn("VatOnAmt3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOnAmt3)
            Me.columnVatAmt3 = New Global.System.Data.DataColumn("VatAmt3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatAmt3)
            Me.columnVatOnAmt4 = New Global.System.Data.DataColumn("VatOnAmt4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOnAmt4)
            Me.columnVatAmt4 = New Global.System.Data.DataColumn("VatAmt4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatAmt4)
            Me.columnVatOnAmt5 = New Global.System.Data.DataColumn("VatOnAmt5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOnAmt5)
            Me.columnVatAmt5 = New Global.System.Data.DataColumn("VatAmt5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatAmt5)
            Me.columnFirmId.MaxLength = 50
            Me.columnSeries.MaxLength = 50
            Me.columnPackSlipNo.MaxLength = 536870910
            Me.columnInvNo.MaxLength = 255
            Me.columnInvNo2.MaxLength = 255
            Me.columnInvMode.MaxLength = 50
            Me.columnPermitNo.MaxLength = 255
            Me.columnLrNo.MaxLength = 255
            Me.columnLrDate.MaxLength = 255
            Me.columnTransport.MaxLength = 255
            Me.columnCases.MaxLength = 255
            Me.columnStation.MaxLength = 255
            Me.columnSalesMan.MaxLength = 255
            Me.columnA1.MaxLength = 255
            Me.columnA2.MaxLength = 255
            Me.columnA3.MaxLength = 255
            Me.columnA4.MaxLength = 255
            Me.columnA5.MaxLength = 255
            Me.columnAccountNo.MaxLength = 50
            Me.columnAccountName.MaxLength = 255
            Me.columnAddress.MaxLength = 255
            Me.columnCity.MaxLength = 255
            Me.columnDL.MaxLength = 255
            Me.columnTIN.MaxLength = 255
            Me.columnItems.MaxLength = 50
            Me.columnRemarks.MaxLength = 255
            Me.columnLessAny.MaxLength = 255
            Me.columnAddAny.MaxLength = 255
            Me.columnInWords.MaxLength = 255
            Me.columnType.MaxLength = 50
            Me.columnCurrBal.MaxLength = 255
            Me.columnVATDescription.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQrySalesMasterRow() As QrySalesMasterRow
            Return CType(Me.NewRow,QrySalesMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QrySalesMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QrySalesMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QrySalesMasterRowChanged(Me, New QrySalesMasterRowChangeEvent(CType(e.Row,QrySalesMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QrySalesMasterRowChanging(Me, New QrySalesMasterRowChangeEvent(CType(e.Row,QrySalesMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QrySalesMasterRowDeleted(Me, New QrySalesMasterRowChangeEvent(CType(e.Row,QrySalesMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QrySalesMasterRowDeleting(Me, New QrySalesMasterRowChangeEvent(CType(e.Row,QrySalesMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQrySalesMasterRow(ByVal row As QrySalesMasterRow)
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
    
End Class
