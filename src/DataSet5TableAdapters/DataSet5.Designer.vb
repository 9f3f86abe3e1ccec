Namespace DataSet5TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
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
            tableMapping.ColumnMappings.Add("VatOn", "VatOn")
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
            tableMapping.ColumnMappings.Add("Cess2", "Cess2")
            tableMapping.ColumnMappings.Add("Cess2On", "Cess2On")
            tableMapping.ColumnMappings.Add("Cess2Value", "Cess2Value")
            tableMapping.ColumnMappings.Add("Packing", "Packing")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.VeldeTra.My.MySettings.Default.ConnectionString11
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `PurNo`, `InvNo`, `Dated`, `AccountName`, `Company`, `ProductName"& _ 
                "`, `BatchNo1`, `BatchNo2`, `Exp`, `Mrp`, `Rate`, `Qty`, `Free`, `Plus`, `Size1`, "& _ 
                "`Size2`, `CBPack`, `CB`, `Rpl`, `Bonus1`, `Bonus2`, `SchemeDisc`, `Amount`, `God"& _ 
                "own`, `Cst`, `CstOn`, `Expr1027`, `Surcharge`, `SurchargeOn`, `Expr1030`, `Exice"& _ 
                "`, `ExiceOn`, `Expr1033`, `STax`, `STaxOn`, `STaxValue`, `Vat`, `VatOn`, `VatVal"& _ 
                "ue`, `DiscValue`, `SplDisc`, `SplDiscOn`, `SplDiscValue`, `VatMark`, `Prefix`, `"& _ 
                "PackMark`, `NetRate`, `NetAmount`, `VatOn1`, `VatValue1`, `VatOn2`, `VatValue2`,"& _ 
                " `VatOn3`, `VatValue3`, `VatOn4`, `VatValue4`, `VatOn5`, `VatValue5`, `C1`, `C2`,"& _ 
                " `C3`, `C4`, `C5`, `Disc1`, `Disc2`, `Disc3`, `DiscMark`, `SizeMark`, `SchemePlu"& _ 
                "s`, `Category`, `HSNCode`, `Commodity`, `Cess`, `CessValue`, `CstValue`, `Surcha"& _ 
                "rgeValue`, `ExiceValue`, `SchemeValue`, `Cess2`, `Cess2On`, `Cess2Value`, `Packi"& _ 
                "ng` FROM `QryPurchaseDetails`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet5.QryPurchaseDetailsDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet5.QryPurchaseDetailsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet5.QryPurchaseDetailsDataTable = New DataSet5.QryPurchaseDetailsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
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
            tableMapping.ColumnMappings.Add("Cess2OnAmt", "Cess2OnAmt")
            tableMapping.ColumnMappings.Add("Cess2Amt", "Cess2Amt")
            tableMapping.ColumnMappings.Add("TotalCB", "TotalCB")
            tableMapping.ColumnMappings.Add("TotalQty", "TotalQty")
            tableMapping.ColumnMappings.Add("GST1", "GST1")
            tableMapping.ColumnMappings.Add("GST2", "GST2")
            tableMapping.ColumnMappings.Add("GST3", "GST3")
            tableMapping.ColumnMappings.Add("GST4", "GST4")
            tableMapping.ColumnMappings.Add("GST5", "GST5")
            tableMapping.ColumnMappings.Add("GST6", "GST6")
            tableMapping.ColumnMappings.Add("IGST1", "IGST1")
            tableMapping.ColumnMappings.Add("IGST2", "IGST2")
            tableMapping.ColumnMappings.Add("IGST3", "IGST3")
            tableMapping.ColumnMappings.Add("IGST4", "IGST4")
            tableMapping.ColumnMappings.Add("IGST5", "IGST5")
            tableMapping.ColumnMappings.Add("IGST6", "IGST6")
            tableMapping.ColumnMappings.Add("IGSTTotal", "IGSTTotal")
            tableMapping.ColumnMappings.Add("CGST1", "CGST1")
            tableMapping.ColumnMappings.Add("CGST2", "CGST2")
            tableMapping.ColumnMappings.Add("CGST3", "CGST3")
            tableMapping.ColumnMappings.Add("CGST4", "CGST4")
            tableMapping.ColumnMappings.Add("CGST5", "CGST5")
            tableMapping.ColumnMappings.Add("CGST6", "CGST6")
            tableMapping.ColumnMappings.Add("CGSTTotal", "CGSTTotal")
            tableMapping.ColumnMappings.Add("SGST1", "SGST1")
            tableMapping.ColumnMappings.Add("SGST2", "SGST2")
            tableMapping.ColumnMappings.Add("SGST3", "SGST3")
            tableMapping.ColumnMappings.Add("SGST4", "SGST4")
            tableMapping.ColumnMappings.Add("SGST5", "SGST5")
            tableMapping.ColumnMappings.Add("SGST6", "SGST6")
            tableMapping.ColumnMappings.Add("SGSTTotal", "SGSTTotal")
            tableMapping.ColumnMappings.Add("GSTTotal1", "GSTTotal1")
            tableMapping.ColumnMappings.Add("GSTTotal2", "GSTTotal2")
            tableMapping.ColumnMappings.Add("GSTTotal3", "GSTTotal3")
            tableMapping.ColumnMappings.Add("GSTTotal4", "GSTTotal4")
            tableMapping.ColumnMappings.Add("GSTTotal5", "GSTTotal5")
            tableMapping.ColumnMappings.Add("GSTTotal6", "GSTTotal6")
            tableMapping.ColumnMappings.Add("GSTTotal", "GSTTotal")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.VeldeTra.My.MySettings.Default.ConnectionString11
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `DF`, `Series`, `PackSlipNo`, `PurNo`, `InvNo`, `Dated`, `RDate"& _ 
                "`, `InvMode`, `LrNo`, `LrDate`, `Transport`, `Cases`, `AccountNo`, `AccountName`"& _ 
                ", `Address`, `City`, `DL`, `TIN`, `A1`, `A2`, `A3`, `A4`, `A5`, `Items`, `Remark"& _ 
                "s`, `Total`, `CstOnAmt`, `CstAmt`, `SurchargeOnAmt`, `SurchargeAmt`, `ExiceOnAmt"& _ 
                "`, `ExiceAmt`, `STaxOnAmt`, `STaxAmt`, `VatOnAmt`, `VatAmt`, `CustomerDisc`, `Di"& _ 
                "scOnAmt`, `DiscAmt`, `SplDiscOnAmt`, `SplDiscAmt`, `LessAny`, `LessAmt`, `AddAny"& _ 
                "`, `AddAmt`, `RoundOff`, `PayableAmount`, `InWords`, `VatOnAmt1`, `VatAmt1`, `Va"& _ 
                "tOnAmt2`, `VatAmt2`, `VatOnAmt3`, `VatAmt3`, `VatOnAmt4`, `VatAmt4`, `VatOnAmt5"& _ 
                "`, `VatAmt5`, `Prefix`, `VatDescription`, `InvCategory`, `Expr1062`, `InvStatus`"& _ 
                ", `DealerType`, `StateCode`, `State`, `CessOnAmt`, `CessAmt`, `SchemeAmt`, `Cess2"& _ 
                "OnAmt`, `Cess2Amt`, `TotalCB`, `TotalQty`, `GST1`, `GST2`, `GST3`, `GST4`, `GST5"& _ 
                "`, `GST6`, `IGST1`, `IGST2`, `IGST3`, `IGST4`, `IGST5`, `IGST6`, `IGSTTotal`, `CG"& _ 
                "ST1`, `CGST2`, `CGST3`, `CGST4`, `CGST5`, `CGST6`, `CGSTTotal`, `SGST1`, `SGST2`"& _ 
                ", `SGST3`, `SGST4`, `SGST5`, `SGST6`, `SGSTTotal`, `GSTTotal1`, `GSTTotal2`, `GS"& _ 
                "TTotal3`, `GSTTotal4`, `GSTTotal5`, `GSTTotal6`, `GSTTotal` FROM `QryPurchaseMas"& _ 
                "ter`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet5.QryPurchaseMasterDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet5.QryPurchaseMasterDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet5.QryPurchaseMasterDataTable = New DataSet5.QryPurchaseMasterDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
