Option Strict Off
Option Explicit On

Partial Public Class DataSet4
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryProductMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Highlight() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.HighlightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Highlight' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.HighlightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GST() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.GSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GST' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.GSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HSNCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.HSNCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HSNCode' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.HSNCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Commodity() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.CommodityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Commodity' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.CommodityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cess() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.CessColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cess' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.CessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesVAT() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.SalesVATColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesVAT' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.SalesVATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurchaseVAT() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.PurchaseVATColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseVAT' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.PurchaseVATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinQty() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.MinQtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinQty' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.MinQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxQty() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.MaxQtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxQty' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.MaxQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AllowInInv() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.AllowInInvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AllowInInv' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.AllowInInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OpeningDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.OpeningDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OpeningDate' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.OpeningDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeleteMode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.DeleteModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeleteMode' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.DeleteModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateTime1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.DateTime1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime1' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.DateTime1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CQty() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.CQtyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CQty' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.CQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.CValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CValue' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.CValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShortList() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryProductMaster.ShortListColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShortList' in table 'QryProductMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryProductMaster.ShortListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFirmIdNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.FirmIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFirmIdNull()
            Me(Me.tableQryProductMaster.FirmIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUIdNewNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.UIdNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUIdNewNull()
            Me(Me.tableQryProductMaster.UIdNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUNameNewNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.UNameNewColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUNameNewNull()
            Me(Me.tableQryProductMaster.UNameNewColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUIdUpdateNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.UIdUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUIdUpdateNull()
            Me(Me.tableQryProductMaster.UIdUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUNameUpdateNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.UNameUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUNameUpdateNull()
            Me(Me.tableQryProductMaster.UNameUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUIdDeleteNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.UIdDeleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUIdDeleteNull()
            Me(Me.tableQryProductMaster.UIdDeleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUNameDeleteNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.UNameDeleteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUNameDeleteNull()
            Me(Me.tableQryProductMaster.UNameDeleteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.CategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNull()
            Me(Me.tableQryProductMaster.CategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrouppNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.GrouppColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrouppNull()
            Me(Me.tableQryProductMaster.GrouppColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductIdNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.ProductIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductIdNull()
            Me(Me.tableQryProductMaster.ProductIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductCodeNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.ProductCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductCodeNull()
            Me(Me.tableQryProductMaster.ProductCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductNameNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.ProductNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductNameNull()
            Me(Me.tableQryProductMaster.ProductNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.CompanyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyNull()
            Me(Me.tableQryProductMaster.CompanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompositionNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.CompositionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompositionNull()
            Me(Me.tableQryProductMaster.CompositionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.UnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitNull()
            Me(Me.tableQryProductMaster.UnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPackingNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.PackingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPackingNull()
            Me(Me.tableQryProductMaster.PackingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiscAllowNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.DiscAllowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiscAllowNull()
            Me(Me.tableQryProductMaster.DiscAllowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableQryProductMaster.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinMarzineNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.MinMarzineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinMarzineNull()
            Me(Me.tableQryProductMaster.MinMarzineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRackNoNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.RackNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRackNoNull()
            Me(Me.tableQryProductMaster.RackNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCBPackNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.CBPackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCBPackNull()
            Me(Me.tableQryProductMaster.CBPackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHighlightNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.HighlightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHighlightNull()
            Me(Me.tableQryProductMaster.HighlightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.GSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTNull()
            Me(Me.tableQryProductMaster.GSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHSNCodeNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.HSNCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHSNCodeNull()
            Me(Me.tableQryProductMaster.HSNCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommodityNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.CommodityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommodityNull()
            Me(Me.tableQryProductMaster.CommodityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCessNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.CessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCessNull()
            Me(Me.tableQryProductMaster.CessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesVATNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.SalesVATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesVATNull()
            Me(Me.tableQryProductMaster.SalesVATColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurchaseVATNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.PurchaseVATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurchaseVATNull()
            Me(Me.tableQryProductMaster.PurchaseVATColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinQtyNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.MinQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinQtyNull()
            Me(Me.tableQryProductMaster.MinQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxQtyNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.MaxQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxQtyNull()
            Me(Me.tableQryProductMaster.MaxQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAllowInInvNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.AllowInInvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAllowInInvNull()
            Me(Me.tableQryProductMaster.AllowInInvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOpeningDateNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.OpeningDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOpeningDateNull()
            Me(Me.tableQryProductMaster.OpeningDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeleteModeNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.DeleteModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeleteModeNull()
            Me(Me.tableQryProductMaster.DeleteModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateTime1Null() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.DateTime1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateTime1Null()
            Me(Me.tableQryProductMaster.DateTime1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCQtyNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.CQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCQtyNull()
            Me(Me.tableQryProductMaster.CQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCValueNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.CValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCValueNull()
            Me(Me.tableQryProductMaster.CValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShortListNull() As Boolean
            Return Me.IsNull(Me.tableQryProductMaster.ShortListColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShortListNull()
            Me(Me.tableQryProductMaster.ShortListColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QryPurchaseDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableQryPurchaseDetails As QryPurchaseDetailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQryPurchaseDetails = CType(Me.Table,QryPurchaseDetailsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FirmId() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.FirmIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirmId' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.FirmIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.PurNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurNo' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.PurNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InvNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.InvNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvNo' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.InvNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.DatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dated' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.DatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQryPurchaseDetails.AccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName' in table 'QryPurchaseDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQryPurchaseDetails.AccountNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
