' Switches the form between four panels: basic, profile, follow-up and grid view. The switch is
' driven by radio buttons, and the message label is cleared when the form loads. Each radio
' handler shows exactly one panel and hides the other three, so the handler that ran last decides
' the view.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Public Class frmCRM

    Dim rowcounter As Integer
    Dim var As String
    Dim ContactNo As String

    Dim dbSqlCommand As OleDbCommand

    Dim flagInsert As Boolean = False
    Dim flagUpdate As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String
    Dim mytable3 As DataTable

    ''' <summary>
    ''' Blanks the status label so it shows no text before an action sets a message.
    ''' </summary>
    Private Sub frmCRM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
    End Sub

    ''' <summary>
    ''' The handler runs on checking and unchecking alike, since Checked is never tested.
    ''' </summary>
    Private Sub rdoBasic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBasic.CheckedChanged
        PanelBasic.Visible = True
        PanelProfile.Visible = False
        PanelFollowUp.Visible = False
        PanelGridView.Visible = False
    End Sub

    Private Sub rdoProfile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoProfile.CheckedChanged
        PanelBasic.Visible = False
        PanelProfile.Visible = True
        PanelFollowUp.Visible = False
        PanelGridView.Visible = False
    End Sub

    Private Sub rdoFollowUp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFollowUp.CheckedChanged
        PanelBasic.Visible = False
        PanelProfile.Visible = False
        PanelFollowUp.Visible = True
        PanelGridView.Visible = False
    End Sub

    ''' <summary>
    ''' If a fifth panel is added, every handler must hide it as well.
    ''' </summary>
    Private Sub rdoGridView_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoGridView.CheckedChanged
        PanelBasic.Visible = False
        PanelProfile.Visible = False
        PanelFollowUp.Visible = False
        PanelGridView.Visible = True
    End Sub
End Class
