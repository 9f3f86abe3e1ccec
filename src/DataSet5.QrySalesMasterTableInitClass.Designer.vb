Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
            Me.columnCessOnAmt = New Global.System.Data.DataColumn("CessOnAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCessOnAmt)
            Me.columnCessAmt = New Global.System.Data.DataColumn("CessAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCessAmt)
            Me.columnInvCategory = New Global.System.Data.DataColumn("InvCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvCategory)
            Me.columnInvType = New Global.System.Data.DataColumn("InvType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvType)
            Me.columnInvStatus = New Global.System.Data.DataColumn("InvStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvStatus)
            Me.columnDealerType = New Global.System.Data.DataColumn("DealerType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDealerType)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnStateCode = New Global.System.Data.DataColumn("StateCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateCode)
            Me.columnSchemeAmt = New Global.System.Data.DataColumn("SchemeAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchemeAmt)
            Me.columnCess2OnAmt = New Global.System.Data.DataColumn("Cess2OnAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCess2OnAmt)
            Me.columnCess2Amt = New Global.System.Data.DataColumn("Cess2Amt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCess2Amt)
            Me.columnTotalCB = New Global.System.Data.DataColumn("TotalCB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCB)
            Me.columnTotalQty = New Global.System.Data.DataColumn("TotalQty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalQty)
            Me.columnGST1 = New Global.System.Data.DataColumn("GST1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGST1)
            Me.columnGST2 = New Global.System.Data.DataColumn("GST2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGST2)
            Me.columnGST3 = New Global.System.Data.DataColumn("GST3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGST3)
            Me.columnGST4 = New Global.System.Data.DataColumn("GST4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGST4)
            Me.columnGST5 = New Global.System.Data.DataColumn("GST5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGST5)
            Me.columnGST6 = New Global.System.Data.DataColumn("GST6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGST6)
            Me.columnIGST1 = New Global.System.Data.DataColumn("IGST1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGST1)
            Me.columnIGST2 = New Global.System.Data.DataColumn("IGST2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGST2)
            Me.columnIGST3 = New Global.System.Data.DataColumn("IGST3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGST3)
            Me.columnIGST4 = New Global.System.Data.DataColumn("IGST4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGST4)
            Me.columnIGST5 = New Global.System.Data.DataColumn("IGST5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGST5)
            Me.columnIGST6 = New Global.System.Data.DataColumn("IGST6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGST6)
            Me.columnIGSTTotal = New Global.System.Data.DataColumn("IGSTTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGSTTotal)
            Me.columnCGST1 = New Global.System.Data.DataColumn("CGST1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGST1)
            Me.columnCGST2 = New Global.System.Data.DataColumn("CGST2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGST2)
            Me.columnCGST3 = New Global.System.Data.DataColumn("CGST3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGST3)
            Me.columnCGST4 = New Global.System.Data.DataColumn("CGST4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGST4)
            Me.columnCGST5 = New Global.System.Data.DataColumn("CGST5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGST5)
            Me.columnCGST6 = New Global.System.Data.DataColumn("CGST6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGST6)
            Me.columnCGSTTotal = New Global.System.Data.DataColumn("CGSTTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGSTTotal)
            Me.columnSGST1 = New Global.System.Data.DataColumn("SGST1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGST1)
            Me.columnSGST2 = New Global.System.Data.DataColumn("SGST2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGST2)
            Me.columnSGST3 = New Global.System.Data.DataColumn("SGST3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGST3)
            Me.columnSGST4 = New Global.System.Data.DataColumn("SGST4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGST4)
            Me.columnSGST5 = New Global.System.Data.DataColumn("SGST5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGST5)
            Me.columnSGST6 = New Global.System.Data.DataColumn("SGST6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGST6)
            Me.columnSGSTTotal = New Global.System.Data.DataColumn("SGSTTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGSTTotal)
            Me.columnGSTTotal1 = New Global.System.Data.DataColumn("GSTTotal1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTTotal1)
            Me.columnGSTTotal2 = New Global.System.Data.DataColumn("GSTTotal2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTTotal2)
            Me.columnGSTTotal3 = New Global.System.Data.DataColumn("GSTTotal3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTTotal3)
            Me.columnGSTTotal4 = New Global.System.Data.DataColumn("GSTTotal4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTTotal4)
            Me.columnGSTTotal5 = New Global.System.Data.DataColumn("GSTTotal5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTTotal5)
            Me.columnGSTTotal6 = New Global.System.Data.DataColumn("GSTTotal6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTTotal6)
            Me.columnGSTTotal = New Global.System.Data.DataColumn("GSTTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTTotal)
            Me.columnBranch = New Global.System.Data.DataColumn("Branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranch)
            Me.columnTCS = New Global.System.Data.DataColumn("TCS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTCS)
            Me.columnRSA = New Global.System.Data.DataColumn("RSA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRSA)
            Me.columnRegistration = New Global.System.Data.DataColumn("Registration", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegistration)
            Me.columnLoyalti = New Global.System.Data.DataColumn("Loyalti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoyalti)
            Me.columnExchange = New Global.System.Data.DataColumn("Exchange", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExchange)
            Me.columnShield = New Global.System.Data.DataColumn("Shield", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShield)
            Me.columnTaflon = New Global.System.Data.DataColumn("Taflon", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaflon)
            Me.columnRemodling = New Global.System.Data.DataColumn("Remodling", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemodling)
            Me.columnPaidAccessories = New Global.System.Data.DataColumn("PaidAccessories", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaidAccessories)
            Me.columnFreeAccessories = New Global.System.Data.DataColumn("FreeAccessories", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreeAccessories)
            Me.columnDONo = New Global.System.Data.DataColumn("DONo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDONo)
            Me.columnDODate = New Global.System.Data.DataColumn("DODate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDODate)
            Me.columnReceivedOn = New Global.System.Data.DataColumn("ReceivedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceivedOn)
            Me.columnNoofDays = New Global.System.Data.DataColumn("NoofDays", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoofDays)
            Me.columnDOStatus = New Global.System.Data.DataColumn("DOStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOStatus)
            Me.columnHypothecation = New Global.System.Data.DataColumn("Hypothecation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHypothecation)
            Me.columnFinanceAmount = New Global.System.Data.DataColumn("FinanceAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinanceAmount)
            Me.columnDOAmount = New Global.System.Data.DataColumn("DOAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOAmount)
            Me.columnDOPercentage = New Global.System.Data.DataColumn("DOPercentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOPercentage)
            Me.columnDOCommission = New Global.System.Data.DataColumn("DOCommission", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOCommission)
            Me.columnDOPayout = New Global.System.Data.DataColumn("DOPayout", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOPayout)
            Me.columnPolicyNo = New Global.System.Data.DataColumn("PolicyNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPolicyNo)
            Me.columnPolicyDate = New Global.System.Data.DataColumn("PolicyDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPolicyDate)
            Me.columnValidOn = New Global.System.Data.DataColumn("ValidOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValidOn)
            Me.columnInsurance = New Global.System.Data.DataColumn("Insurance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsurance)
            Me.columnPremium = New Global.System.Data.DataColumn("Premium", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPremium)
            Me.columnOD = New Global.System.Data.DataColumn("OD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD)
            Me.columnInsuranceCommission = New Global.System.Data.DataColumn("InsuranceCommission", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsuranceCommission)
            Me.columnV1 = New Global.System.Data.DataColumn("V1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV1)
            Me.columnV2 = New Global.System.Data.DataColumn("V2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV2)
            Me.columnV3 = New Global.System.Data.DataColumn("V3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV3)
            Me.columnV4 = New Global.System.Data.DataColumn("V4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV4)
            Me.columnV5 = New Global.System.Data.DataColumn("V5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV5)
            Me.columnV6 = New Global.System.Data.DataColumn("V6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV6)
            Me.columnV7 = New Global.System.Data.DataColumn("V7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV7)
            Me.columnV8 = New Global.System.Data.DataColumn("V8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV8)
            Me.columnV9 = New Global.System.Data.DataColumn("V9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV9)
            Me.columnV10 = New Global.System.Data.DataColumn("V10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV10)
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
            Me.columnInvCategory.MaxLength = 255
            Me.columnInvType.MaxLength = 255
            Me.columnInvStatus.MaxLength = 255
            Me.columnDealerType.MaxLength = 255
            Me.columnState.MaxLength = 255
            Me.columnStateCode.MaxLength = 255
            Me.columnTotalCB.MaxLength = 255
            Me.columnTotalQty.MaxLength = 255
            Me.columnGST1.MaxLength = 255
            Me.columnGST2.MaxLength = 255
            Me.columnGST3.MaxLength = 255
            Me.columnGST4.MaxLength = 255
            Me.columnGST5.MaxLength = 255
            Me.columnGST6.MaxLength = 255
            Me.columnBranch.MaxLength = 255
            Me.columnDONo.MaxLength = 255
            Me.columnNoofDays.MaxLength = 255
            Me.columnDOStatus.MaxLength = 255
            Me.columnHypothecation.MaxLength = 255
            Me.columnPolicyNo.MaxLength = 255
            Me.columnInsurance.MaxLength = 255
            Me.columnV1.MaxLength = 255
            Me.columnV2.MaxLength = 255
            Me.columnV3.MaxLength = 255
            Me.columnV4.MaxLength = 255
            Me.columnV5.MaxLength = 255
            Me.columnV6.MaxLength = 255
            Me.columnV7.MaxLength = 255
            Me.columnV8.MaxLength = 255
            Me.columnV9.MaxLength = 255
            Me.columnV10.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewQrySalesMasterRow() As QrySalesMasterRow
            Return CType(Me.NewRow,QrySalesMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QrySalesMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QrySalesMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QrySalesMasterRowChanged(Me, New QrySalesMasterRowChangeEvent(CType(e.Row,QrySalesMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QrySalesMasterRowChanging(Me, New QrySalesMasterRowChangeEvent(CType(e.Row,QrySalesMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QrySalesMasterRowDeleted(Me, New QrySalesMasterRowChangeEvent(CType(e.Row,QrySalesMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QrySalesMasterRowDeleting(Me, New QrySalesMasterRowChangeEvent(CType(e.Row,QrySalesMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveQrySalesMasterRow(ByVal row As QrySalesMasterRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
