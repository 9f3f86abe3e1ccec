Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub QryAccountMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryAccountMasterRowChangeEvent)
    
    Public Delegate Sub QryCashBookRowChangeEventHandler(ByVal sender As Object, ByVal e As QryCashBookRowChangeEvent)
    
    Public Delegate Sub QryCompanyRowChangeEventHandler(ByVal sender As Object, ByVal e As QryCompanyRowChangeEvent)
    
    Public Delegate Sub QryLetterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryLetterRowChangeEvent)
    
    Public Delegate Sub QryOrderDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As QryOrderDetailsRowChangeEvent)
    
    Public Delegate Sub QryOrderMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryOrderMasterRowChangeEvent)
    
    Public Delegate Sub QryPrintingRowChangeEventHandler(ByVal sender As Object, ByVal e As QryPrintingRowChangeEvent)
    
    Public Delegate Sub QryProductMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryProductMasterRowChangeEvent)
    
    Public Delegate Sub QryPurchaseMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryPurchaseMasterRowChangeEvent)
    
    Public Delegate Sub QryReportsRowChangeEventHandler(ByVal sender As Object, ByVal e As QryReportsRowChangeEvent)
    
    Public Delegate Sub QrySalesMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QrySalesMasterRowChangeEvent)
    
    Public Delegate Sub QryStockMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryStockMasterRowChangeEvent)
    
    Public Delegate Sub QryStockStatDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As QryStockStatDetailsRowChangeEvent)
    
    Public Delegate Sub QryStockStatMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryStockStatMasterRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryPurchaseMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QryPurchaseMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryPurchaseMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryPurchaseMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryReportsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QryReportsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryReportsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryReportsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QrySalesMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QrySalesMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QrySalesMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QrySalesMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryStockMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QryStockMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryStockMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryStockMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryStockStatDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QryStockStatDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryStockStatDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryStockStatDetailsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QryStockStatMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QryStockStatMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryStockStatMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryStockStatMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
