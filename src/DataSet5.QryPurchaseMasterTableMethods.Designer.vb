Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFirmId = MyBase.Columns("FirmId")
            Me.columnDF = MyBase.Columns("DF")
            Me.columnSeries = MyBase.Columns("Series")
            Me.columnPackSlipNo = MyBase.Columns("PackSlipNo")
            Me.columnPurNo = MyBase.Columns("PurNo")
            Me.columnInvNo = MyBase.Columns("InvNo")
            Me.columnDated = MyBase.Columns("Dated")
            Me.columnRDate = MyBase.Columns("RDate")
            Me.columnInvMode = MyBase.Columns("InvMode")
            Me.columnLrNo = MyBase.Columns("LrNo")
            Me.columnLrDate = MyBase.Columns("LrDate")
            Me.columnTransport = MyBase.Columns("Transport")
            Me.columnCases = MyBase.Columns("Cases")
            Me.columnAccountNo = MyBase.Columns("AccountNo")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnCity = MyBase.Columns("City")
            Me.columnDL = MyBase.Columns("DL")
            Me.columnTIN = MyBase.Columns("TIN")
            Me.columnA1 = MyBase.Columns("A1")
            Me.columnA2 = MyBase.Columns("A2")
            Me.columnA3 = MyBase.Columns("A3")
            Me.columnA4 = MyBase.Columns("A4")
            Me.columnA5 = MyBase.Columns("A5")
            Me.columnItems = MyBase.Columns("Items")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnCstOnAmt = MyBase.Columns("CstOnAmt")
            Me.columnCstAmt = MyBase.Columns("CstAmt")
            Me.columnSurchargeOnAmt = MyBase.Columns("SurchargeOnAmt")
            Me.columnSurchargeAmt = MyBase.Columns("SurchargeAmt")
            Me.columnExiceOnAmt = MyBase.Columns("ExiceOnAmt")
            Me.columnExiceAmt = MyBase.Columns("ExiceAmt")
            Me.columnSTaxOnAmt = MyBase.Columns("STaxOnAmt")
            Me.columnSTaxAmt = MyBase.Columns("STaxAmt")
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
            Me.columnPayableAmount = MyBase.Columns("PayableAmount")
            Me.columnInWords = MyBase.Columns("InWords")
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
            Me.columnPrefix = MyBase.Columns("Prefix")
            Me.columnVatDescription = MyBase.Columns("VatDescription")
            Me.columnInvCategory = MyBase.Columns("InvCategory")
            Me.columnExpr1062 = MyBase.Columns("Expr1062")
            Me.columnInvStatus = MyBase.Columns("InvStatus")
            Me.columnDealerType = MyBase.Columns("DealerType")
            Me.columnStateCode = MyBase.Columns("StateCode")
            Me.columnState = MyBase.Columns("State")
            Me.columnCessOnAmt = MyBase.Columns("CessOnAmt")
            Me.columnCessAmt = MyBase.Columns("CessAmt")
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
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFirmId = New Global.System.Data.DataColumn("FirmId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmId)
            Me.columnDF = New Global.System.Data.DataColumn("DF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDF)
            Me.columnSeries = New Global.System.Data.DataColumn("Series", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeries)
            Me.columnPackSlipNo = New Global.System.Data.DataColumn("PackSlipNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackSlipNo)
            Me.columnPurNo = New Global.System.Data.DataColumn("PurNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurNo)
            Me.columnInvNo = New Global.System.Data.DataColumn("InvNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvNo)
            Me.columnDated = New Global.System.Data.DataColumn("Dated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDated)
            Me.columnRDate = New Global.System.Data.DataColumn("RDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRDate)
            Me.columnInvMode = New Global.System.Data.DataColumn("InvMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvMode)
            Me.columnLrNo = New Global.System.Data.DataColumn("LrNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLrNo)
            Me.columnLrDate = New Global.System.Data.DataColumn("LrDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLrDate)
            Me.columnTransport = New Global.System.Data.DataColumn("Transport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransport)
            Me.columnCases = New Global.System.Data.DataColumn("Cases", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCases)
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
            Me.columnSTaxOnAmt = New Global.System.Data.DataColumn("STaxOnAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTaxOnAmt)
            Me.columnSTaxAmt = New Global.System.Data.DataColumn("STaxAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTaxAmt)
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
            Me.columnPayableAmount = New Global.System.Data.DataColumn("PayableAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayableAmount)
            Me.columnInWords = New Global.System.Data.DataColumn("InWords", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInWords)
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
            Me.columnPrefix = New Global.System.Data.DataColumn("Prefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefix)
            Me.columnVatDescription = New Global.System.Data.DataColumn("VatDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatDescription)
            Me.columnInvCategory = New Global.System.Data.DataColumn("InvCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvCategory)
            Me.columnExpr1062 = New Global.System.Data.DataColumn("Expr1062", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1062)
            Me.columnInvStatus = New Global.System.Data.DataColumn("InvStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvStatus)
            Me.columnDealerType = New Global.System.Data.DataColumn("DealerType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDealerType)
            Me.columnStateCode = New Global.System.Data.DataColumn("StateCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateCode)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnCessOnAmt = New Global.System.Data.DataColumn("CessOnAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCessOnAmt)
            Me.columnCessAmt = New Global.System.Data.DataColumn("CessAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCessAmt)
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
            Me.columnFirmId.MaxLength = 50
            Me.columnDF.MaxLength = 50
            Me.columnSeries.MaxLength = 50
            Me.columnPackSlipNo.MaxLength = 536870910
            Me.columnPurNo.MaxLength = 50
            Me.columnInvNo.MaxLength = 50
            Me.columnInvMode.MaxLength = 50
            Me.columnLrNo.MaxLength = 255
            Me.columnLrDate.MaxLength = 255
            Me.columnTransport.MaxLength = 255
            Me.columnCases.MaxLength = 50
            Me.columnAccountNo.MaxLength = 50
            Me.columnAccountName.MaxLength = 255
            Me.columnAddress.MaxLength = 255
            Me.columnCity.MaxLength = 255
            Me.columnDL.MaxLength = 255
            Me.columnTIN.MaxLength = 255
            Me.columnA1.MaxLength = 255
            Me.columnA2.MaxLength = 255
            Me.columnA3.MaxLength = 255
            Me.columnA4.MaxLength = 255
            Me.columnA5.MaxLength = 255
            Me.columnItems.MaxLength = 50
            Me.columnRemarks.MaxLength = 255
            Me.columnLessAny.MaxLength = 255
            Me.columnAddAny.MaxLength = 255
            Me.columnInWords.MaxLength = 255
            Me.columnPrefix.MaxLength = 50
            Me.columnVatDescription.MaxLength = 255
            Me.columnInvCategory.MaxLength = 255
            Me.columnExpr1062.MaxLength = 255
            Me.columnInvStatus.MaxLength = 255
            Me.columnDealerType.MaxLength = 255
            Me.columnStateCode.MaxLength = 255
            Me.columnState.MaxLength = 255
            Me.columnTotalCB.MaxLength = 255
            Me.columnTotalQty.MaxLength = 255
            Me.columnGST1.MaxLength = 255
            Me.columnGST2.MaxLength = 255
            Me.columnGST3.MaxLength = 255
            Me.columnGST4.MaxLength = 255
            Me.columnGST5.MaxLength = 255
            Me.columnGST6.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQryPurchaseMasterRow() As QryPurchaseMasterRow
            Return CType(Me.NewRow,QryPurchaseMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QryPurchaseMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QryPurchaseMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QryPurchaseMasterRowChanged(Me, New QryPurchaseMasterRowChangeEvent(CType(e.Row,QryPurchaseMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QryPurchaseMasterRowChanging(Me, New QryPurchaseMasterRowChangeEvent(CType(e.Row,QryPurchaseMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QryPurchaseMasterRowDeleted(Me, New QryPurchaseMasterRowChangeEvent(CType(e.Row,QryPurchaseMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QryPurchaseMasterRowDeleting(Me, New QryPurchaseMasterRowChangeEvent(CType(e.Row,QryPurchaseMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQryPurchaseMasterRow(ByVal row As QryPurchaseMasterRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
