''' <summary>
''' Fills TextBox1 with fixed release notes, newest first, when the form loads; the exit button
''' closes and then disposes the form.
''' </summary>
Public Class frmVersion


    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmVersion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each entry is a heading, a rule line and a note, separated by vbCrLf, so TextBox1 must
        ' be multiline; new entries go at the top.
        TextBox1.Text = "Ver 18.114" & vbCrLf & "=========" & vbCrLf & "Changes in GSTR-1 as per New Government Format" & vbCrLf & vbCrLf & _
                        "Ver 18.113" & vbCrLf & "=========" & vbCrLf & "Software Improvement and bug fixed." & vbCrLf & vbCrLf & _
                        "Ver 18.112" & vbCrLf & "=========" & vbCrLf & "Software Improvement and bug fixed." & vbCrLf & vbCrLf & _
                        "Ver 18.111" & vbCrLf & "=========" & vbCrLf & "Software Improvement and bug fixed." & vbCrLf & vbCrLf & _
                        "Ver 18.110" & vbCrLf & "=========" & vbCrLf & "Software Improvement and bug fixed."
    End Sub
End Class
