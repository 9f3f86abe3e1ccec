' Holds this form's constructor, its disposal and a set of Boolean fields that start cleared,
' apart from flagFocus, which starts True; the other parts of the class read and change them as
' shared state.
Imports System.Data.OleDb
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    Dim flagDate As Boolean = False, flagSave As Boolean = False, flagSaveUpdate As Boolean = False, PrintPrev As Boolean = False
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

    ''' <summary>
    ''' InitializeComponent must run first so the controls exist before any other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only when disposing is True, and are skipped when none
        ' were created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

End Class
