Namespace DataSet1TableAdapters
    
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
    Public Class QryMarks1TableAdapter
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
            tableMapping.DataSetTable = "QryMarks1"
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConnectionString7
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId` FROM `QryMarks1`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet1.QryMarks1DataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet1.QryMarks1DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet1.QryMarks1DataTable = New DataSet1.QryMarks1DataTable()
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
    Public Class QryMarks2TableAdapter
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
            tableMapping.DataSetTable = "QryMarks2"
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            tableMapping.ColumnMappings.Add("AdmNo", "AdmNo")
            tableMapping.ColumnMappings.Add("Name2", "Name2")
            tableMapping.ColumnMappings.Add("Class2", "Class2")
            tableMapping.ColumnMappings.Add("Sec2", "Sec2")
            tableMapping.ColumnMappings.Add("Roll2", "Roll2")
            tableMapping.ColumnMappings.Add("RH1", "RH1")
            tableMapping.ColumnMappings.Add("RH2", "RH2")
            tableMapping.ColumnMappings.Add("RH3", "RH3")
            tableMapping.ColumnMappings.Add("RH4", "RH4")
            tableMapping.ColumnMappings.Add("RH5", "RH5")
            tableMapping.ColumnMappings.Add("RH6", "RH6")
            tableMapping.ColumnMappings.Add("RH7", "RH7")
            tableMapping.ColumnMappings.Add("RH8", "RH8")
            tableMapping.ColumnMappings.Add("RH9", "RH9")
            tableMapping.ColumnMappings.Add("RH10", "RH10")
            tableMapping.ColumnMappings.Add("RH11", "RH11")
            tableMapping.ColumnMappings.Add("RH12", "RH12")
            tableMapping.ColumnMappings.Add("RH13", "RH13")
            tableMapping.ColumnMappings.Add("RH14", "RH14")
            tableMapping.ColumnMappings.Add("RH15", "RH15")
            tableMapping.ColumnMappings.Add("1R1", "1R1")
            tableMapping.ColumnMappings.Add("1R2", "1R2")
            tableMapping.ColumnMappings.Add("1R3", "1R3")
            tableMapping.ColumnMappings.Add("1R4", "1R4")
            tableMapping.ColumnMappings.Add("1R5", "1R5")
            tableMapping.ColumnMappings.Add("1R6", "1R6")
            tableMapping.ColumnMappings.Add("1R7", "1R7")
            tableMapping.ColumnMappings.Add("1R8", "1R8")
            tableMapping.ColumnMappings.Add("1R9", "1R9")
            tableMapping.ColumnMappings.Add("1R10", "1R10")
            tableMapping.ColumnMappings.Add("1R11", "1R11")
            tableMapping.ColumnMappings.Add("1R12", "1R12")
            tableMapping.ColumnMappings.Add("1R13", "1R13")
            tableMapping.ColumnMappings.Add("1R14", "1R14")
            tableMapping.ColumnMappings.Add("1R15", "1R15")
            tableMapping.ColumnMappings.Add("2R1", "2R1")
            tableMapping.ColumnMappings.Add("2R2", "2R2")
            tableMapping.ColumnMappings.Add("2R3", "2R3")
            tableMapping.ColumnMappings.Add("2R4", "2R4")
            tableMapping.ColumnMappings.Add("2R5", "2R5")
            tableMapping.ColumnMappings.Add("2R6", "2R6")
            tableMapping.ColumnMappings.Add("2R7", "2R7")
            tableMapping.ColumnMappings.Add("2R8", "2R8")
            tableMapping.ColumnMappings.Add("2R9", "2R9")
            tableMapping.ColumnMappings.Add("2R10", "2R10")
            tableMapping.ColumnMappings.Add("2R11", "2R11")
            tableMapping.ColumnMappings.Add("2R12", "2R12")
            tableMapping.ColumnMappings.Add("2R13", "2R13")
            tableMapping.ColumnMappings.Add("2R14", "2R14")
            tableMapping.ColumnMappings.Add("2R15", "2R15")
            tableMapping.ColumnMappings.Add("Rank1", "Rank1")
            tableMapping.ColumnMappings.Add("Rank2", "Rank2")
            tableMapping.ColumnMappings.Add("Rank3", "Rank3")
            tableMapping.ColumnMappings.Add("Rank4", "Rank4")
            tableMapping.ColumnMappings.Add("Rank5", "Rank5")
            tableMapping.ColumnMappings.Add("Rank6", "Rank6")
            tableMapping.ColumnMappings.Add("Rank7", "Rank7")
            tableMapping.ColumnMappings.Add("Rank8", "Rank8")
            tableMapping.ColumnMappings.Add("Rank9", "Rank9")
            tableMapping.ColumnMappings.Add("Rank10", "Rank10")
            tableMapping.ColumnMappings.Add("Rank11", "Rank11")
            tableMapping.ColumnMappings.Add("Rank12", "Rank12")
            tableMapping.ColumnMappings.Add("Rank13", "Rank13")
            tableMapping.ColumnMappings.Add("Rank14", "Rank14")
            tableMapping.ColumnMappings.Add("Rank15", "Rank15")
            tableMapping.ColumnMappings.Add("1G1", "1G1")
            tableMapping.ColumnMappings.Add("1G2", "1G2")
            tableMapping.ColumnMappings.Add("1G3", "1G3")
            tableMapping.ColumnMappings.Add("1G4", "1G4")
            tableMapping.ColumnMappings.Add("1G5", "1G5")
            tableMapping.ColumnMappings.Add("1G6", "1G6")
            tableMapping.ColumnMappings.Add("1G7", "1G7")
            tableMapping.ColumnMappings.Add("1G8", "1G8")
            tableMapping.ColumnMappings.Add("1G9", "1G9")
            tableMapping.ColumnMappings.Add("1G10", "1G10")
            tableMapping.ColumnMappings.Add("1G11", "1G11")
            tableMapping.ColumnMappings.Add("1G12", "1G12")
            tableMapping.ColumnMappings.Add("1G13", "1G13")
            tableMapping.ColumnMappings.Add("1G14", "1G14")
            tableMapping.ColumnMappings.Add("1G15", "1G15")
            tableMapping.ColumnMappings.Add("2G1", "2G1")
            tableMapping.ColumnMappings.Add("2G2", "2G2")
            tableMapping.ColumnMappings.Add("2G3", "2G3")
            tableMapping.ColumnMappings.Add("2G4", "2G4")
            tableMapping.ColumnMappings.Add("2G5", "2G5")
            tableMapping.ColumnMappings.Add("2G6", "2G6")
            tableMapping.ColumnMappings.Add("2G7", "2G7")
            tableMapping.ColumnMappings.Add("2G8", "2G8")
            tableMapping.ColumnMappings.Add("2G9", "2G9")
            tableMapping.ColumnMappings.Add("2G10", "2G10")
            tableMapping.ColumnMappings.Add("2G11", "2G11")
            tableMapping.ColumnMappings.Add("2G12", "2G12")
            tableMapping.ColumnMappings.Add("2G13", "2G13")
            tableMapping.ColumnMappings.Add("2G14", "2G14")
            tableMapping.ColumnMappings.Add("2G15", "2G15")
            tableMapping.ColumnMappings.Add("G1", "G1")
            tableMapping.ColumnMappings.Add("G2", "G2")
            tableMapping.ColumnMappings.Add("G3", "G3")
            tableMapping.ColumnMappings.Add("G4", "G4")
            tableMapping.ColumnMappings.Add("G5", "G5")
            tableMapping.ColumnMappings.Add("G6", "G6")
            tableMapping.ColumnMappings.Add("G7", "G7")
            tableMapping.ColumnMappings.Add("G8", "G8")
            tableMapping.ColumnMappings.Add("G9", "G9")
            tableMapping.ColumnMappings.Add("G10", "G10")
            tableMapping.ColumnMappings.Add("G11", "G11")
            tableMapping.ColumnMappings.Add("G12", "G12")
            tableMapping.ColumnMappings.Add("G13", "G13")
            tableMapping.ColumnMappings.Add("G14", "G14")
            tableMapping.ColumnMappings.Add("G15", "G15")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConnectionString7
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `AdmNo`, `Name2`, `Class2`, `Sec2`, `Roll2`, `RH1`, `RH2`, `RH3`," & _ 
                " `RH4`, `RH5`, `RH6`, `RH7`, `RH8`, `RH9`, `RH10`, `RH11`, `RH12`, `RH13`, `RH1"& _ 
                "4`, `RH15`, `1R1`, `1R2`, `1R3`, `1R4`, `1R5`, `1R6`, `1R7`, `1R8`, `1R9`, `1R10"& _ 
                "`, `1R11`, `1R12`, `1R13`, `1R14`, `1R15`, `2R1`, `2R2`, `2R3`, `2R4`, `2R5`, `2"& _ 
                "R6`, `2R7`, `2R8`, `2R9`, `2R10`, `2R11`, `2R12`, `2R13`, `2R14`, `2R15`, `Rank1"& _ 
                "`, `Rank2`, `Rank3`, `Rank4`, `Rank5`, `Rank6`, `Rank7`, `Rank8`, `Rank9`, `Rank"& _ 
                "10`, `Rank11`, `Rank12`, `Rank13`, `Rank14`, `Rank15`, `1G1`, `1G2`, `1G3`, `1G4"& _ 
                "`, `1G5`, `1G6`, `1G7`, `1G8`, `1G9`, `1G10`, `1G11`, `1G12`, `1G13`, `1G14`, `1"& _ 
                "G15`, `2G1`, `2G2`, `2G3`, `2G4`, `2G5`, `2G6`, `2G7`, `2G8`, `2G9`, `2G10`, `2G"& _ 
                "11`, `2G12`, `2G13`, `2G14`, `2G15`, `G1`, `G2`, `G3`, `G4`, `G5`, `G6`, `G7`, `"& _ 
                "G8`, `G9`, `G10`, `G11`, `G12`, `G13`, `G14`, `G15` FROM `QryMarks2`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet1.QryMarks2DataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet1.QryMarks2DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet1.QryMarks2DataTable = New DataSet1.QryMarks2DataTable()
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
    Public Class QryFeeCollectionTableAdapter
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
            tableMapping.DataSetTable = "QryFeeCollection"
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            tableMapping.ColumnMappings.Add("UIdNew", "UIdNew")
            tableMapping.ColumnMappings.Add("UNameNew", "UNameNew")
            tableMapping.ColumnMappings.Add("UIdUpdate", "UIdUpdate")
            tableMapping.ColumnMappings.Add("UNameUpdate", "UNameUpdate")
            tableMapping.ColumnMappings.Add("UIdDelete", "UIdDelete")
            tableMapping.ColumnMappings.Add("UNameDelete", "UNameDelete")
            tableMapping.ColumnMappings.Add("EntryNo", "EntryNo")
            tableMapping.ColumnMappings.Add("Sl1", "Sl1")
            tableMapping.ColumnMappings.Add("Sl2", "Sl2")
            tableMapping.ColumnMappings.Add("Dated", "Dated")
            tableMapping.ColumnMappings.Add("AdmNo", "AdmNo")
            tableMapping.ColumnMappings.Add("Name", "Name")
            tableMapping.ColumnMappings.Add("Father", "Father")
            tableMapping.ColumnMappings.Add("Class1", "Class1")
            tableMapping.ColumnMappings.Add("Section1", "Section1")
            tableMapping.ColumnMappings.Add("RollNo", "RollNo")
            tableMapping.ColumnMappings.Add("Category", "Category")
            tableMapping.ColumnMappings.Add("M1", "M1")
            tableMapping.ColumnMappings.Add("M2", "M2")
            tableMapping.ColumnMappings.Add("M3", "M3")
            tableMapping.ColumnMappings.Add("Prev", "Prev")
            tableMapping.ColumnMappings.Add("Ann", "Ann")
            tableMapping.ColumnMappings.Add("M4", "M4")
            tableMapping.ColumnMappings.Add("Exa1", "Exa1")
            tableMapping.ColumnMappings.Add("Exa2", "Exa2")
            tableMapping.ColumnMappings.Add("Exa3", "Exa3")
            tableMapping.ColumnMappings.Add("Against", "Against")
            tableMapping.ColumnMappings.Add("FHead01", "FHead01")
            tableMapping.ColumnMappings.Add("FHead02", "FHead02")
            tableMapping.ColumnMappings.Add("FHead03", "FHead03")
            tableMapping.ColumnMappings.Add("FHead04", "FHead04")
            tableMapping.ColumnMappings.Add("FHead05", "FHead05")
            tableMapping.ColumnMappings.Add("FHead06", "FHead06")
            tableMapping.ColumnMappings.Add("FHead07", "FHead07")
            tableMapping.ColumnMappings.Add("FHead08", "FHead08")
            tableMapping.ColumnMappings.Add("FHead09", "FHead09")
            tableMapping.ColumnMappings.Add("FHead10", "FHead10")
            tableMapping.ColumnMappings.Add("FHead11", "FHead11")
            tableMapping.ColumnMappings.Add("FHead12", "FHead12")
            tableMapping.ColumnMappings.Add("FHead13", "FHead13")
            tableMapping.ColumnMappings.Add("FHead14", "FHead14")
            tableMapping.ColumnMappings.Add("FHead15", "FHead15")
            tableMapping.ColumnMappings.Add("FHead16", "FHead16")
            tableMapping.ColumnMappings.Add("FHead17", "FHead17")
            tableMapping.ColumnMappings.Add("FHead18", "FHead18")
            tableMapping.ColumnMappings.Add("FHead19", "FHead19")
            tableMapping.ColumnMappings.Add("FHead20", "FHead20")
            tableMapping.ColumnMappings.Add("FHead21", "FHead21")
            tableMapping.ColumnMappings.Add("FHead22", "FHead22")
            tableMapping.ColumnMappings.Add("FHead23", "FHead23")
            tableMapping.ColumnMappings.Add("FHead24", "FHead24")
            tableMapping.ColumnMappings.Add("FHead25", "FHead25")
            tableMapping.ColumnMappings.Add("FHead26", "FHead26")
            tableMapping.ColumnMappings.Add("FHead27", "FHead27")
            tableMapping.ColumnMappings.Add("FHead28", "FHead28")
            tableMapping.ColumnMappings.Add("FHead29", "FHead29")
            tableMapping.ColumnMappings.Add("FHead30", "FHead30")
            tableMapping.ColumnMappings.Add("Total", "Total")
            tableMapping.ColumnMappings.Add("Paid", "Paid")
            tableMapping.ColumnMappings.Add("Dues", "Dues")
            tableMapping.ColumnMappings.Add("InWords", "InWords")
            tableMapping.ColumnMappings.Add("Remarks", "Remarks")
            tableMapping.ColumnMappings.Add("BackPay", "BackPay")
            tableMapping.ColumnMappings.Add("Print", "Print")
            tableMapping.ColumnMappings.Add("Heading01", "Heading01")
            tableMapping.ColumnMappings.Add("Heading02", "Heading02")
            tableMapping.ColumnMappings.Add("Heading03", "Heading03")
            tableMapping.ColumnMappings.Add("Heading04", "Heading04")
            tableMapping.ColumnMappings.Add("Heading05", "Heading05")
            tableMapping.ColumnMappings.Add("Heading06", "Heading06")
            tableMapping.ColumnMappings.Add("Heading07", "Heading07")
            tableMapping.ColumnMappings.Add("Heading08", "Heading08")
            tableMapping.ColumnMappings.Add("Heading09", "Heading09")
            tableMapping.ColumnMappings.Add("Heading10", "Heading10")
            tableMapping.ColumnMappings.Add("Heading11", "Heading11")
            tableMapping.ColumnMappings.Add("Heading12", "Heading12")
            tableMapping.ColumnMappings.Add("Heading13", "Heading13")
            tableMapping.ColumnMappings.Add("Heading14", "Heading14")
            tableMapping.ColumnMappings.Add("Heading15", "Heading15")
            tableMapping.ColumnMappings.Add("Heading16", "Heading16")
            tableMapping.ColumnMappings.Add("Heading17", "Heading17")
            tableMapping.ColumnMappings.Add("Heading18", "Heading18")
            tableMapping.ColumnMappings.Add("Heading19", "Heading19")
            tableMapping.ColumnMappings.Add("Heading20", "Heading20")
            tableMapping.ColumnMappings.Add("Heading21", "Heading21")
            tableMapping.ColumnMappings.Add("Heading22", "Heading22")
            tableMapping.ColumnMappings.Add("Heading23", "Heading23")
            tableMapping.ColumnMappings.Add("Heading24", "Heading24")
            tableMapping.ColumnMappings.Add("Heading25", "Heading25")
            tableMapping.ColumnMappings.Add("Heading26", "Heading26")
            tableMapping.ColumnMappings.Add("Heading27", "Heading27")
            tableMapping.ColumnMappings.Add("Heading28", "Heading28")
            tableMapping.ColumnMappings.Add("Heading29", "Heading29")
            tableMapping.ColumnMappings.Add("Heading30", "Heading30")
            tableMapping.ColumnMappings.Add("AdmissionStatus", "AdmissionStatus")
            tableMapping.ColumnMappings.Add("DeleteMode", "DeleteMode")
            tableMapping.ColumnMappings.Add("DateTime1", "DateTime1")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConnectionString7
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `UIdNew`, `UNameNew`, `UIdUpdate`, `UNameUpdate`, `UIdDelete`, `U"& _ 
                "NameDelete`, `EntryNo`, `Sl1`, `Sl2`, `Dated`, `AdmNo`, `Name`, `Father`, `Class"& _ 
                "1`, `Section1`, `RollNo`, `Category`, `M1`, `M2`, `M3`, `Prev`, `Ann`, `M4`, `Ex"& _ 
                "a1`, `Exa2`, `Exa3`, `Against`, `FHead01`, `FHead02`, `FHead03`, `FHead04`, `FHe"& _ 
                "ad05`, `FHead06`, `FHead07`, `FHead08`, `FHead09`, `FHead10`, `FHead11`, `FHead1"& _ 
                "2`, `FHead13`, `FHead14`, `FHead15`, `FHead16`, `FHead17`, `FHead18`, `FHead19`,"& _ 
                " `FHead20`, `FHead21`, `FHead22`, `FHead23`, `FHead24`, `FHead25`, `FHead26`, `F"& _ 
                "Head27`, `FHead28`, `FHead29`, `FHead30`, `Total`, `Paid`, `Dues`, `InWords`, `R"& _ 
                "emarks`, `BackPay`, `Print`, `Heading01`, `Heading02`, `Heading03`, `Heading04`,"& _ 
                " `Heading05`, `Heading06`, `Heading07`, `Heading08`, `Heading09`, `Heading10`, `"& _ 
                "Heading11`, `Heading12`, `Heading13`, `Heading14`, `Heading15`, `Heading16`, `He"& _ 
                "ading17`, `Heading18`, `Heading19`, `Heading20`, `Heading21`, `Heading22`, `Headi"& _ 
                "ng23`, `Heading24`, `Heading25`, `Heading26`, `Heading27`, `Heading28`, `Heading"& _ 
                "29`, `Heading30`, `AdmissionStatus`, `DeleteMode`, `DateTime1` FROM `QryFeeColle"& _ 
                "ction`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet1.QryFeeCollectionDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet1.QryFeeCollectionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet1.QryFeeCollectionDataTable = New DataSet1.QryFeeCollectionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
