Option Strict Off
Option Explicit On

Namespace DataSet5TableAdapters
    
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
    Public Class QrySalesDetailsTableAdapter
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
            tableMapping.DataSetTable = "QrySalesDetails"
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            tableMapping.ColumnMappings.Add("InvNo", "InvNo")
            tableMapping.ColumnMappings.Add("Dated", "Dated")
            tableMapping.ColumnMappings.Add("AccountNo", "AccountNo")
            tableMapping.ColumnMappings.Add("AccountName", "AccountName")
            tableMapping.ColumnMappings.Add("Sl", "Sl")
            tableMapping.ColumnMappings.Add("Groupp", "Groupp")
            tableMapping.ColumnMappings.Add("Company", "Company")
            tableMapping.ColumnMappings.Add("Composition", "Composition")
            tableMapping.ColumnMappings.Add("Unit", "Unit")
            tableMapping.ColumnMappings.Add("City", "City")
            tableMapping.ColumnMappings.Add("Station", "Station")
            tableMapping.ColumnMappings.Add("SalesMan", "SalesMan")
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
            tableMapping.ColumnMappings.Add("RackNo", "RackNo")
            tableMapping.ColumnMappings.Add("CBPack", "CBPack")
            tableMapping.ColumnMappings.Add("CB", "CB")
            tableMapping.ColumnMappings.Add("Highlight", "Highlight")
            tableMapping.ColumnMappings.Add("Rpl", "Rpl")
            tableMapping.ColumnMappings.Add("Bonus1", "Bonus1")
            tableMapping.ColumnMappings.Add("Bonus2", "Bonus2")
            tableMapping.ColumnMappings.Add("SchemeDisc", "SchemeDisc")
            tableMapping.ColumnMappings.Add("Amount", "Amount")
            tableMapping.ColumnMappings.Add("Godown", "Godown")
            tableMapping.ColumnMappings.Add("Cst", "Cst")
            tableMapping.ColumnMappings.Add("Surcharge", "Surcharge")
            tableMapping.ColumnMappings.Add("Exice", "Exice")
            tableMapping.ColumnMappings.Add("SplDisc", "SplDisc")
            tableMapping.ColumnMappings.Add("BatchToPrint", "BatchToPrint")
            tableMapping.ColumnMappings.Add("VatMark", "VatMark")
            tableMapping.ColumnMappings.Add("PackMark", "PackMark")
            tableMapping.ColumnMappings.Add("BatchMark", "BatchMark")
            tableMapping.ColumnMappings.Add("SchemePlus", "SchemePlus")
            tableMapping.ColumnMappings.Add("C1", "C1")
            tableMapping.ColumnMappings.Add("C2", "C2")
            tableMapping.ColumnMappings.Add("C3", "C3")
            tableMapping.ColumnMappings.Add("C4", "C4")
            tableMapping.ColumnMappings.Add("C5", "C5")
            tableMapping.ColumnMappings.Add("DiscMark", "DiscMark")
            tableMapping.ColumnMappings.Add("SizeMark", "SizeMark")
            tableMapping.ColumnMappings.Add("NetRate", "NetRate")
            tableMapping.ColumnMappings.Add("NetAmount", "NetAmount")
            tableMapping.ColumnMappings.Add("Category", "Category")
            tableMapping.ColumnMappings.Add("HSNCode", "HSNCode")
            tableMapping.ColumnMappings.Add("Commodity", "Commodity")
            tableMapping.ColumnMappings.Add("Cess", "Cess")
            tableMapping.ColumnMappings.Add("CessOnValue", "CessOnValue")
            tableMapping.ColumnMappings.Add("CstValue", "CstValue")
            tableMapping.ColumnMappings.Add("SurchargeValue", "SurchargeValue")
            tableMapping.ColumnMappings.Add("ExiceValue", "ExiceValue")
            tableMapping.ColumnMappings.Add("SchemeValue", "SchemeValue")
            tableMapping.ColumnMappings.Add("Packing", "Packing")
            tableMapping.ColumnMappings.Add("Cess2", "Cess2")
            tableMapping.ColumnMappings.Add("Cess2On", "Cess2On")
            tableMapping.ColumnMappings.Add("Cess2Value", "Cess2Value")
            tableMapping.ColumnMappings.Add("V1", "V1")
            tableMapping.ColumnMappings.Add("V2", "V2")
            tableMapping.ColumnMappings.Add("V3", "V3")
            tableMapping.ColumnMappings.Add("V4", "V4")
            tableMapping.ColumnMappings.Add("V5", "V5")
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
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `InvNo`, `Dated`, `AccountNo`, `AccountName`, `Sl`, `Groupp`, `"& _ 
                "Company`, `Composition`, `Unit`, `City`, `Station`, `SalesMan`, `ProductName`, `"& _ 
                "BatchNo1`, `BatchNo2`, `Exp`, `Mrp`, `Rate`, `Qty`, `Free`, `Plus`, `Size1`, `S"& _ 
                "ize2`, `RackNo`, `CBPack`, `CB`, `Highlight`, `Rpl`, `Bonus1`, `Bonus2`, `Scheme"& _ 
                "Disc`, `Amount`, `Godown`, `Cst`, `Surcharge`, `Exice`, `SplDisc`, `BatchToPrint"& _ 
                "`, `VatMark`, `PackMark`, `BatchMark`, `SchemePlus`, `C1`, `C2`, `C3`, `C4`, `C5"& _ 
                "`, `DiscMark`, `SizeMark`, `NetRate`, `NetAmount`, `Category`, `HSNCode`, `Commo"& _ 
                "dity`, `Cess`, `CessOnValue`, `CstValue`, `SurchargeValue`, `ExiceValue`, `Schem"& _ 
                "eValue`, `Packing`, `Cess2`, `Cess2On`, `Cess2Value`, `V1`, `V2`, `V3`, `V4`, `"& _ 
                "V5`, `VatOn` FROM `QrySalesDetails`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet5.QrySalesDetailsDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet5.QrySalesDetailsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet5.QrySalesDetailsDataTable = New DataSet5.QrySalesDetailsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
