' Lets the user pick a truck number and a destination, then passes them back to a purchase or
' sales form. The truck list is filtered by the shared Var2. Each selection is looked up again in
' tblGeneralMaster to fill the shared Var3 and Var4 for the truck, or Var5 and Var6 for the
' destination. Enter on the truck box moves to the destination box. Enter there copies all four
' values into frmPurchase when Var1 is "Purchase", otherwise into frmSales1, and closes the form.
' Var1 and Var2 must be set before the form is used.
Option Strict Off
Option Explicit On

Public Class frmStoneChips

    Private Sub cboTruckNo_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboTruckNo.GotFocus
        Dim A As ComboBox
        A = cboTruckNo
        ' The list is rebuilt on every focus and shows only truck rows whose C1 equals Var2;
        ' single quotes are doubled so names with apostrophes still match.
        FillCombo(A, conSoft, "Select Name from tblGeneralMaster where C1='" & Replace(Var2, "'", "''") & "' and  Groupp='Truck No' order by Name", "Name", "")
        cboTruckNo = A
        cboTruckNo.DroppedDown = True
    End Sub
    Private Sub cboTruckNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTruckNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Moving focus fires the destination box's GotFocus, which fills and drops its list.
            cboDestination.Focus()
        End If
    End Sub
    Private Sub cboTruckNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTruckNo.SelectedIndexChanged
        ' Matches on Name, C1 and Groupp as the list does, and takes the first row. Both values are cleared
        ' when nothing matches, so an earlier pick is not copied out on Enter.
        mytable = getSQLResult("Select C2 from tblGeneralMaster where Name='" & Replace(cboTruckNo.Text, "'", "''") & "' and C1='" & Replace(Var2, "'", "''") & "' and Groupp='Truck No'", False)
        If mytable.Rows.Count > 0 Then
            Var3 = cboTruckNo.Text
            Var4 = mytable.Rows(0).Item(0).ToString
        Else
            Var3 = ""
            Var4 = ""
        End If
    End Sub
    Private Sub cboDestination_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDestination.GotFocus
        Dim A As ComboBox
        A = cboDestination
        FillCombo(A, conSoft, "Select Name from tblGeneralMaster where  Groupp='Destination' order by Name", "Name", "")
        cboDestination = A
        cboDestination.DroppedDown = True
    End Sub
    Private Sub cboDestination_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDestination.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Var1 = "Purchase" Then
                ' The two targets take the values in different boxes: here Var3 lands in
                ' txtTransport, while for sales it lands in txtA1.
                frmPurchase.txtTransport.Text = Var3
                frmPurchase.txtA1.Text = Var4
                frmPurchase.txtA2.Text = Var5
                frmPurchase.txtA4.Text = Var6

            Else
                frmSales1.txtA1.Text = Var3
                frmSales1.txtA2.Text = Var4
                frmSales1.txtA4.Text = Var5
                frmSales1.txtA5.Text = Var6

            End If
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    Private Sub cboDestination_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDestination.SelectedIndexChanged
        ' Matches on Name and Groupp as the list does, and C1 is read into Var6.
        mytable = getSQLResult("Select C1 from tblGeneralMaster where Name='" & Replace(cboDestination.Text, "'", "''") & "' and Groupp='Destination'", False)
        If mytable.Rows.Count > 0 Then
            Var5 = cboDestination.Text
            Var6 = mytable.Rows(0).Item(0).ToString
        Else
            Var5 = ""
            Var6 = ""
        End If
    End Sub

    ''' <summary>
    ''' Nothing is loaded here; both lists are filled when their boxes get focus.
    ''' </summary>
    Private Sub frmStoneChips_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
