Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseDetailsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
            Me.columnVatOn = New Global.System.Data.DataColumn("VatOn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatOn)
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
            Me.columnCess2 = New Global.System.Data.DataColumn("Cess2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCess2)
            Me.columnCess2On = New Global.System.Data.DataColumn("Cess2On", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCess2On)
            Me.columnCess2Value = New Global.System.Data.DataColumn("Cess2Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCess2Value)
            Me.columnPacking = New Global.System.Data.DataColumn("Packing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPacking)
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
            Me.columnPacking.MaxLength = 255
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
            RaiseEvent QryPurchaseDetailsRowChanged(Me, New QryPurchaseDetailsRowChangeEvent(CType(e.Row,QryPurchaseDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QryPurchaseDetailsRowChanging(Me, New QryPurchaseDetailsRowChangeEvent(CType(e.Row,QryPurchaseDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QryPurchaseDetailsRowDeleted(Me, New QryPurchaseDetailsRowChangeEvent(CType(e.Row,QryPurchaseDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QryPurchaseDetailsRowDeleting(Me, New QryPurchaseDetailsRowChangeEvent(CType(e.Row,QryPurchaseDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQryPurchaseDetailsRow(ByVal row As QryPurchaseDetailsRow)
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
            attribute2.FixedValue = "QryPurchaseDetailsDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QryPurchaseMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnDF As Global.System.Data.DataColumn
        
        Private columnSeries As Global.System.Data.DataColumn
        
        Private columnPackSlipNo As Global.System.Data.DataColumn
        
        Private columnPurNo As Global.System.Data.DataColumn
        
        Private columnInvNo As Global.System.Data.DataColumn
        
        Private columnDated As Global.System.Data.DataColumn
        
        Private columnRDate As Global.System.Data.DataColumn
        
        Private columnInvMode As Global.System.Data.DataColumn
        
        Private columnLrNo As Global.System.Data.DataColumn
        
        Private columnLrDate As Global.System.Data.DataColumn
        
        Private columnTransport As Global.System.Data.DataColumn
        
        Private columnCases As Global.System.Data.DataColumn
        
        Private columnAccountNo As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnDL As Global.System.Data.DataColumn
        
        Private columnTIN As Global.System.Data.DataColumn
        
        Private columnA1 As Global.System.Data.DataColumn
        
        Private columnA2 As Global.System.Data.DataColumn
        
        Private columnA3 As Global.System.Data.DataColumn
        
        Private columnA4 As Global.System.Data.DataColumn
        
        Private columnA5 As Global.System.Data.DataColumn
        
        Private columnItems As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnCstOnAmt As Global.System.Data.DataColumn
        
        Private columnCstAmt As Global.System.Data.DataColumn
        
        Private columnSurchargeOnAmt As Global.System.Data.DataColumn
        
        Private columnSurchargeAmt As Global.System.Data.DataColumn
        
        Private columnExiceOnAmt As Global.System.Data.DataColumn
        
        Private columnExiceAmt As Global.System.Data.DataColumn
        
        Private columnSTaxOnAmt As Global.System.Data.DataColumn
        
        Private columnSTaxAmt As Global.System.Data.DataColumn
        
        Private columnVatOnAmt As Global.System.Data.DataColumn
        
        Private columnVatAmt As Global.System.Data.DataColumn
        
        Private columnCustomerDisc As Global.System.Data.DataColumn
        
        Private columnDiscOnAmt As Global.System.Data.DataColumn
        
        Private columnDiscAmt As Global.System.Data.DataColumn
        
        Private columnSplDiscOnAmt As Global.System.Data.DataColumn
        
        Private columnSplDiscAmt As Global.System.Data.DataColumn
        
        Private columnLessAny As Global.System.Data.DataColumn
        
        Private columnLessAmt As Global.System.Data.DataColumn
        
        Private columnAddAny As Global.System.Data.DataColumn
        
        Private columnAddAmt As Global.System.Data.DataColumn
        
        Private columnRoundOff As Global.System.Data.DataColumn
        
        Private columnPayableAmount As Global.System.Data.DataColumn
        
        Private columnInWords As Global.System.Data.DataColumn
        
        Private columnVatOnAmt1 As Global.System.Data.DataColumn
        
        Private columnVatAmt1 As Global.System.Data.DataColumn
        
        Private columnVatOnAmt2 As Global.System.Data.DataColumn
        
        Private columnVatAmt2 As Global.System.Data.DataColumn
        
        Private columnVatOnAmt3 As Global.System.Data.DataColumn
        
        Private columnVatAmt3 As Global.System.Data.DataColumn
        
        Private columnVatOnAmt4 As Global.System.Data.DataColumn
        
        Private columnVatAmt4 As Global.System.Data.DataColumn
        
        Private columnVatOnAmt5 As Global.System.Data.DataColumn
        
        Private columnVatAmt5 As Global.System.Data.DataColumn
        
        Private columnPrefix As Global.System.Data.DataColumn
        
        Private columnVatDescription As Global.System.Data.DataColumn
        
        Private columnInvCategory As Global.System.Data.DataColumn
        
        Private columnExpr1062 As Global.System.Data.DataColumn
        
        Private columnInvStatus As Global.System.Data.DataColumn
        
        Private columnDealerType As Global.System.Data.DataColumn
        
        Private columnStateCode As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnCessOnAmt As Global.System.Data.DataColumn
        
        Private columnCessAmt As Global.System.Data.DataColumn
        
        Private columnSchemeAmt As Global.System.Data.DataColumn
        
        Private columnCess2OnAmt As Global.System.Data.DataColumn
        
        Private columnCess2Amt As Global.System.Data.DataColumn
        
        Private columnTotalCB As Global.System.Data.DataColumn
        
        Private columnTotalQty As Global.System.Data.DataColumn
        
        Private columnGST1 As Global.System.Data.DataColumn
        
        Private columnGST2 As Global.System.Data.DataColumn
        
        Private columnGST3 As Global.System.Data.DataColumn
        
        Private columnGST4 As Global.System.Data.DataColumn
        
        Private columnGST5 As Global.System.Data.DataColumn
        
        Private columnGST6 As Global.System.Data.DataColumn
        
        Private columnIGST1 As Global.System.Data.DataColumn
        
        Private columnIGST2 As Global.System.Data.DataColumn
        
        Private columnIGST3 As Global.System.Data.DataColumn
        
        Private columnIGST4 As Global.System.Data.DataColumn
        
        Private columnIGST5 As Global.System.Data.DataColumn
        
        Private columnIGST6 As Global.System.Data.DataColumn
        
        Private columnIGSTTotal As Global.System.Data.DataColumn
        
        Private columnCGST1 As Global.System.Data.DataColumn
        
        Private columnCGST2 As Global.System.Data.DataColumn
        
        Private columnCGST3 As Global.System.Data.DataColumn
        
        Private columnCGST4 As Global.System.Data.DataColumn
        
        Private columnCGST5 As Global.System.Data.DataColumn
        
        Private columnCGST6 As Global.System.Data.DataColumn
        
        Private columnCGSTTotal As Global.System.Data.DataColumn
        
        Private columnSGST1 As Global.System.Data.DataColumn
        
        Private columnSGST2 As Global.System.Data.DataColumn
        
        Private columnSGST3 As Global.System.Data.DataColumn
        
        Private columnSGST4 As Global.System.Data.DataColumn
        
        Private columnSGST5 As Global.System.Data.DataColumn
        
        Private columnSGST6 As Global.System.Data.DataColumn
        
        Private columnSGSTTotal As Global.System.Data.DataColumn
        
        Private columnGSTTotal1 As Global.System.Data.DataColumn
        
        Private columnGSTTotal2 As Global.System.Data.DataColumn
        
        Private columnGSTTotal3 As Global.System.Data.DataColumn
        
        Private columnGSTTotal4 As Global.System.Data.DataColumn
        
        Private columnGSTTotal5 As Global.System.Data.DataColumn
        
        Private columnGSTTotal6 As Global.System.Data.DataColumn
        
        Private columnGSTTotal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QryPurchaseMaster"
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
        Public ReadOnly Property DFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SeriesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeries
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackSlipNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackSlipNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvNo
            End Get
        End Property
        
        Public Event QryPurchaseMasterRowChanging As QryPurchaseMasterRowChangeEventHandler
        
        Public Event QryPurchaseMasterRowChanged As QryPurchaseMasterRowChangeEventHandler
        
        Public Event QryPurchaseMasterRowDeleting As QryPurchaseMasterRowChangeEventHandler
        
        Public Event QryPurchaseMasterRowDeleted As QryPurchaseMasterRowChangeEventHandler
        
    End Class
    
End Class
