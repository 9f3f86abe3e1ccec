' Wraps typed rows of one DataSet in event-argument classes, each pairing a row with the
' DataRowAction that happened to it, and declares a matching handler delegate for each of those
' classes. It also supplies a component that loads the QryAccountMaster table through OleDb. The
' adapter builds its OleDbDataAdapter, OleDbConnection and single SELECT command lazily, each on
' first read of its property, through private Init methods. Building them on demand lets the
' connection, whether taken from application settings or set by the caller, reach the command
' before any query runs. Fill and GetData both point the adapter at that one command and then run
' it. They differ only in whether the caller supplies the target table and whether it is emptied
' first.
Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class QryAccountMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Stores the row and action exactly as passed, with no check, so a Nothing row reaches
        ''' handlers as Nothing. Both values are fixed after construction because Row and Action
        ''' expose only getters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryAccountMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the same row object the event was raised for, not a snapshot. A handler that
        ''' reads or edits it sees and changes the live row inside its table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryAccountMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Tells the handler which DataRowAction value, such as Add, Change or Delete, caused the
        ''' event, so one handler can branch on the kind of change.
        ''' </summary>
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
    Public Class QryCashBookRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the row reference passed to the constructor; it is assigned once and never
        ''' reassigned afterwards.
        ''' </summary>
        Private eventRow As QryCashBookRow
        
        ''' <summary>
        ''' Set once by the constructor and handed back unchanged by Action.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The base EventArgs constructor runs first, then both fields are assigned; neither
        ''' argument is validated, so whatever the caller passes is what handlers receive.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryCashBookRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Gives back the live QryCashBookRow, so changes a handler makes go straight into the
        ''' table that holds it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryCashBookRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The action that triggered the event; for a Delete action the row may already be marked
        ''' deleted, so reading its current values can fail.
        ''' </summary>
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
    Public Class QryCompanyRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Reference to the company row the event concerns; it is never reassigned after
        ''' construction.
        ''' </summary>
        Private eventRow As QryCompanyRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores row and action as given; a Nothing row is accepted and passed on unchanged to
        ''' handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryCompanyRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the stored row reference, not a copy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryCompanyRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Lets the handler tell an added row from a changed or deleted one without inspecting the
        ''' row's RowState.
        ''' </summary>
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
    Public Class QryLetterRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row reference supplied by the constructor; only the Row getter reads it.
        ''' </summary>
        Private eventRow As QryLetterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures both values at construction; nothing in the class can change them later.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryLetterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The live letter row; edits made through it affect the table directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryLetterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The DataRowAction recorded when these arguments were built.
        ''' </summary>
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
    Public Class QryOrderDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the order-detail row the event is about, set once in the constructor.
        ''' </summary>
        Private eventRow As QryOrderDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Same shape as the other argument classes: the base constructor runs, then row and action
        ''' are copied into the two fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryOrderDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the stored order-detail row unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryOrderDetailsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the stored action value.
        ''' </summary>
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
    Public Class QryOrderMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Order-master row reference; read-only to outside code through Row.
        ''' </summary>
        Private eventRow As QryOrderMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' No validation of either argument; a Nothing row is stored as Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryOrderMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Handing back the reference, not a clone, means a handler sees later changes to the row
        ''' as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryOrderMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Action fixed at construction time.
        ''' </summary>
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
    Public Class QryPrintingRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Printing row reference, assigned only in the constructor.
        ''' </summary>
        Private eventRow As QryPrintingRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores row and action in that order; no other member writes the fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryPrintingRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The live row, so reading it after further edits shows the newer values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryPrintingRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The change kind recorded for this event.
        ''' </summary>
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
    Public Class QryProductMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Product-master row reference, set once.
        ''' </summary>
        Private eventRow As QryProductMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Copies both arguments into fields without checking them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryProductMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the stored row reference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryProductMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the stored DataRowAction.
        ''' </summary>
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
    Public Class QryPurchaseDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Purchase-detail row reference kept for handlers.
        ''' </summary>
        Private eventRow As QryPurchaseDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Base constructor first, then the two assignments; no other side effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryPurchaseDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The live purchase-detail row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryPurchaseDetailsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Which change produced this event.
        ''' </summary>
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
    Public Class QryPurchaseMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Purchase-master row reference, fixed after construction.
        ''' </summary>
        Private eventRow As QryPurchaseMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Accepts any row and action, including a Nothing row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryPurchaseMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the row reference itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryPurchaseMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the stored action.
        ''' </summary>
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
        
        ''' <summary>
        ''' Reports row reference captured at construction.
        ''' </summary>
        Private eventRow As QryReportsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both values; a handler cannot replace them because the properties have no
        ''' setters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryReportsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The live reports row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryReportsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The change kind for this event.
        ''' </summary>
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
        
        ''' <summary>
        ''' Sales-master row reference, assigned once.
        ''' </summary>
        Private eventRow As QrySalesMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Copies row and action into the fields with no validation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QrySalesMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the same row object that was passed in.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QrySalesMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the stored DataRowAction.
        ''' </summary>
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
        
        ''' <summary>
        ''' Stock-master row reference held for handlers.
        ''' </summary>
        Private eventRow As QryStockMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Base constructor, then two plain assignments.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryStockMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The live stock-master row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryStockMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Action recorded for the event.
        ''' </summary>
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
        
        ''' <summary>
        ''' Stock-stat detail row reference, never reassigned.
        ''' </summary>
        Private eventRow As QryStockStatDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores row and action as passed, even a Nothing row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryStockStatDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the stored row, not a copy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryStockStatDetailsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the stored action.
        ''' </summary>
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
        
        ''' <summary>
        ''' Stock-stat master row reference, set in the constructor only.
        ''' </summary>
        Private eventRow As QryStockStatMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Same construction as the other argument classes: base call, then both fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QryStockStatMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The live row, so edits go straight to its table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QryStockStatMasterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Which change this event reports.
        ''' </summary>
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
    Public Class QrySalesDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Sales-detail row reference, set once.
        ''' </summary>
        Private eventRow As QrySalesDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Accepts the arguments unchecked and stores them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QrySalesDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the stored sales-detail row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QrySalesDetailsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the stored DataRowAction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler shape for QryAccountMaster row changes. The sender is typed as Object, so a handler
    ''' must cast it to reach whatever raised the event, while e carries the typed row and action.
    ''' </summary>
    Public Delegate Sub QryAccountMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryAccountMasterRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with QryCashBookRowChangeEvent; a method subscribing must take exactly these two
    ''' parameters.
    ''' </summary>
    Public Delegate Sub QryCashBookRowChangeEventHandler(ByVal sender As Object, ByVal e As QryCashBookRowChangeEvent)
    
    Public Delegate Sub QryCompanyRowChangeEventHandler(ByVal sender As Object, ByVal e As QryCompanyRowChangeEvent)
    
    Public Delegate Sub QryLetterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryLetterRowChangeEvent)
    
    ''' <summary>
    ''' Handler shape for order-detail row changes, with e carrying the typed row and action.
    ''' </summary>
    Public Delegate Sub QryOrderDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As QryOrderDetailsRowChangeEvent)
    
    Public Delegate Sub QryOrderMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryOrderMasterRowChangeEvent)
    
    Public Delegate Sub QryPrintingRowChangeEventHandler(ByVal sender As Object, ByVal e As QryPrintingRowChangeEvent)
    
    Public Delegate Sub QryProductMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryProductMasterRowChangeEvent)
    
    Public Delegate Sub QryPurchaseDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As QryPurchaseDetailsRowChangeEvent)
    
    ''' <summary>
    ''' Pairs with QryPurchaseMasterRowChangeEvent; sender is untyped, as with the other delegates
    ''' here.
    ''' </summary>
    Public Delegate Sub QryPurchaseMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryPurchaseMasterRowChangeEvent)
    
    Public Delegate Sub QryReportsRowChangeEventHandler(ByVal sender As Object, ByVal e As QryReportsRowChangeEvent)
    
    Public Delegate Sub QrySalesDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As QrySalesDetailsRowChangeEvent)
    
    Public Delegate Sub QrySalesMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QrySalesMasterRowChangeEvent)
    
    Public Delegate Sub QryStockMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryStockMasterRowChangeEvent)
    
    Public Delegate Sub QryStockStatDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As QryStockStatDetailsRowChangeEvent)
    
    ''' <summary>
    ''' Last of the handler delegates, each pairing Object with one typed argument class above.
    ''' </summary>
    Public Delegate Sub QryStockStatMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As QryStockStatMasterRowChangeEvent)
    
