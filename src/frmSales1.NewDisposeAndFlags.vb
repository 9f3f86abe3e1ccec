' Declares the form's boolean state flags, its constructor, and a Dispose override that frees
' designer components before the base form cleans up.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form
    Dim flagDate As Boolean = False
    Dim flagSave As Boolean = False
    Dim flagSaveUpdate As Boolean = False
    Dim NearExpiryProduct As Boolean = False
    Dim PrintPrev As Boolean = False


    ''' <summary>
    ''' Unlike every other flag here, this one starts True.
    ''' </summary>
    Dim flagFocus As Boolean = True
    Dim flagSubmit As Boolean = False
    Dim FlagAutoBatch As Boolean = False
    Dim FlagVaccantInvNo As Boolean = False
    Dim flagGridClick As Boolean = False
    Dim flagDelete As Boolean = False
    Dim AcceptLastRate As Boolean = False
    Dim OutstandingOverDue As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim FlagcomboAccount As Boolean = False
    Dim FlagcomboProduct As Boolean = False
    Dim FlagBatchRateAccept As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on explicit disposal, not from a finalizer; the null check
        ' covers forms without designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, after the components are freed.
        MyBase.Dispose(disposing)
    End Sub

End Class
