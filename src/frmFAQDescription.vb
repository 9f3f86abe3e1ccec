''' <summary>
''' Shows the help answer for one FAQ entry: on load, FAQ puts FAQQuestion into the label and picks
''' a fixed block of instructions for the text box by matching FAQCode against the codes GM01 to
''' GM09. Both values must be set before the form loads, because they are read only at that moment.
''' Once read, they are reset to empty strings, so a later form shows a blank label and text unless
''' the caller sets them again. An unmatched code still shows the question, with an empty answer.
''' </summary>
Public Class frmFAQDescription

    ''' <summary>
    ''' The text is filled once, at load, so changing FAQCode or FAQQuestion while the form is open
    ''' has no effect on it.
    ''' </summary>
    Private Sub frmFAQDescription_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FAQ()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        ' Disposing after Close releases the form's resources, so this instance cannot be shown
        ' again and a new one must be created.
        Me.Dispose()
    End Sub

    Private Sub FAQ()
        FAQLabel1.Text = FAQQuestion
        ' Clearing first means a code that matches no branch below leaves the box empty.
        TextBox1.Text = ""
        ' The code is matched as an exact string, and only the first matching branch sets the
        ' text.
        If FAQCode = "GM01" Then
            ' A vbCrLf pair leaves a blank line between steps, and the leading vbCrLf starts the
            ' text one line down.
            TextBox1.Text = vbCrLf & _
                                " => Click on New Button" & vbCrLf & vbCrLf & _
                                " => Fill the column and press enter" & vbCrLf & vbCrLf & _
                                " => Click on Save Button after fill all the records in columns" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & _
                                "Note : Always Use Enter key for next step."
        ElseIf FAQCode = "GM02" Then
            TextBox1.Text = vbCrLf & _
                             " => Select from Search List which you want to Update" & vbCrLf & vbCrLf & _
                             " => Click on Update Button" & vbCrLf & vbCrLf & _
                             " => Change the records in the column which you want to change and press enter" & vbCrLf & vbCrLf & _
                             " => Click on Save Button after final change in all the columns which you want to change" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & _
                             " Note : Always Use Enter key for next step."
        ElseIf FAQCode = "GM03" Then
            TextBox1.Text = vbCrLf & _
                             " => Select from Search List which you want to Delete" & vbCrLf & vbCrLf & _
                             " => Click on Delete Button for final delete." & vbCrLf & vbCrLf & vbCrLf & vbCrLf & _
                             " Note : If you get message ''This is used'', means you alreday used in another page. So you cannot delete this record."
        ElseIf FAQCode = "GM04" Then
            TextBox1.Text = vbCrLf & _
                          " => Select from Search List option which you want to search" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & _
                          " Note : Click Up key and Down Key for select"
        ElseIf FAQCode = "GM05" Then
            TextBox1.Text = vbCrLf & _
                             " => Click on Grid button" & vbCrLf & vbCrLf & _
                             " => Click on Export Button and wait for Excel file"
        ElseIf FAQCode = "GM06" Then
            TextBox1.Text = vbCrLf & _
                             " => Companay Name is the name of Manufactured By  or Marketed By" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & _
                             " => Example : Suppose you purchase Goodday biscuits of Britannia from ABC Enterprises Shops/Distributors, ABC Enterprises is a Sundry Creditors and Britannia is a Company"
        ElseIf FAQCode = "GM07" Then
            TextBox1.Text = vbCrLf & _
                             " => In Grid, you can view all the list which you saved. You can also Export data in excel by click on Export button. " & vbCrLf & vbCrLf & vbCrLf & vbCrLf
        ElseIf FAQCode = "GM08" Then
            TextBox1.Text = vbCrLf & _
                             " => Out Button is used for step back." & vbCrLf & vbCrLf & _
                             " => Suppose you want to Click New but you clicked Update button or you want to Click Update button you clicked New button then you need to step back. So you can click on Out button for step back."
        ElseIf FAQCode = "GM09" Then
            TextBox1.Text = vbCrLf & _
                            " => Click on Exit Button for close the page."
        End If
        ' Both values are cleared whether or not a code matched, so each display needs fresh
        ' values from the caller.
        FAQCode = ""
        FAQQuestion = ""
    End Sub
End Class
