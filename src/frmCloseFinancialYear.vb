' Designer-side declarations for a Windows Forms form: three WithEvents controls, a block of
' form-level working fields, a constructor and a Dispose override. The constructor must call
' InitializeComponent before the form is used, and Dispose releases the components container
' before deferring to the base Form.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCloseFinancialYear
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblGrossLoss As System.Windows.Forms.Label
    Friend WithEvents chkUpdateAccount As System.Windows.Forms.CheckBox
    Friend WithEvents chkUpdateStock As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Instance-level working state shared by every member of the class: counters, six DataTables,
    ''' an OleDb command and string buffers.
    ''' </summary>
    Dim rowcounter As Integer
    Dim x As Integer
    Dim mytable As DataTable
    Dim mytable1 As DataTable
    Dim mytable5 As DataTable
    Dim mytable4 As DataTable
    Dim mytable3 As DataTable
    Dim mytable2 As DataTable
    Dim var As String
    Dim FirmId As String
    Dim BatchId As String
    Dim ProductId As String
    Dim CurrQty As String
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' Starts False for each new form instance, and it is the only field here with an explicit
    ''' initializer.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim AccountNo As String
    Dim AccountName As String
    Dim DuesId As String
    Dim InvNo As String
    Dim Dated As String
    Dim DueDate As String
    Dim PaybleAmount As String
    Dim AreaSl As String
    Dim CurrBalance As String
    Dim BatchNo As String
    Dim Exp As String
    Dim Mrp As String
    Dim SalesRate As String
    Dim Qty As String
    Dim Free As String
    Dim Rpl As String
    Dim Scheme1 As String
    Dim Scheme2 As String
    Dim Vat As String
    Dim SplDisc As String
    Dim Prefix As String
    Dim CloseYearAttempt As String
    Dim Company As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose (disposing True) and
        ' only when it has been assigned.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form cleanup runs on every call, whichever branch was taken above.
        MyBase.Dispose(disposing)
    End Sub

End Class
