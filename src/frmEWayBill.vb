''' <summary>
''' Declares the frmEWayBill form class; no members or handlers are defined here.
''' </summary>
Public Class frmEWayBill

End Class
