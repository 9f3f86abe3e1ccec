Namespace DataSet4TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryPurchaseDetailsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "QryPurchaseDetails"
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            tableMapping.ColumnMappings.Add("PurNo", "PurNo")
            tableMapping.ColumnMappings.Add("InvNo", "InvNo")
            tableMapping.ColumnMappings.Add("Dated", "Dated")
            tableMapping.ColumnMappings.Add("AccountName", "AccountName")
            tableMapping.ColumnMappings.Add("Company", "Company")
            tableMapping.ColumnMappings.Add("ProductName", "ProductName")
            tableMapping.ColumnMappings.Add("BatchNo1", "BatchNo1")
            tableMapping.ColumnMappings.Add("BatchNo2", "BatchNo2")
            tableMapping.ColumnMappings.Add("Exp", "Exp")
            tableMapping.ColumnMappings.Add("Mrp", "Mrp")
            tableMapping.ColumnMappings.Add("Rate", "Rate")
            tableMapping.ColumnMappings.Add("Qty", "Qty")
            tableMapping.ColumnMappings.Add("Free", "Free")
            tableMapping.ColumnMappings.Add("Plus", "Plus")
            tableMapping.ColumnMappings.Add("Size1", "Size1")
            tableMapping.ColumnMappings.Add("Size2", "Size2")
            tableMapping.ColumnMappings.Add("CBPack", "CBPack")
            tableMapping.ColumnMappings.Add("CB", "CB")
            tableMapping.ColumnMappings.Add("Rpl", "Rpl")
            tableMapping.ColumnMappings.Add("Bonus1", "Bonus1")
            tableMapping.ColumnMappings.Add("Bonus2", "Bonus2")
            tableMapping.ColumnMappings.Add("SchemeDisc", "SchemeDisc")
            tableMapping.ColumnMappings.Add("Amount", "Amount")
            tableMapping.ColumnMappings.Add("Godown", "Godown")
            tableMapping.ColumnMappings.Add("Cst", "Cst")
            tableMapping.ColumnMappings.Add("CstOn", "CstOn")
            tableMapping.ColumnMappings.Add("Expr1027", "Expr1027")
            tableMapping.ColumnMappings.Add("Surcharge", "Surcharge")
            tableMapping.ColumnMappings.Add("SurchargeOn", "SurchargeOn")
            tableMapping.ColumnMappings.Add("Expr1030", "Expr1030")
            tableMapping.ColumnMappings.Add("Exice", "Exice")
            tableMapping.ColumnMappings.Add("ExiceOn", "ExiceOn")
            tableMapping.ColumnMappings.Add("Expr1033", "Expr1033")
            tableMapping.ColumnMappings.Add("STax", "STax")
            tableMapping.ColumnMappings.Add("STaxOn", "STaxOn")
            tableMapping.ColumnMappings.Add("STaxValue", "STaxValue")
            tableMapping.ColumnMappings.Add("Vat", "Vat")
            tableMapping.ColumnMappings.Add("Expr1038", "Expr1038")
            tableMapping.ColumnMappings.Add("VatValue", "VatValue")
            tableMapping.ColumnMappings.Add("DiscValue", "DiscValue")
            tableMapping.ColumnMappings.Add("SplDisc", "SplDisc")
            tableMapping.ColumnMappings.Add("SplDiscOn", "SplDiscOn")
            tableMapping.ColumnMappings.Add("SplDiscValue", "SplDiscValue")
            tableMapping.ColumnMappings.Add("VatMark", "VatMark")
            tableMapping.ColumnMappings.Add("Prefix", "Prefix")
            tableMapping.ColumnMappings.Add("PackMark", "PackMark")
            tableMapping.ColumnMappings.Add("NetRate", "NetRate")
            tableMapping.ColumnMappings.Add("NetAmount", "NetAmount")
            tableMapping.ColumnMappings.Add("VatOn1", "VatOn1")
            tableMapping.ColumnMappings.Add("VatValue1", "VatValue1")
            tableMapping.ColumnMappings.Add("VatOn2", "VatOn2")
            tableMapping.ColumnMappings.Add("VatValue2", "VatValue2")
            tableMapping.ColumnMappings.Add("VatOn3", "VatOn3")
            tableMapping.ColumnMappings.Add("VatValue3", "VatValue3")
            tableMapping.ColumnMappings.Add("VatOn4", "VatOn4")
            tableMapping.ColumnMappings.Add("VatValue4", "VatValue4")
            tableMapping.ColumnMappings.Add("VatOn5", "VatOn5")
            tableMapping.ColumnMappings.Add("VatValue5", "VatValue5")
            tableMapping.ColumnMappings.Add("C1", "C1")
            tableMapping.ColumnMappings.Add("C2", "C2")
            tableMapping.ColumnMappings.Add("C3", "C3")
            tableMapping.ColumnMappings.Add("C4", "C4")
            tableMapping.ColumnMappings.Add("C5", "C5")
            tableMapping.ColumnMappings.Add("Disc1", "Disc1")
            tableMapping.ColumnMappings.Add("Disc2", "Disc2")
            tableMapping.ColumnMappings.Add("Disc3", "Disc3")
            tableMapping.ColumnMappings.Add("DiscMark", "DiscMark")
            tableMapping.ColumnMappings.Add("SizeMark", "SizeMark")
            tableMapping.ColumnMappings.Add("SchemePlus", "SchemePlus")
            tableMapping.ColumnMappings.Add("Category", "Category")
            tableMapping.ColumnMappings.Add("HSNCode", "HSNCode")
            tableMapping.ColumnMappings.Add("Commodity", "Commodity")
            tableMapping.ColumnMappings.Add("Cess", "Cess")
            tableMapping.ColumnMappings.Add("CessValue", "CessValue")
            tableMapping.ColumnMappings.Add("CstValue", "CstValue")
            tableMapping.ColumnMappings.Add("SurchargeValue", "SurchargeValue")
            tableMapping.ColumnMappings.Add("ExiceValue", "ExiceValue")
            tableMapping.ColumnMappings.Add("SchemeValue", "SchemeValue")
            tableMapping.ColumnMappings.Add("VatOn", "VatOn")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConnectionString11
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `PurNo`, `InvNo`, `Dated`, `AccountName`, `Company`, `ProductN"& _ 
                "ame`, `BatchNo1`, `BatchNo2`, `Exp`, `Mrp`, `Rate`, `Qty`, `Free`, `Plus`, `Siz"& _ 
                "e1`, `Size2`, `CBPack`, `CB`, `Rpl`, `Bonus1`, `Bonus2`, `SchemeDisc`, `Amount`"& _ 
                ", `Godown`, `Cst`, `CstOn`, `Expr1027`, `Surcharge`, `SurchargeOn`, `Expr1030`,"& _ 
                " `Exice`, `ExiceOn`, `Expr1033`, `STax`, `STaxOn`, `STaxValue`, `Vat`, `Expr103"& _ 
                "8`, `VatValue`, `DiscValue`, `SplDisc`, `SplDiscOn`, `SplDiscValue`, `VatMark`,"& _ 
                " `Prefix`, `PackMark`, `NetRate`, `NetAmount`, `VatOn1`, `VatValue1`, `VatOn2`,"& _ 
                " `VatValue2`, `VatOn3`, `VatValue3`, `VatOn4`, `VatValue4`, `VatOn5`, `VatValue"& _ 
                "5`, `C1`, `C2`, `C3`, `C4`, `C5`, `Disc1`, `Disc2`, `Disc3`, `DiscMark`, `SizeM"& _ 
                "ark`, `SchemePlus`, `Category`, `HSNCode`, `Commodity`, `Cess`, `CessValue`, `C"& _ 
                "stValue`, `SurchargeValue`, `ExiceValue`, `SchemeValue`, `VatOn` FROM `QryPurcha"& _ 
                "seDetails`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet4.QryPurchaseDetailsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet4.QryPurchaseDetailsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet4.QryPurchaseDetailsDataTable = New DataSet4.QryPurchaseDetailsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class QryPurchaseMasterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "QryPurchaseMaster"
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            tableMapping.ColumnMappings.Add("DF", "DF")
            tableMapping.ColumnMappings.Add("Series", "Series")
            tableMapping.ColumnMappings.Add("PackSlipNo", "PackSlipNo")
            tableMapping.ColumnMappings.Add("PurNo", "PurNo")
            tableMapping.ColumnMappings.Add("InvNo", "InvNo")
            tableMapping.ColumnMappings.Add("Dated", "Dated")
            tableMapping.ColumnMappings.Add("RDate", "RDate")
            tableMapping.ColumnMappings.Add("InvMode", "InvMode")
            tableMapping.ColumnMappings.Add("LrNo", "LrNo")
            tableMapping.ColumnMappings.Add("LrDate", "LrDate")
            tableMapping.ColumnMappings.Add("Transport", "Transport")
            tableMapping.ColumnMappings.Add("Cases", "Cases")
            tableMapping.ColumnMappings.Add("AccountNo", "AccountNo")
            tableMapping.ColumnMappings.Add("AccountName", "AccountName")
            tableMapping.ColumnMappings.Add("Address", "Address")
            tableMapping.ColumnMappings.Add("City", "City")
            tableMapping.ColumnMappings.Add("DL", "DL")
            tableMapping.ColumnMappings.Add("TIN", "TIN")
            tableMapping.ColumnMappings.Add("A1", "A1")
            tableMapping.ColumnMappings.Add("A2", "A2")
            tableMapping.ColumnMappings.Add("A3", "A3")
            tableMapping.ColumnMappings.Add("A4", "A4")
            tableMapping.ColumnMappings.Add("A5", "A5")
            tableMapping.ColumnMappings.Add("Items", "Items")
            tableMapping.ColumnMappings.Add("Remarks", "Remarks")
            tableMapping.ColumnMappings.Add("Total", "Total")
            tableMapping.ColumnMappings.Add("CstOnAmt", "CstOnAmt")
            tableMapping.ColumnMappings.Add("CstAmt", "CstAmt")
            tableMapping.ColumnMappings.Add("SurchargeOnAmt", "SurchargeOnAmt")
            tableMapping.ColumnMappings.Add("SurchargeAmt", "SurchargeAmt")
            tableMapping.ColumnMappings.Add("ExiceOnAmt", "ExiceOnAmt")
            tableMapping.ColumnMappings.Add("ExiceAmt", "ExiceAmt")
            tableMapping.ColumnMappings.Add("STaxOnAmt", "STaxOnAmt")
            tableMapping.ColumnMappings.Add("STaxAmt", "STaxAmt")
            tableMapping.ColumnMappings.Add("VatOnAmt", "VatOnAmt")
            tableMapping.ColumnMappings.Add("VatAmt", "VatAmt")
            tableMapping.ColumnMappings.Add("CustomerDisc", "CustomerDisc")
            tableMapping.ColumnMappings.Add("DiscOnAmt", "DiscOnAmt")
            tableMapping.ColumnMappings.Add("DiscAmt", "DiscAmt")
            tableMapping.ColumnMappings.Add("SplDiscOnAmt", "SplDiscOnAmt")
            tableMapping.ColumnMappings.Add("SplDiscAmt", "SplDiscAmt")
            tableMapping.ColumnMappings.Add("LessAny", "LessAny")
            tableMapping.ColumnMappings.Add("LessAmt", "LessAmt")
            tableMapping.ColumnMappings.Add("AddAny", "AddAny")
            tableMapping.ColumnMappings.Add("AddAmt", "AddAmt")
            tableMapping.ColumnMappings.Add("RoundOff", "RoundOff")
            tableMapping.ColumnMappings.Add("PayableAmount", "PayableAmount")
            tableMapping.ColumnMappings.Add("InWords", "InWords")
            tableMapping.ColumnMappings.Add("VatOnAmt1", "VatOnAmt1")
            tableMapping.ColumnMappings.Add("VatAmt1", "VatAmt1")
            tableMapping.ColumnMappings.Add("VatOnAmt2", "VatOnAmt2")
            tableMapping.ColumnMappings.Add("VatAmt2", "VatAmt2")
            tableMapping.ColumnMappings.Add("VatOnAmt3", "VatOnAmt3")
            tableMapping.ColumnMappings.Add("VatAmt3", "VatAmt3")
            tableMapping.ColumnMappings.Add("VatOnAmt4", "VatOnAmt4")
            tableMapping.ColumnMappings.Add("VatAmt4", "VatAmt4")
            tableMapping.ColumnMappings.Add("VatOnAmt5", "VatOnAmt5")
            tableMapping.ColumnMappings.Add("VatAmt5", "VatAmt5")
            tableMapping.ColumnMappings.Add("Prefix", "Prefix")
            tableMapping.ColumnMappings.Add("VatDescription", "VatDescription")
            tableMapping.ColumnMappings.Add("InvCategory", "InvCategory")
            tableMapping.ColumnMappings.Add("Expr1062", "Expr1062")
            tableMapping.ColumnMappings.Add("InvStatus", "InvStatus")
            tableMapping.ColumnMappings.Add("DealerType", "DealerType")
            tableMapping.ColumnMappings.Add("StateCode", "StateCode")
            tableMapping.ColumnMappings.Add("State", "State")
            tableMapping.ColumnMappings.Add("CessOnAmt", "CessOnAmt")
            tableMapping.ColumnMappings.Add("CessAmt", "CessAmt")
            tableMapping.ColumnMappings.Add("SchemeAmt", "SchemeAmt")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConnectionString11
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `DF`, `Series`, `PackSlipNo`, `PurNo`, `InvNo`, `Dated`, `RDate"& _ 
                "`, `InvMode`, `LrNo`, `LrDate`, `Transport`, `Cases`, `AccountNo`, `AccountName"& _ 
                "`, `Address`, `City`, `DL`, `TIN`, `A1`, `A2`, `A3`, `A4`, `A5`, `Items`, `Rema"& _ 
                "rks`, `Total`, `CstOnAmt`, `CstAmt`, `SurchargeOnAmt`, `SurchargeAmt`, `ExiceOn"& _ 
                "Amt`, `ExiceAmt`, `STaxOnAmt`, `STaxAmt`, `VatOnAmt`, `VatAmt`, `CustomerDisc`,"& _ 
                " `DiscOnAmt`, `DiscAmt`, `SplDiscOnAmt`, `SplDiscAmt`, `LessAny`, `LessAmt`, `A"& _ 
                "ddAny`, `AddAmt`, `RoundOff`, `PayableAmount`, `InWords`, `VatOnAmt1`, `VatAmt1"& _ 
                "`, `VatOnAmt2`, `VatAmt2`, `VatOnAmt3`, `VatAmt3`, `VatOnAmt4`, `VatAmt4`, `VatO"& _ 
                "nAmt5`, `VatAmt5`, `Prefix`, `VatDescription`, `InvCategory`, `Expr1062`, `InvS"& _ 
                "tatus`, `DealerType`, `StateCode`, `State`, `CessOnAmt`, `CessAmt`, `SchemeAmt` "& _ 
                "FROM `QryPurchaseMaster`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet4.QryPurchaseMasterDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet4.QryPurchaseMasterDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet4.QryPurchaseMasterDataTable = New DataSet4.QryPurchaseMasterDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class QryReportsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "QryReports"
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            tableMapping.ColumnMappings.Add("SL", "SL")
            tableMapping.ColumnMappings.Add("T1", "T1")
            tableMapping.ColumnMappings.Add("T2", "T2")
            tableMapping.ColumnMappings.Add("T3", "T3")
            tableMapping.ColumnMappings.Add("T4", "T4")
            tableMapping.ColumnMappings.Add("T5", "T5")
            tableMapping.ColumnMappings.Add("T6", "T6")
            tableMapping.ColumnMappings.Add("T7", "T7")
            tableMapping.ColumnMappings.Add("T8", "T8")
            tableMapping.ColumnMappings.Add("T9", "T9")
            tableMapping.ColumnMappings.Add("D1", "D1")
            tableMapping.ColumnMappings.Add("D2", "D2")
            tableMapping.ColumnMappings.Add("D3", "D3")
            tableMapping.ColumnMappings.Add("D4", "D4")
            tableMapping.ColumnMappings.Add("D5", "D5")
            tableMapping.ColumnMappings.Add("C1", "C1")
            tableMapping.ColumnMappings.Add("C2", "C2")
            tableMapping.ColumnMappings.Add("C3", "C3")
            tableMapping.ColumnMappings.Add("C4", "C4")
            tableMapping.ColumnMappings.Add("C5", "C5")
            tableMapping.ColumnMappings.Add("C6", "C6")
            tableMapping.ColumnMappings.Add("C7", "C7")
            tableMapping.ColumnMappings.Add("C8", "C8")
            tableMapping.ColumnMappings.Add("C9", "C9")
            tableMapping.ColumnMappings.Add("N1", "N1")
            tableMapping.ColumnMappings.Add("N2", "N2")
            tableMapping.ColumnMappings.Add("N3", "N3")
            tableMapping.ColumnMappings.Add("N4", "N4")
            tableMapping.ColumnMappings.Add("N5", "N5")
            tableMapping.ColumnMappings.Add("P1", "P1")
            tableMapping.ColumnMappings.Add("P2", "P2")
            tableMapping.ColumnMappings.Add("P3", "P3")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConnectionString11
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `SL`, `T1`, `T2`, `T3`, `T4`, `T5`, `T6`, `T7`, `T8`, `T9`, `D1"& _ 
                "`, `D2`, `D3`, `D4`, `D5`, `C1`, `C2`, `C3`, `C4`, `C5`, `C6`, `C7`, `C8`, `C9`"& _ 
                ", `N1`, `N2`, `N3`, `N4`, `N5`, `P1`, `P2`, `P3` FROM `QryReports`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet4.QryReportsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet4.QryReportsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet4.QryReportsDataTable = New DataSet4.QryReportsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
