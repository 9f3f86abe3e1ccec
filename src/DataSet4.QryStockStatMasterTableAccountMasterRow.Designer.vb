Option Strict Off
Option Explicit On

Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryStockStatMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFirmId = New Global.System.Data.DataColumn("FirmId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmId)
            Me.columnUserIdNew = New Global.System.Data.DataColumn("UserIdNew", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserIdNew)
            Me.columnUserNameNew = New Global.System.Data.DataColumn("UserNameNew", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserNameNew)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnBankAcNo = New Global.System.Data.DataColumn("BankAcNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAcNo)
            Me.columnMonths = New Global.System.Data.DataColumn("Months", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonths)
            Me.columnInvNo = New Global.System.Data.DataColumn("InvNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvNo)
            Me.columnDated = New Global.System.Data.DataColumn("Dated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDated)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnItems = New Global.System.Data.DataColumn("Items", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItems)
            Me.columnInWords = New Global.System.Data.DataColumn("InWords", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInWords)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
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
            Me.columnFirmId.MaxLength = 50
            Me.columnUserIdNew.MaxLength = 50
            Me.columnUserNameNew.MaxLength = 50
            Me.columnBankName.MaxLength = 50
            Me.columnBankAcNo.MaxLength = 50
            Me.columnMonths.MaxLength = 50
            Me.columnInvNo.MaxLength = 255
            Me.columnItems.MaxLength = 255
            Me.columnInWords.MaxLength = 255
            Me.columnRemarks.MaxLength = 255
            Me.columnV1.MaxLength = 255
            Me.columnV2.MaxLength = 255
            Me.columnV3.MaxLength = 255
            Me.columnV4.MaxLength = 255
            Me.columnV5.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQryStockStatMasterRow() As QryStockStatMasterRow
            Return CType(Me.NewRow,QryStockStatMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QryStockStatMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QryStockStatMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QryStockStatMasterRowChanged(Me, New QryStockStatMasterRowChangeEvent(CType(e.Row,QryStockStatMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QryStockStatMasterRowChanging(Me, New QryStockStatMasterRowChangeEvent(CType(e.Row,QryStockStatMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QryStockStatMasterRowDeleted(Me, New QryStockStatMasterRowChangeEvent(CType(e.Row,QryStockStatMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QryStockStatMasterRowDeleting(Me, New QryStockStatMasterRowChangeEvent(CType(e.Row,QryStockStatMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQryStockStatMasterRow(ByVal row As QryStockStatMasterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet4 = New DataSet4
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
            attribute2.FixedValue = "QryStockStatMasterDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryAccountMasterRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryAccountMaster As QryAccountMasterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryAccountMaster = CType(Me.Table,QryAccountMasterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.UIdNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdNew' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.UIdNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameNew() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.UNameNewColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameNew' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.UNameNewColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.UIdUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdUpdate' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.UIdUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.UNameUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameUpdate' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.UNameUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UIdDelete() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.UIdDeleteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UIdDelete' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.UIdDeleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UNameDelete() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.UNameDeleteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UNameDelete' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.UNameDeleteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.AccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNo' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.AccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.AccountCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountCode' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.AccountCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.AccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.AccountNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Prefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.PrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prefix' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.PrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NameToPrint() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.NameToPrintColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NameToPrint' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.NameToPrintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Proprietor() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.ProprietorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Proprietor' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.ProprietorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Partner() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.PartnerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Partner' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.PartnerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Groupp() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.GrouppColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Groupp' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.GrouppColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BillingOn() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.BillingOnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BillingOn' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.BillingOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Station() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.StationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Station' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.StationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesMan() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.SalesManColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesMan' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.SalesManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditAllow() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CreditAllowColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditAllow' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CreditAllowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.GSTINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTIN' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.GSTINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DlNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.DlNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DlNo' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.DlNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TinNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.TinNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TinNo' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.TinNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cst() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CstColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cst' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CashDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CashDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashDisc' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CashDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.CreditDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditDisc' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.CreditDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.Address1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address1' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.Address1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryAccountMaster.Address2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address2' in table 'QryAccountMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryAccountMaster.Address2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
