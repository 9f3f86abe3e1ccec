' Holds the form's private state flags, a constructor that builds the designer controls, and a
' Dispose override that releases the designer's component container before the base form cleans
' up.
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports System.Math


Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

#Region "Form Inialization"
    Private flagDate As Boolean = False
    Private flagSave As Boolean = False
    Private flagSaveUpdate As Boolean = False
    Private PrintPrev As Boolean = False
    ''' <summary>
    ''' Only this flag starts True; every other flag in this block starts False.
    ''' </summary>
    Private flagFocus As Boolean = True
    Private flagSubmit As Boolean = False
    Private FlagAutoBatch As Boolean = False
    Private FlagVaccantInvNo As Boolean = False
    Private flagGridClick As Boolean = False
    Private flagDelete As Boolean = False
    Private AcceptLastRate As Boolean = False
    Private nonNumberEntered As Boolean = False
    Private FlagcomboAccount As Boolean = False
    Private FlagcomboProduct As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs here so the designer-built controls exist before any other code
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on explicit disposal, not during finalization,
        ' and only if the designer created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs last and on every call, so the base form releases its own resources after the
        ' components it holds.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

End Class
