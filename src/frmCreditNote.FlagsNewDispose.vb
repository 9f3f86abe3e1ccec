' Declares this part of the frmCreditNote form: its Boolean state flags, a constructor that builds
' the designer layout, and a Dispose override that frees designer components before the base form
' cleans up.
#Region " Imports "

Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions

#End Region

Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

#Region " Class Members Declarations "
    ''' <summary>
    ''' All flags start False except flagFocus, which starts True.
    ''' </summary>
    Dim flagDate As Boolean = False, flagSave As Boolean = False, flagSaveUpdate As Boolean = False, PrintPrev As Boolean = False, _
    flagFocus As Boolean = True, flagSubmit As Boolean = False, _
    FlagAutoBatch As Boolean = False, FlagVaccantInvNo As Boolean = False, flagGridClick As Boolean = False, flagDelete As Boolean = False, AcceptLastRate As Boolean = False
    Dim nonNumberEntered As Boolean = False, FlagcomboAccount As Boolean = False, FlagcomboProduct As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, and only if the designer
        ' created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

End Class