End Class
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
    Public Class QryAccountMasterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created on first read of Adapter. It is declared WithEvents, so methods in this class
        ''' can handle its events with a Handles clause.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Stays Nothing until the Connection getter creates it from settings or the setter
        ''' replaces it.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' One-element array built by InitCommandCollection; index 0 holds the only query, and both
        ''' Fill and GetData depend on it.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' When True, Fill empties the caller's table before loading rows into it.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' Defaults to True, so a new adapter replaces a table's contents on each Fill instead
            ' of loading on top of rows already there.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The first access runs InitAdapter; later accesses reuse that adapter and its
                ' table mapping.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Friend, so other code in the same assembly can replace the connection that every command
        ''' of this adapter uses.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' A connection built here is not opened. DbDataAdapter.Fill opens a closed
                ' connection for the query and closes it again afterwards.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Assigned before CommandCollection is read below. If the collection does not
                ' exist yet, InitCommandCollection reads Me.Connection and so picks up this new
                ' value instead of creating one from settings.
                Me._connection = value
                ' Reading Adapter here can create the adapter. InitAdapter sets no insert, delete
                ' or update command, so these three checks only rebind commands attached to the
                ' adapter elsewhere.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Rebinds every query command to the new connection; with the single command in
                ' the collection, the loop runs once, for i = 0.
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
                ' Built on first read; both the Connection setter and Fill reach the commands only
                ' through this getter.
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
            ' Maps "Table", the name Fill gives the first result set by default, onto the typed
            ' QryAccountMaster table, so the rows land there instead of in a new untyped table.
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "QryAccountMaster"
            ' Each column maps to one of the same name. A column renamed in the query must be
            ' renamed here and in the SELECT text together, or the two no longer line up.
            tableMapping.ColumnMappings.Add("FirmId", "FirmId")
            tableMapping.ColumnMappings.Add("UIdNew", "UIdNew")
            tableMapping.ColumnMappings.Add("UNameNew", "UNameNew")
            tableMapping.ColumnMappings.Add("UIdUpdate", "UIdUpdate")
            tableMapping.ColumnMappings.Add("UNameUpdate", "UNameUpdate")
            tableMapping.ColumnMappings.Add("UIdDelete", "UIdDelete")
            tableMapping.ColumnMappings.Add("UNameDelete", "UNameDelete")
            tableMapping.ColumnMappings.Add("AccountNo", "AccountNo")
            tableMapping.ColumnMappings.Add("AccountCode", "AccountCode")
            tableMapping.ColumnMappings.Add("AccountName", "AccountName")
            tableMapping.ColumnMappings.Add("Prefix", "Prefix")
            tableMapping.ColumnMappings.Add("Type", "Type")
            tableMapping.ColumnMappings.Add("NameToPrint", "NameToPrint")
            tableMapping.ColumnMappings.Add("Proprietor", "Proprietor")
            tableMapping.ColumnMappings.Add("Partner", "Partner")
            tableMapping.ColumnMappings.Add("Groupp", "Groupp")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("BillingOn", "BillingOn")
            tableMapping.ColumnMappings.Add("Station", "Station")
            tableMapping.ColumnMappings.Add("SalesMan", "SalesMan")
            tableMapping.ColumnMappings.Add("CreditAllow", "CreditAllow")
            tableMapping.ColumnMappings.Add("GSTIN", "GSTIN")
            tableMapping.ColumnMappings.Add("DlNo", "DlNo")
            tableMapping.ColumnMappings.Add("TinNo", "TinNo")
            tableMapping.ColumnMappings.Add("Cst", "Cst")
            tableMapping.ColumnMappings.Add("CashDisc", "CashDisc")
            tableMapping.ColumnMappings.Add("CreditDisc", "CreditDisc")
            tableMapping.ColumnMappings.Add("Address1", "Address1")
            tableMapping.ColumnMappings.Add("Address2", "Address2")
            tableMapping.ColumnMappings.Add("City", "City")
            tableMapping.ColumnMappings.Add("Distric", "Distric")
            tableMapping.ColumnMappings.Add("State", "State")
            tableMapping.ColumnMappings.Add("StateCode", "StateCode")
            tableMapping.ColumnMappings.Add("Pincode", "Pincode")
            tableMapping.ColumnMappings.Add("RefrenceBy", "RefrenceBy")
            tableMapping.ColumnMappings.Add("History", "History")
            tableMapping.ColumnMappings.Add("ContactNo1", "ContactNo1")
            tableMapping.ColumnMappings.Add("ContactNo2", "ContactNo2")
            tableMapping.ColumnMappings.Add("ContactNo3", "ContactNo3")
            tableMapping.ColumnMappings.Add("FaxNo", "FaxNo")
            tableMapping.ColumnMappings.Add("Email", "Email")
            tableMapping.ColumnMappings.Add("CreditLimit", "CreditLimit")
            tableMapping.ColumnMappings.Add("CreditDays", "CreditDays")
            tableMapping.ColumnMappings.Add("LockingDays", "LockingDays")
            tableMapping.ColumnMappings.Add("BillsForLocking", "BillsForLocking")
            tableMapping.ColumnMappings.Add("Bank", "Bank")
            tableMapping.ColumnMappings.Add("Transport", "Transport")
            tableMapping.ColumnMappings.Add("VehicleNo", "VehicleNo")
            tableMapping.ColumnMappings.Add("ContactNo", "ContactNo")
            tableMapping.ColumnMappings.Add("OpeningDate", "OpeningDate")
            tableMapping.ColumnMappings.Add("DeleteMode", "DeleteMode")
            tableMapping.ColumnMappings.Add("DateTime1", "DateTime1")
            tableMapping.ColumnMappings.Add("AreaSl", "AreaSl")
            tableMapping.ColumnMappings.Add("Marzine", "Marzine")
            tableMapping.ColumnMappings.Add("LastRate", "LastRate")
            tableMapping.ColumnMappings.Add("ODr", "ODr")
            tableMapping.ColumnMappings.Add("OCr", "OCr")
            tableMapping.ColumnMappings.Add("CDR", "CDR")
            tableMapping.ColumnMappings.Add("CCR", "CCR")
            tableMapping.ColumnMappings.Add("Dues", "Dues")
            tableMapping.ColumnMappings.Add("C1", "C1")
            tableMapping.ColumnMappings.Add("C2", "C2")
            tableMapping.ColumnMappings.Add("C3", "C3")
            tableMapping.ColumnMappings.Add("C4", "C4")
            tableMapping.ColumnMappings.Add("C5", "C5")
            tableMapping.ColumnMappings.Add("BillingType", "BillingType")
            tableMapping.ColumnMappings.Add("DuesAdjust", "DuesAdjust")
            ' The mapping takes effect only once it is in the adapter's TableMappings, where Fill
            ' looks it up by source table name.
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string is read from the application's settings when the connection is
            ' first needed; changing the setting later does not alter a connection already built.
            Me._connection.ConnectionString = Global.VeldeTra.My.MySettings.Default.ConnectionString11
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            ' A VB array bound of 0 means one element, index 0.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            ' Reading Me.Connection here runs InitConnection when no connection has been set, so
            ' the command gets the adapter's current connection either way.
            Me._commandCollection(0).Connection = Me.Connection
            ' Every identifier is wrapped in backticks so the provider reads it as a name. The
            ' column list matches the table mapping above one for one and in the same order.
            Me._commandCollection(0).CommandText = "SELECT `FirmId`, `UIdNew`, `UNameNew`, `UIdUpdate`, `UNameUpdate`, `UIdDelete`, `"& _ 
                "UNameDelete`, `AccountNo`, `AccountCode`, `AccountName`, `Prefix`, `Type`, `Name"& _ 
                "ToPrint`, `Proprietor`, `Partner`, `Groupp`, `Status`, `BillingOn`, `Station`, `"& _ 
                "SalesMan`, `CreditAllow`, `GSTIN`, `DlNo`, `TinNo`, `Cst`, `CashDisc`, `CreditDi"& _ 
                "sc`, `Address1`, `Address2`, `City`, `Distric`, `State`, `StateCode`, `Pincode`,"& _ 
                " `RefrenceBy`, `History`, `ContactNo1`, `ContactNo2`, `ContactNo3`, `FaxNo`, `Em"& _ 
                "ail`, `CreditLimit`, `CreditDays`, `LockingDays`, `BillsForLocking`, `Bank`, `Tr"& _ 
                "ansport`, `VehicleNo`, `ContactNo`, `OpeningDate`, `DeleteMode`, `DateTime1`, `A"& _ 
                "reaSl`, `Marzine`, `LastRate`, `ODr`, `OCr`, `CDR`, `CCR`, `Dues`, `C1`, `C2`, `C"& _ 
                "3`, `C4`, `C5`, `BillingType`, `DuesAdjust` FROM `QryAccountMaster`"
            ' Text means the provider runs the string as an SQL statement, not as a stored
            ' procedure or a bare table name.
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet5.QryAccountMasterDataTable) As Integer
            ' The select command is assigned on every call, so Fill always runs command 0 even if
            ' the adapter's SelectCommand was changed in between.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' If ClearBeforeFill is True and dataTable is Nothing, this Clear call throws a
            ' NullReferenceException. If it is False, existing rows stay and the query loads into
            ' the table as it stands.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Returns how many rows the adapter added or refreshed. For example, a query yielding
            ' 12 rows into a cleared table returns 12, and an empty result returns 0 and leaves
            ' the cleared table empty.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet5.QryAccountMasterDataTable
            ' Same command as Fill, assigned again for the same reason.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A fresh table on each call, so ClearBeforeFill has no effect here and separate calls
            ' never share rows; the row count returned by the adapter's Fill is discarded.
            Dim dataTable As DataSet5.QryAccountMasterDataTable = New DataSet5.QryAccountMasterDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
