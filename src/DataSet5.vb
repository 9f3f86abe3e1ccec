Imports VeldeTra.DataSet5
Imports VeldeTra.DataSet5TableAdapters

Partial Class DataSet5
End Class
