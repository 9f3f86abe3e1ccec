' Declares private Boolean flags as form-level state visible to every partial part of frmSales2,
' builds the controls on construction, and frees the designer component container on dispose.
Imports System.IO.File
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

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

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Cleanup runs only on an explicit dispose and only if a container exists, because the
        ' finalizer path passes False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs last so the base form releases its own resources after the container.
        MyBase.Dispose(disposing)
    End Sub

End Class
