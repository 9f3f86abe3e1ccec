''' <summary>
''' A form with one button whose click handler is empty.
''' </summary>
Public Class Form4InsertDataInExcel

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub
End Class
