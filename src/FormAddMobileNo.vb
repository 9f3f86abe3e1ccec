''' <summary>
''' Generates a run of consecutive ten-digit mobile numbers into MobileNoTable and shows the table's
''' contents. Load opens the SQL connection that the other handlers use. cmdGo checks the password
''' and inputs, then SaveDataInSQL inserts each number that is not already stored, and the run is
''' timed. cmdView refills the grid and row count through the shared strQuery and mytable variables.
''' </summary>
Public Class FormAddMobileNo
    Dim MobileNo As String 'dont remove this line
    Private Sub FormAddMobileNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        lblCount.Text = ""
        StartingConnectionSQL()
        lblMsg.Text = "Connected"
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        'chk password validity
        If txtPassword.Text <> My.Settings.MobileNoPassword Then
            MsgBox("Invalid Password")
            txtPassword.Focus()
            Exit Sub
        End If

        'chk validty of mobileno
        If txtStartMobileNo.Text = "" Then
            MsgBox("Please enter Start Mobile No")
            txtStartMobileNo.Focus()
            Exit Sub
        End If

        If txtStartMobileNo.TextLength <> "10" Then
            MsgBox("Please enter correct Mobile No")
            txtStartMobileNo.Focus()
            Exit Sub
        End If

        If txtNoofIncrease.Text = "" Then
            MsgBox("Please enter NoofIncrease Mobile No")
            txtNoofIncrease.Focus()
            Exit Sub
        End If

        ' The start and end stamps bracket the whole insert run, so their gap shows how long the
        ' run took.
        txtStartDateTime.Text = Format(Now, "dd-MMM-yy hh:mm:ss tt")

        SaveDataInSQL()

        txtEndDateTime.Text = Format(Now, "dd-MMM-yy hh:mm:ss tt")
    End Sub

    Private Sub SaveDataInSQL()
        Try
            MobileNo = Val(txtStartMobileNo.Text)
            Dim Limit1 As Integer = 1
            ' Val gives 0 for non-numeric text, so the loop then runs no times and the end box
            ' shows the start number.
            Dim Limit2 As Integer = Val(txtNoofIncrease.Text)

            For i = Limit1 To Limit2
                'chking for already exist
                If isidexistSQLPromotional("select count(MobileNo) from MobileNoTable where MobileNo = '" & MobileNo & "' ") = False Then
                    getSQLResultWithSQLPromotional("Insert into MobileNoTable (MobileNo) Values('" & MobileNo & "')", False)
                End If

                ' Adding one and padding to ten digits gives the next number, for example
                ' 9876543210 becomes 9876543211.
                MobileNo = Format(CDec(Val(MobileNo) + 1), "0000000000")  ' this is most imp line for incresement
            Next

            ' After the loop this is one past the last number handled: start 9876543210 with an
            ' increase of 3 shows 9876543213.
            txtEndMobileNo.Text = MobileNo

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillgrid()

        Try

            strQuery = "select SL,MobileNo,Send,SendDateTime from MobileNoTable order by SL desc"
            mytable = getSQLResultWithSQLPromotional(strQuery, False)
            gridView.DataSource = mytable
            ' There are four widths, one for each selected column in order.
            Dim arrColW() As Integer = {100, 100, 100, 150}
            SetGridColWidth(mytable, gridView, arrColW, "DemoUser")
            gridView.ReadOnly = True
            gridView.Visible = True

            'for count
            strQuery = "select Count(*) from MobileNoTable"
            mytable = getSQLResultWithSQLPromotional(strQuery, False)
            ' The count query returns one row with one cell, which holds the total.
            lblCount.Text = mytable.Rows(0).Item(0).ToString
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        fillgrid()
    End Sub

    Private Sub cmdImportMobileNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportMobileNo.Click

    End Sub

    Private Sub cmdImportEmailId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportEmailId.Click

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
