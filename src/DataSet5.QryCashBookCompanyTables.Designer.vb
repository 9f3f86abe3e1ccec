Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryCashBookDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChequeReturnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeReturn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DealerTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDealerType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IGSTAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIGSTAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CGSTAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGSTAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGSTAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGSTAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryCashBookRow
            Get
                Return CType(Me.Rows(index),QryCashBookRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryCashBookRow(ByVal row As QryCashBookRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQryCashBookRow( _
                    ByVal FirmId As String,  _
                    ByVal UIdNew As String,  _
                    ByVal UNameNew As String,  _
                    ByVal UIdUpdate As String,  _
                    ByVal UNameUpdate As String,  _
                    ByVal UIdDelete As String,  _
                    ByVal UNameDelete As String,  _
                    ByVal EntryNo As String,  _
                    ByVal Dated As Date,  _
                    ByVal GSTIN As String,  _
                    ByVal State As String,  _
                    ByVal StateCode As String,  _
                    ByVal AcGroup As String,  _
                    ByVal AcNo As String,  _
                    ByVal AcName As String,  _
                    ByVal Address As String,  _
                    ByVal Mode As String,  _
                    ByVal Bank As String,  _
                    ByVal ChqNo As String,  _
                    ByVal ChqDate As String,  _
                    ByVal BankCharges As Decimal,  _
                    ByVal AdjustBankNo As String,  _
                    ByVal AdjustInBank As String,  _
                    ByVal BankGroup As String,  _
                    ByVal Debit As Decimal,  _
                    ByVal Credit As Decimal,  _
                    ByVal Disc As Decimal,  _
                    ByVal AdjustInvNo As String,  _
                    ByVal Remarks1 As String,  _
                    ByVal Remarks2 As String,  _
                    ByVal DeleteMode As String,  _
                    ByVal DateTime1 As String,  _
                    ByVal CrDays As String,  _
                    ByVal CrProduct As Decimal,  _
                    ByVal DrDays As String,  _
                    ByVal DrProduct As Decimal,  _
                    ByVal Print As String,  _
                    ByVal SMS As String,  _
                    ByVal Email As String,  _
                    ByVal ChequeReturn As Boolean,  _
                    ByVal DealerType As String,  _
                    ByVal GST As Decimal,  _
                    ByVal IGST As Decimal,  _
                    ByVal IGSTAmt As Decimal,  _
                    ByVal CGST As Decimal,  _
                    ByVal CGSTAmt As Decimal,  _
                    ByVal SGST As Decimal,  _
                    ByVal SGSTAmt As Decimal,  _
                    ByVal Total As Decimal) As QryCashBookRow
            Dim rowQryCashBookRow As QryCashBookRow = CType(Me.NewRow,QryCashBookRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, UIdNew, UNameNew, UIdUpdate, UNameUpdate, UIdDelete, UNameDelete, EntryNo, Dated, GSTIN, State, StateCode, AcGroup, AcNo, AcName, Address, Mode, Bank, ChqNo, ChqDate, BankCharges, AdjustBankNo, AdjustInBank, BankGroup, Debit, Credit, Disc, AdjustInvNo, Remarks1, Remarks2, DeleteMode, DateTime1, CrDays, CrProduct, DrDays, DrProduct, Print, SMS, Email, ChequeReturn, DealerType, GST, IGST, IGSTAmt, CGST, CGSTAmt, SGST, SGSTAmt, Total}
            rowQryCashBookRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQryCashBookRow)
            Return rowQryCashBookRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QryCashBookDataTable = CType(MyBase.Clone,QryCashBookDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QryCashBookDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFirmId = MyBase.Columns("FirmId")
            Me.columnUIdNew = MyBase.Columns("UIdNew")
            Me.columnUNameNew = MyBase.Columns("UNameNew")
            Me.columnUIdUpdate = MyBase.Columns("UIdUpdate")
            Me.columnUNameUpdate = MyBase.Columns("UNameUpdate")
            Me.columnUIdDelete = MyBase.Columns("UIdDelete")
            Me.columnUNameDelete = MyBase.Columns("UNameDelete")
            Me.columnEntryNo = MyBase.Columns("EntryNo")
            Me.columnDated = MyBase.Columns("Dated")
            Me.columnGSTIN = MyBase.Columns("GSTIN")
            Me.columnState = MyBase.Columns("State")
            Me.columnStateCode = MyBase.Columns("StateCode")
            Me.columnAcGroup = MyBase.Columns("AcGroup")
            Me.columnAcNo = MyBase.Columns("AcNo")
            Me.columnAcName = MyBase.Columns("AcName")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnMode = MyBase.Columns("Mode")
            Me.columnBank = MyBase.Columns("Bank")
            Me.columnChqNo = MyBase.Columns("ChqNo")
            Me.columnChqDate = MyBase.Columns("ChqDate")
            Me.columnBankCharges = MyBase.Columns("BankCharges")
            Me.columnAdjustBankNo = MyBase.Columns("AdjustBankNo")
            Me.columnAdjustInBank = MyBase.Columns("AdjustInBank")
            Me.columnBankGroup = MyBase.Columns("BankGroup")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnDisc = MyBase.Columns("Disc")
            Me.columnAdjustInvNo = MyBase.Columns("AdjustInvNo")
            Me.columnRemarks1 = MyBase.Columns("Remarks1")
            Me.columnRemarks2 = MyBase.Columns("Remarks2")
            Me.columnDeleteMode = MyBase.Columns("DeleteMode")
            Me.columnDateTime1 = MyBase.Columns("DateTime1")
            Me.columnCrDays = MyBase.Columns("CrDays")
            Me.columnCrProduct = MyBase.Columns("CrProduct")
            Me.columnDrDays = MyBase.Columns("DrDays")
            Me.columnDrProduct = MyBase.Columns("DrProduct")
            Me.columnPrint = MyBase.Columns("Print")
            Me.columnSMS = MyBase.Columns("SMS")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnChequeReturn = MyBase.Columns("ChequeReturn")
            Me.columnDealerType = MyBase.Columns("DealerType")
            Me.columnGST = MyBase.Columns("GST")
            Me.columnIGST = MyBase.Columns("IGST")
            Me.columnIGSTAmt = MyBase.Columns("IGSTAmt")
            Me.columnCGST = MyBase.Columns("CGST")
            Me.columnCGSTAmt = MyBase.Columns("CGSTAmt")
            Me.columnSGST = MyBase.Columns("SGST")
            Me.columnSGSTAmt = MyBase.Columns("SGSTAmt")
            Me.columnTotal = MyBase.Columns("Total")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFirmId = New Global.System.Data.DataColumn("FirmId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmId)
            Me.columnUIdNew = New Global.System.Data.DataColumn("UIdNew", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUIdNew)
            Me.columnUNameNew = New Global.System.Data.DataColumn("UNameNew", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUNameNew)
            Me.columnUIdUpdate = New Global.System.Data.DataColumn("UIdUpdate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUIdUpdate)
            Me.columnUNameUpdate = New Global.System.Data.DataColumn("UNameUpdate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUNameUpdate)
            Me.columnUIdDelete = New Global.System.Data.DataColumn("UIdDelete", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUIdDelete)
            Me.columnUNameDelete = New Global.System.Data.DataColumn("UNameDelete", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUNameDelete)
            Me.columnEntryNo = New Global.System.Data.DataColumn("EntryNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntryNo)
            Me.columnDated = New Global.System.Data.DataColumn("Dated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDated)
            Me.columnGSTIN = New Global.System.Data.DataColumn("GSTIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTIN)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnStateCode = New Global.System.Data.DataColumn("StateCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateCode)
            Me.columnAcGroup = New Global.System.Data.DataColumn("AcGroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAcGroup)
            Me.columnAcNo = New Global.System.Data.DataColumn("AcNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAcNo)
            Me.columnAcName = New Global.System.Data.DataColumn("AcName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAcName)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnMode = New Global.System.Data.DataColumn("Mode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMode)
            Me.columnBank = New Global.System.Data.DataColumn("Bank", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBank)
            Me.columnChqNo = New Global.System.Data.DataColumn("ChqNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChqNo)
            Me.columnChqDate = New Global.System.Data.DataColumn("ChqDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChqDate)
            Me.columnBankCharges = New Global.System.Data.DataColumn("BankCharges", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankCharges)
            Me.columnAdjustBankNo = New Global.System.Data.DataColumn("AdjustBankNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustBankNo)
            Me.columnAdjustInBank = New Global.System.Data.DataColumn("AdjustInBank", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustInBank)
            Me.columnBankGroup = New Global.System.Data.DataColumn("BankGroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankGroup)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnDisc = New Global.System.Data.DataColumn("Disc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisc)
            Me.columnAdjustInvNo = New Global.System.Data.DataColumn("AdjustInvNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustInvNo)
            Me.columnRemarks1 = New Global.System.Data.DataColumn("Remarks1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks1)
            Me.columnRemarks2 = New Global.System.Data.DataColumn("Remarks2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks2)
            Me.columnDeleteMode = New Global.System.Data.DataColumn("DeleteMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeleteMode)
            Me.columnDateTime1 = New Global.System.Data.DataColumn("DateTime1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime1)
            Me.columnCrDays = New Global.System.Data.DataColumn("CrDays", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrDays)
            Me.columnCrProduct = New Global.System.Data.DataColumn("CrProduct", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrProduct)
            Me.columnDrDays = New Global.System.Data.DataColumn("DrDays", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDrDays)
            Me.columnDrProduct = New Global.System.Data.DataColumn("DrProduct", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDrProduct)
            Me.columnPrint = New Global.System.Data.DataColumn("Print", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrint)
            Me.columnSMS = New Global.System.Data.DataColumn("SMS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMS)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnChequeReturn = New Global.System.Data.DataColumn("ChequeReturn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeReturn)
            Me.columnDealerType = New Global.System.Data.DataColumn("DealerType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDealerType)
            Me.columnGST = New Global.System.Data.DataColumn("GST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGST)
            Me.columnIGST = New Global.System.Data.DataColumn("IGST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGST)
            Me.columnIGSTAmt = New Global.System.Data.DataColumn("IGSTAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGSTAmt)
            Me.columnCGST = New Global.System.Data.DataColumn("CGST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGST)
            Me.columnCGSTAmt = New Global.System.Data.DataColumn("CGSTAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGSTAmt)
            Me.columnSGST = New Global.System.Data.DataColumn("SGST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGST)
            Me.columnSGSTAmt = New Global.System.Data.DataColumn("SGSTAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGSTAmt)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnFirmId.MaxLength = 50
            Me.columnUIdNew.MaxLength = 50
            Me.columnUNameNew.MaxLength = 50
            Me.columnUIdUpdate.MaxLength = 255
            Me.columnUNameUpdate.MaxLength = 255
            Me.columnUIdDelete.MaxLength = 255
            Me.columnUNameDelete.MaxLength = 255
            Me.columnEntryNo.MaxLength = 50
            Me.columnGSTIN.MaxLength = 255
            Me.columnState.MaxLength = 255
            Me.columnStateCode.MaxLength = 255
            Me.columnAcGroup.MaxLength = 255
            Me.columnAcNo.MaxLength = 50
            Me.columnAcName.MaxLength = 50
            Me.columnAddress.MaxLength = 255
            Me.columnMode.MaxLength = 255
            Me.columnBank.MaxLength = 255
            Me.columnChqNo.MaxLength = 255
            Me.columnChqDate.MaxLength = 255
            Me.columnAdjustBankNo.MaxLength = 255
            Me.columnAdjustInBank.MaxLength = 50
            Me.columnBankGroup.MaxLength = 255
            Me.columnAdjustInvNo.MaxLength = 255
            Me.columnRemarks1.MaxLength = 50
            Me.columnRemarks2.MaxLength = 255
            Me.columnDeleteMode.MaxLength = 255
            Me.columnDateTime1.MaxLength = 255
            Me.columnCrDays.MaxLength = 255
            Me.columnDrDays.MaxLength = 255
            Me.columnPrint.MaxLength = 255
            Me.columnSMS.MaxLength = 255
            Me.columnEmail.MaxLength = 255
            Me.columnDealerType.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQryCashBookRow() As QryCashBookRow
            Return CType(Me.NewRow,QryCashBookRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QryCashBookRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QryCashBookRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QryCashBookRowChanged(Me, New QryCashBookRowChangeEvent(CType(e.Row,QryCashBookRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QryCashBookRowChanging(Me, New QryCashBookRowChangeEvent(CType(e.Row,QryCashBookRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QryCashBookRowDeleted(Me, New QryCashBookRowChangeEvent(CType(e.Row,QryCashBookRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QryCashBookRowDeleting(Me, New QryCashBookRowChangeEvent(CType(e.Row,QryCashBookRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQryCashBookRow(ByVal row As QryCashBookRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet5 = New DataSet5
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
            attribute2.FixedValue = "QryCashBookDataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryCompanyDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnFirmName As Global.System.Data.DataColumn
        
        Private columnFPrefix As Global.System.Data.DataColumn
        
        Private columnFProprietor As Global.System.Data.DataColumn
        
        Private columnFAddress1 As Global.System.Data.DataColumn
        
        Private columnFAddress2 As Global.System.Data.DataColumn
        
        Private columnFCity As Global.System.Data.DataColumn
        
        Private columnFTINNo As Global.System.Data.DataColumn
        
        Private columnFCSTNo As Global.System.Data.DataColumn
        
        Private columnFMobileNo1 As Global.System.Data.DataColumn
        
        Private columnFMobileNo2 As Global.System.Data.DataColumn
        
        Private columnFDLNo As Global.System.Data.DataColumn
        
        Private columnFEmailId As Global.System.Data.DataColumn
        
        Private columnCAEmail As Global.System.Data.DataColumn
        
        Private columnFWebsite As Global.System.Data.DataColumn
        
        Private columnFNature As Global.System.Data.DataColumn
        
        Private columnFStatus As Global.System.Data.DataColumn
        
        Private columnFYear1 As Global.System.Data.DataColumn
        
        Private columnFYear2 As Global.System.Data.DataColumn
        
        Private columnLogo1 As Global.System.Data.DataColumn
        
        Private columnSignature1 As Global.System.Data.DataColumn
        
        Private columnSignature2 As Global.System.Data.DataColumn
        
        Private columnBackground1 As Global.System.Data.DataColumn
        
        Private columnFH1 As Global.System.Data.DataColumn
        
        Private columnFH2 As Global.System.Data.DataColumn
        
        Private columnFH3 As Global.System.Data.DataColumn
        
        Private columnFH4 As Global.System.Data.DataColumn
        
        Private columnFH5 As Global.System.Data.DataColumn
        
        Private columnFF1 As Global.System.Data.DataColumn
        
        Private columnFF2 As Global.System.Data.DataColumn
        
        Private columnFF3 As Global.System.Data.DataColumn
        
        Private columnFF4 As Global.System.Data.DataColumn
        
        Private columnFF5 As Global.System.Data.DataColumn
        
        Private columnRNo As Global.System.Data.DataColumn
        
        Private columnFNL As Global.System.Data.DataColumn
        
        Private columnFCL As Global.System.Data.DataColumn
        
        Private columnPrintNo As Global.System.Data.DataColumn
        
        Private columnFGSTIN As Global.System.Data.DataColumn
        
        Private columnFState As Global.System.Data.DataColumn
        
        Private columnFStateCode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QryCompany"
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
        Public ReadOnly Property FirmNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirmName
            End Get
        End Property
        
    End Class
    
End Class
