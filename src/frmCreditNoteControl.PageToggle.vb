' Clicking lblPage toggles Panel2's visibility, labelling it "Page No.1" when shown and "Page
' No.2" when hidden.
Partial Public Class frmCreditNoteControl
    Inherits System.Windows.Forms.Form

    Private Sub lblPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPage.Click
        If Panel2.Visible = False Then
            Panel2.Visible = True
            lblPage.Text = "Page No.1"
        Else
            Panel2.Visible = False
            lblPage.Text = "Page No.2"
        End If
    End Sub

    ''' <summary>
    ''' InitializeComponent creates lblPage and Panel2, which the click handler needs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
