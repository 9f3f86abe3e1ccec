Partial Class frmPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has an empty body and no Handles clause, so calling it changes nothing.
    ''' </summary>
    Private Sub cboVat_Disposed(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
End Class
