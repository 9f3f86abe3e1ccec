' Creates the form's designer controls on construction, frees the designer component container
' when disposed, and declares form-level Boolean flags.
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose; when disposing is False, managed
        ' objects are left untouched, while the base form is disposed in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region
    Dim flagDate As Boolean = False
    Dim flagSave As Boolean = False
    Dim flagSaveUpdate As Boolean = False
    Dim PrintPrev As Boolean = False
    ''' <summary>
    ''' flagFocus is the only flag that starts True.
    ''' </summary>
    Dim flagFocus As Boolean = True
    Dim flagSubmit As Boolean = False
    Dim FlagAutoBatch As Boolean = False
    Dim FlagVaccantInvNo As Boolean = False
    Dim flagGridClick As Boolean = False
    Dim flagDelete As Boolean = False
    Dim AcceptLastRate As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim FlagcomboAccount As Boolean = False
    Dim FlagcomboProduct As Boolean = False
    Dim FlagBatchRateAccept As Boolean = False
End Class
