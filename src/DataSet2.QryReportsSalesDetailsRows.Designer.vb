Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryReportsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC4Null()
            Me(Me.tableQryReports.C4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC5Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.C5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC5Null()
            Me(Me.tableQryReports.C5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC6Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.C6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC6Null()
            Me(Me.tableQryReports.C6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC7Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.C7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC7Null()
            Me(Me.tableQryReports.C7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC8Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.C8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC8Null()
            Me(Me.tableQryReports.C8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC9Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.C9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC9Null()
            Me(Me.tableQryReports.C9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN1Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.N1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN1Null()
            Me(Me.tableQryReports.N1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN2Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.N2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN2Null()
            Me(Me.tableQryReports.N2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN3Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.N3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN3Null()
            Me(Me.tableQryReports.N3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN4Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.N4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN4Null()
            Me(Me.tableQryReports.N4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN5Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.N5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN5Null()
            Me(Me.tableQryReports.N5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP1Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.P1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP1Null()
            Me(Me.tableQryReports.P1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP2Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.P2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP2Null()
            Me(Me.tableQryReports.P2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsP3Null() As Boolean
            Return Me.IsNull(Me.tableQryReports.P3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetP3Null()
            Me(Me.tableQryReports.P3Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QrySalesDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableQrySalesDetails As QrySalesDetailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQrySalesDetails = CType(Me.Table,QrySalesDetailsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.InvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.InvNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.DatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.AccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNo' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.AccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.AccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.AccountNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sl' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Groupp() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.GrouppColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Groupp' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.GrouppColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Company() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Company' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Composition() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CompositionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Composition' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CompositionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Unit() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property City() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'City' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Station() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.StationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Station' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.StationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesMan() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SalesManColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesMan' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SalesManColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.ProductNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductName' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.ProductNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchNo1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.BatchNo1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchNo1' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.BatchNo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BatchNo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.BatchNo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchNo2' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.BatchNo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exp() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.ExpColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exp' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.ExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mrp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.MrpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mrp' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.MrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.RateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rate' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.RateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Free() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.FreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Free' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.FreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plus() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.PlusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Plus' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.PlusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Size1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Size1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size1' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Size1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Size2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Size2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size2' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Size2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RackNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.RackNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RackNo' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.RackNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CBPack() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CBPackColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CBPack' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CBPackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CB() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CB' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Highlight() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.HighlightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Highlight' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.HighlightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rpl() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.RplColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rpl' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.RplColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bonus1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Bonus1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bonus1' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Bonus1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bonus2() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.Bonus2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bonus2' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.Bonus2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SchemeDisc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SchemeDiscColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchemeDisc' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SchemeDiscColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Godown() As String
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.GodownColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Godown' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.GodownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cst() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.CstColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cst' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.CstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Surcharge() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.SurchargeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Surcharge' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.SurchargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQrySalesDetails.ExiceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exice' in table 'QrySalesDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQrySalesDetails.ExiceColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
