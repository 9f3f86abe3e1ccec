' Clicking the page label toggles Panel2 between shown and hidden and relabels it to match.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic


Partial Public Class frmDebitNoteControl
    Inherits System.Windows.Forms.Form

    Private Sub lblPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPage.Click
        ' Shown Panel2 pairs with "Page No.1", hidden with "Page No.2".
        If Panel2.Visible = False Then
            Panel2.Visible = True
            lblPage.Text = "Page No.1"
        Else
            Panel2.Visible = False
            lblPage.Text = "Page No.2"
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
