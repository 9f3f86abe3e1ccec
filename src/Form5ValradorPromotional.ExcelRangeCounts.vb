Partial Class Form5ValradorPromotional
    ' Size of the sheet's used range, set by the two Excel imports (getXlFile, getXlFileWhatsApp).
    Dim afterHeaderColumnCount As Integer
    Dim rowCountExcel As Integer
End Class
