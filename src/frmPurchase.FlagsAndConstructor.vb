' A partial purchase form that keeps form-wide Boolean flags, all starting False except flagFocus,
' builds its controls in the constructor and releases its component container on disposal.
Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim flagDate As Boolean = False
    Dim FlagDeleteBatch As Boolean = False
    Dim flagFocus As Boolean = True
    Dim flagSave As Boolean = False
    Dim flagSaveBatch As Boolean = False
    Dim flagSubmit As Boolean = False
    Dim flagVaccantInvNo As Boolean = False
    Dim FlagAutoBatch As Boolean = False
    Dim flagGridClick As Boolean = False
    Dim flagDelete As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim FlagcomboAccount As Boolean = False
    Dim FlagcomboProduct As Boolean = False

    ''' <summary>
    ''' Controls must be created here before any handler or flag logic can reach them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from a finalizer, and only if
        ' the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form still frees its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
