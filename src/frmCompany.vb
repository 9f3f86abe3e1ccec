' Shows and edits the company record held in tblCompany, and stores image files against it. On
' load, three rows of tblCompanyControl (Desc = Show, Stop, Text) are read through conSoft1. They
' decide which labels and inputs are visible, which fields Enter and Up stop at, and what each
' label says; the inputs are then filled from the first tblCompany row through conSoft. Update
' unlocks the inputs, and Save locks them again, recomputes the state code and hands off to
' Submit, which writes every field with one UPDATE sent to two connections. The per-field KeyDown
' handlers move focus forward on Enter and back on Up, skipping fields that are hidden or not
' flagged "True" as stops, and call Save when nothing is left ahead. The image buttons load a file
' as bytes and write it into a chosen image column through CompanySoft and CompanyReports, which
' take their SQL from strQuery and the file path from lblPhoto.Text.
Imports System
Imports System.Linq
Imports System.Text
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.EventArgs
Imports System.Object
Imports System.Convert
Imports System.Security.Cryptography
Imports System.Drawing.Drawing2D
Imports System.Math

''' <summary>
''' Form-level fields carry state between handlers; FirmId is written by load and dbSqlCommand is
''' replaced on each image write, while the other values the handlers share live in variables
''' declared outside this class.
''' </summary>
Public Class frmCompany
    Dim rowcounter As Int32
    Dim mytable As DataTable
    Dim var As String
    ''' <summary>
    ''' Set from the FirmId column of the first tblCompany row each time load finds a row; if the
    ''' table is empty it keeps whatever value it had before.
    ''' </summary>
    Dim FirmId As String
    ''' <summary>
    ''' CompanySoft and CompanyReports each assign a brand new command here, so parameters from one
    ''' write never carry over into the next.
    ''' </summary>
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim CompanyName As String
    ''' <summary>
    ''' Runs from the Save button and also from every KeyDown handler once Enter has no further stop
    ''' to move to; in that case a KeyEventArgs arrives as e, which this method never reads. Locking
    ''' the inputs and swapping the two buttons reverses what cmdUpdate_Click does.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ' set readonly
        txtCompany.ReadOnly = True
        txtProprietor.ReadOnly = True
        txtPrefix.ReadOnly = True
        txtAddress1.ReadOnly = True
        txtAddress2.ReadOnly = True
        txtCity.ReadOnly = True
        txtMobileNo1.ReadOnly = True
        txtMobileNo2.ReadOnly = True
        cboState.Enabled = False
        txtStateCode.ReadOnly = True
        txtGSTIN.ReadOnly = True
        txtDLNo.ReadOnly = True
        txtTinNo.ReadOnly = True
        txtCSTNo.ReadOnly = True
        txtEmail.ReadOnly = True
        txtCAEmail.ReadOnly = True
        txtWebsite.ReadOnly = True
        cboNature.Enabled = False
        cboStatus.Enabled = False
        cmdSave.Enabled = False
        cmdUpdate.Enabled = True
        ' The state code is recomputed from the selected state just before Submit reads
        ' txtStateCode, so the stored FStateCode follows cboState even if the code box was typed
        ' over by hand.
        Var1 = cboState.Text
        StateCode()
        txtStateCode.Text = Var2
        ' Submit runs after the controls are locked; ReadOnly and Enabled don't change Text, so
        ' the values written are exactly what was on screen.
        Call Submit()

    End Sub
    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal; for example it's
    ''' becomes it''s, which the database stores back as it's. Every field in Submit's UPDATE passes
    ''' through here.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Normalises letter case, copies a few values into shared variables, then writes all fields
    ''' with a single UPDATE that has no WHERE clause, so every row of tblCompany receives the same
    ''' values. Any exception is shown in a message box and lblMsg is then left as it was.
    ''' </summary>
    Private Sub Submit()
        Try

            ' Case is fixed in the text boxes themselves before the SQL is built, so the form
            ' afterward shows what was stored: prefix, DL number and GSTIN in upper case, both
            ' e-mail boxes and the website in lower case.
            txtPrefix.Text = UCase(txtPrefix.Text)
            txtEmail.Text = LCase(txtEmail.Text)
            txtCAEmail.Text = LCase(txtCAEmail.Text)
            txtWebsite.Text = LCase(txtWebsite.Text)
            txtDLNo.Text = UCase(txtDLNo.Text)
            txtGSTIN.Text = UCase(txtGSTIN.Text)

            ' These shared values are assigned before the database calls, so they already hold the
            ' new text even when a later call throws and the catch runs.
            FStateCode = txtStateCode.Text
            CompanyPrefix = txtPrefix.Text
            CompanyAddress = txtAddress1.Text
            CompanyNature = cboNature.Text

            ' update Company
            strQuery = "update tblCompany set " & _
            "FirmName='" & SqlText(txtCompany.Text) & _
            "',FPrefix='" & SqlText(txtPrefix.Text) & _
            "',FProprietor='" & SqlText(txtProprietor.Text) & _
            "',FAddress1='" & SqlText(txtAddress1.Text) & _
            "',FAddress2='" & SqlText(txtAddress2.Text) & _
            "',FCity='" & SqlText(txtCity.Text) & _
            "',FState='" & SqlText(cboState.Text) & _
            "',FStateCode='" & SqlText(txtStateCode.Text) & _
            "',FGSTIN='" & SqlText(txtGSTIN.Text) & _
            "',FTINNo='" & SqlText(txtTinNo.Text) & _
            "',FCstNo='" & SqlText(txtCSTNo.Text) & _
            "',FMobileNo1='" & SqlText(txtMobileNo1.Text) & _
            "',FMobileNo2='" & SqlText(txtMobileNo2.Text) & _
            "',FDLNo='" & SqlText(txtDLNo.Text) & _
            "',FEmailId='" & SqlText(txtEmail.Text) & _
            "',CAEmail='" & SqlText(txtCAEmail.Text) & _
            "',FWebsite='" & SqlText(txtWebsite.Text) & _
            "',FNature='" & SqlText(cboNature.Text) & _
            "',FStatus='" & SqlText(cboStatus.Text) & _
            "'"

            CompanyNature = cboNature.Text
            ' The same statement goes to two databases in turn; if the first call throws, the
            ' second one never runs and the two can differ until the next successful save.
            getSQLResult(strQuery, False)
            getSQLResultReports(strQuery, False)

            ' Joins the fields with single spaces and no trimming, so an empty field leaves a
            ' double space; e.g. Acme, Main Rd, empty, Pune gives "Acme Main Rd  Pune" on
            ' MDIForm2.
            MDIForm2.lblScroll1.Text = txtCompany.Text & " " & txtAddress1.Text & " " & txtAddress2.Text & " " & txtCity.Text 'show firm name and address on MDIForm2
            lblMsg.Text = "Update Successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the form from the first row the query returns; any further rows are ignored, and an
    ''' empty result leaves every control and FirmId unchanged. The adapter and data set are
    ''' disposed only on the path where a row was found. Errors are reported through Err.Description
    ''' and the remaining fields are not filled.
    ''' </summary>
    Private Sub load(ByVal strsql As String)
        Try
            Dim objDataSet As New DataSet()
            objDataSet.Clear()
            Dim dataAdapter As New OleDbDataAdapter(strsql, conSoft)
            dataAdapter.Fill(objDataSet, "tblCompany")
            If objDataSet.Tables("tblCompany").Rows.Count > 0 Then
                ' ToString turns a DBNull column into an empty string, so a null field shows as
                ' blank instead of raising an error.
                Dim objDataRow As DataRow = objDataSet.Tables("tblCompany").Rows(0)
                FirmId = objDataRow.Item("FirmId").ToString
                txtCompany.Text = objDataRow.Item("FirmName").ToString
                txtPrefix.Text = objDataRow.Item("FPrefix").ToString
                txtProprietor.Text = objDataRow.Item("FProprietor").ToString
                txtAddress1.Text = objDataRow.Item("FAddress1").ToString
                txtAddress2.Text = objDataRow.Item("FAddress2").ToString
                txtCity.Text = objDataRow.Item("FCity").ToString
                cboState.Text = objDataRow.Item("FState").ToString
                txtStateCode.Text = objDataRow.Item("FStateCode").ToString
                txtGSTIN.Text = objDataRow.Item("FGSTIN").ToString
                txtTinNo.Text = objDataRow.Item("FTinNo").ToString
                txtCSTNo.Text = objDataRow.Item("FCstNo").ToString
                txtMobileNo1.Text = objDataRow.Item("FMobileNo1").ToString
                txtMobileNo2.Text = objDataRow.Item("FMobileNo2").ToString
                txtDLNo.Text = objDataRow.Item("FDlNo").ToString
                txtEmail.Text = objDataRow.Item("FEmailId").ToString
                txtCAEmail.Text = objDataRow.Item("CAEmail").ToString
                txtWebsite.Text = objDataRow.Item("FWebsite").ToString
                cboNature.Text = objDataRow.Item("FNature").ToString
                cboStatus.Text = objDataRow.Item("FStatus").ToString
                ' A date picker parses the Text it is given; an empty string resets it, while text
                ' that can't be read as a date throws, the Catch shows the message and FYear2 and
                ' RNo below are left unfilled.
                dtpFYear1.Text = objDataRow.Item("FYear1").ToString
                dtpFYear2.Text = objDataRow.Item("FYear2").ToString
                txtRNo.Text = objDataRow.Item("RNo").ToString
                dataAdapter.Dispose()
                objDataSet.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' When the shared ExitAlert holds the exact text "True", MsgExitWindow is called first and the
    ''' form closes only if Answer then equals Yes; any other ExitAlert value closes at once without
    ''' asking.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = System.Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            Else : Exit Sub
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' The order matters: LoadShow sets visibility, LoadStop fills the CompanyStop flags the
    ''' KeyDown handlers test, LoadText sets captions, and only then are the company values loaded.
    ''' PicRefresh_Click runs this whole sequence again.
    ''' </summary>
    Private Sub frmCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblPhoto.Text = ""
        lblMsg.Text = ""
        ' Each Desc row of tblCompanyControl has one column per field, so the same column name
        ' means visibility in the Show row, a navigation stop in the Stop row and a caption in the
        ' Text row.
        LoadShow("Select * from tblCompanyControl where Desc='Show'")
        LoadStop("Select * from tblCompanyControl where Desc='Stop'")
        LoadText("Select * from tblCompanyControl where Desc='Text'")

        ' No filter is applied; whichever row the database returns first is the one shown and
        ' edited.
        load("Select * from tblCompany")

        txtValidity.Text = SoftwareValidity
        cmdUpdate.Focus()
    End Sub
    ''' <summary>
    ''' Assigning a column's string to Visible converts it to Boolean: "True" or "False" in any case
    ''' and numeric strings are accepted, but any other text, including the empty string from a null
    ''' column, throws, and the Catch shows it and skips every assignment after it.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim objDataSet As New DataSet()
            objDataSet.Clear()
            Dim dataAdapter As New OleDbDataAdapter(strsql, conSoft1)
            dataAdapter.Fill(objDataSet, "tblCompanyControl")
            If objDataSet.Tables("tblCompanyControl").Rows.Count > 0 Then
                Dim objDataRow As DataRow = objDataSet.Tables("tblCompanyControl").Rows(0)
                ' lblAddress follows the Address1 column; nothing here gives Address2 or MobileNo2
                ' a label of their own.
                lblPrefix.Visible = objDataRow.Item("Prefix").ToString
                lblProprietor.Visible = objDataRow.Item("Proprietor").ToString
                lblAddress.Visible = objDataRow.Item("Address1").ToString
                lblCity.Visible = objDataRow.Item("City").ToString
                lblMobileNo.Visible = objDataRow.Item("MobileNo1").ToString
                lblDLNo.Visible = objDataRow.Item("DLNo").ToString
                lblTINNo.Visible = objDataRow.Item("TINNo").ToString
                lblCSTNo.Visible = objDataRow.Item("CSTNo").ToString
                lblEmail.Visible = objDataRow.Item("Email").ToString
                lblCAEmail.Visible = objDataRow.Item("CAEmail").ToString
                lblWebsite.Visible = objDataRow.Item("Website").ToString
                lblNature.Visible = objDataRow.Item("Nature").ToString
                lblStatus.Visible = objDataRow.Item("Status").ToString


                ' Each text box reads the same column as its label, so hiding a field hides its
                ' caption with it; txtCompany, txtGSTIN and the state controls are not touched
                ' here.
                txtPrefix.Visible = objDataRow.Item("Prefix").ToString
                txtProprietor.Visible = objDataRow.Item("Proprietor").ToString
                txtAddress1.Visible = objDataRow.Item("Address1").ToString
                txtAddress2.Visible = objDataRow.Item("Address2").ToString
                txtCity.Visible = objDataRow.Item("City").ToString
                txtMobileNo1.Visible = objDataRow.Item("MobileNo1").ToString
                txtMobileNo2.Visible = objDataRow.Item("MobileNo2").ToString
                txtDLNo.Visible = objDataRow.Item("DLNo").ToString
                txtTinNo.Visible = objDataRow.Item("TINNo").ToString
                txtCSTNo.Visible = objDataRow.Item("CSTNo").ToString
                txtEmail.Visible = objDataRow.Item("Email").ToString
                txtCAEmail.Visible = objDataRow.Item("CAEmail").ToString
                txtWebsite.Visible = objDataRow.Item("Website").ToString
                cboNature.Visible = objDataRow.Item("Nature").ToString
                cboStatus.Visible = objDataRow.Item("Status").ToString
                dataAdapter.Dispose()
                objDataSet.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the Stop row into shared CompanyStop variables as raw strings. The KeyDown handlers
    ''' compare them with the exact text "True", so a value such as "1" does not make a field a
    ''' stop, even though LoadShow would accept the same value as visible.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim objDataSet As New DataSet()
            objDataSet.Clear()
            Dim dataAdapter As New OleDbDataAdapter(strsql, conSoft1)
            dataAdapter.Fill(objDataSet, "tblCompanyControl")
            If objDataSet.Tables("tblCompanyControl").Rows.Count > 0 Then
                Dim objDataRow As DataRow = objDataSet.Tables("tblCompanyControl").Rows(0)
                CompanyStopPrefix = objDataRow.Item("Prefix").ToString
                CompanyStopProprietor = objDataRow.Item("Proprietor").ToString
                CompanyStopAddress1 = objDataRow.Item("Address1").ToString
                CompanyStopAddress2 = objDataRow.Item("Address2").ToString
                CompanyStopCity = objDataRow.Item("City").ToString
                CompanyStopMobileNo1 = objDataRow.Item("MobileNo1").ToString
                CompanyStopMobileNo2 = objDataRow.Item("MobileNo2").ToString
                CompanyStopDLNo = objDataRow.Item("DLNo").ToString
                CompanyStopTINNo = objDataRow.Item("TINNo").ToString
                CompanyStopEmail = objDataRow.Item("Email").ToString
                CompanyStopCAEmail = objDataRow.Item("CAEmail").ToString
                CompanyStopCSTNo = objDataRow.Item("CSTNo").ToString
                CompanyStopWebsite = objDataRow.Item("Website").ToString
                CompanyStopNature = objDataRow.Item("Nature").ToString
                CompanyStopStatus = objDataRow.Item("Status").ToString

                dataAdapter.Dispose()
                objDataSet.Dispose()

            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sets label captions from the Text row; a null column yields an empty caption rather than an
    ''' error.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim objDataSet As New DataSet()
            objDataSet.Clear()
            Dim dataAdapter As New OleDbDataAdapter(strsql, conSoft1)
            dataAdapter.Fill(objDataSet, "tblCompanyControl")
            If objDataSet.Tables("tblCompanyControl").Rows.Count > 0 Then
                Dim objDataRow As DataRow = objDataSet.Tables("tblCompanyControl").Rows(0)
                lblPrefix.Text = objDataRow.Item("Prefix").ToString
                lblProprietor.Text = objDataRow.Item("Proprietor").ToString
                lblAddress.Text = objDataRow.Item("Address1").ToString
                lblCity.Text = objDataRow.Item("City").ToString
                lblMobileNo.Text = objDataRow.Item("MobileNo1").ToString
                lblDLNo.Text = objDataRow.Item("DLNo").ToString
                lblTINNo.Text = objDataRow.Item("TINNo").ToString
                lblEmail.Text = objDataRow.Item("Email").ToString
                lblCAEmail.Text = objDataRow.Item("CAEmail").ToString
                lblCSTNo.Text = objDataRow.Item("CSTNo").ToString
                lblWebsite.Text = objDataRow.Item("Website").ToString
                lblNature.Text = objDataRow.Item("Nature").ToString
                lblStatus.Text = objDataRow.Item("Status").ToString
                dataAdapter.Dispose()
                objDataSet.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Opening the list on focus lets the user choose with the arrow keys and confirm with Enter,
    ''' which cboNature_KeyDown turns into a save.
    ''' </summary>
    Private Sub cboNature_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNature.GotFocus
        Try
            cboNature.DroppedDown = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every Enter handler walks the fields below it in a fixed order: Proprietor, Address1,
    ''' Address2, City, MobileNo1, MobileNo2, DLNo, TinNo, CSTNo, Email, Website, Nature. It focuses
    ''' the first one that is visible and whose CompanyStop flag is "True"; if none qualifies, it
    ''' saves. For example, with Proprietor hidden and Address1 flagged "False", Enter goes to
    ''' Address2 if that field is visible and flagged.
    ''' </summary>
    Private Sub txtCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompany.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            ElseIf txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                ' Reached when no later field is a visible stop, so Enter on the last stop saves
                ' the whole record.
                CmdSave_Click(Me, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other handlers, this one sends Enter straight to txtProprietor without checking
    ''' visibility or its Stop flag; Focus has no effect on a hidden control, so focus would then
    ''' stay on txtPrefix.
    ''' </summary>
    Private Sub txtPrefix_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrefix.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtProprietor.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Up has only txtCompany above it in the chain, so it goes there directly.
    ''' </summary>
    Private Sub txtProprietor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProprietor.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtCompany.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same forward walk as above, starting after Address1.
    ''' </summary>
    Private Sub txtAddress1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up here goes to txtProprietor without checking its visibility or flag, whereas the
            ' handlers further down search backward for a visible stop.
            txtProprietor.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter continues the forward walk from City onward.
    ''' </summary>
    Private Sub txtAddress2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up walks the chain backward to the nearest visible stop and falls back to
            ' txtCompany, the head of the chain, which is never checked.
            If txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            Else
                txtCompany.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Forward from MobileNo1 on Enter, backward from Address2 on Up.
    ''' </summary>
    Private Sub txtCity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            Else
                txtCompany.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Forward from MobileNo2 on Enter, backward from City on Up.
    ''' </summary>
    Private Sub txtMobileNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobileNo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            Else
                txtCompany.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Forward from DLNo on Enter, backward from MobileNo1 on Up.
    ''' </summary>
    Private Sub txtMobileNo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobileNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            Else
                txtCompany.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' On Up, if MobileNo2 and MobileNo1 are hidden but City is a visible stop, focus lands on
    ''' City; if nothing above qualifies, it reaches txtCompany.
    ''' </summary>
    Private Sub txtDLNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDLNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            Else
                txtCompany.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Forward from CSTNo on Enter, backward from DLNo on Up.
    ''' </summary>
    Private Sub txtTinNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTinNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            Else
                txtCompany.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter has only Email, Website and Nature left before it saves; Up starts its backward search
    ''' at TinNo.
    ''' </summary>
    Private Sub txtCstNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCSTNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            Else
                txtCompany.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter tries Website, then Nature, then saves; Up starts its backward search at CSTNo.
    ''' </summary>
    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            Else
                txtCompany.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Nature is the only stop after Website, so Enter either focuses it or saves.
    ''' </summary>
    Private Sub txtWebsite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWebsite.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            Else
                txtCompany.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter saves at once. Going back uses Left instead of Up because Up inside a combo box moves
    ''' through its items; the backward search here tries CSTNo before Email.
    ''' </summary>
    Private Sub cboNature_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboNature.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Left Then
            If txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtMobileNo2.Visible = True And CompanyStopMobileNo2 = "True" Then
                txtMobileNo2.Focus()
            ElseIf txtMobileNo1.Visible = True And CompanyStopMobileNo1 = "True" Then
                txtMobileNo1.Focus()
            ElseIf txtCity.Visible = True And CompanyStopCity = "True" Then
                txtCity.Focus()
            ElseIf txtAddress2.Visible = True And CompanyStopAddress2 = "True" Then
                txtAddress2.Focus()
            ElseIf txtAddress1.Visible = True And CompanyStopAddress1 = "True" Then
                txtAddress1.Focus()
            ElseIf txtProprietor.Visible = True And CompanyStopProprietor = "True" Then
                txtProprietor.Focus()
            Else
                txtCompany.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the list as soon as the combo gets focus, the same as the other combos on the form.
    ''' </summary>
    Private Sub cboStatus_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.GotFocus
        cboStatus.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Status is not part of the forward chain; Enter here saves and Left goes to cboNature without
    ''' checking it.
    ''' </summary>
    Private Sub cboStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStatus.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Left Then
            cboNature.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The two year pickers form a short chain of their own: Enter moves to dtpFYear2, which saves
    ''' on Enter. They are filled by load, but Submit does not write FYear1 or FYear2.
    ''' </summary>
    Private Sub dtpFYear1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFYear1.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpFYear2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboStatus.Focus()
        End If
    End Sub
    Private Sub dtpFYear2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFYear2.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            dtpFYear1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the editable inputs and swaps the buttons so that only Save is available until
    ''' CmdSave_Click locks them again. txtCompany and txtCity are not in this list.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        txtProprietor.ReadOnly = False
        txtPrefix.ReadOnly = False
        txtAddress1.ReadOnly = False
        txtAddress2.ReadOnly = False
        txtMobileNo1.ReadOnly = False
        txtMobileNo2.ReadOnly = False
        cboState.Enabled = True
        txtStateCode.ReadOnly = False
        txtGSTIN.ReadOnly = False
        txtDLNo.ReadOnly = False
        txtTinNo.ReadOnly = False
        txtCSTNo.ReadOnly = False
        txtEmail.ReadOnly = False
        txtCAEmail.ReadOnly = False
        txtWebsite.ReadOnly = False
        cboNature.Enabled = True
        cboStatus.Enabled = True
        cmdSave.Enabled = True
        cmdUpdate.Enabled = False
    End Sub
    ''' <summary>
    ''' Opens the image-type list on focus so the user can pick a type before browsing.
    ''' </summary>
    Private Sub cboType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.GotFocus
        cboType.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Maps the image type to a column name (Logo to Logo1, Signature1, Signature2, Background to
    ''' Background1). Only these fixed names are ever concatenated into the SQL. An empty choice is
    ''' set to Logo and the user has to click again; any other text is refused.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Dim ImageColumn As String
        Dim ImageSize1 As String
        If cboType.Text = "" Then
            MsgBox("Please select")
            cboType.Text = "Logo"
            cboType.Focus()
            Exit Sub
        ElseIf cboType.Text = "Logo" Then
            ImageColumn = "Logo1"
        ElseIf cboType.Text = "Signature1" Then
            ImageColumn = "Signature1"
        ElseIf cboType.Text = "Signature2" Then
            ImageColumn = "Signature2"
        ElseIf cboType.Text = "Background" Then
            ImageColumn = "Background1"
        Else
            MsgBox("Invalid")
            Exit Sub
        End If

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            lblPhoto.Text = OpenFileDialog1.FileName
            Dim oFileInfo As New FileInfo(lblPhoto.Text)
            ' Size is rounded to whole kilobytes before the 50 KB check, and CInt rounds halves to
            ' even: a 51,712-byte file is exactly 50.5 KB, rounds to 50 and passes, while one byte
            ' more gives 51 and is rejected.
            ImageSize1 = Format(CInt(oFileInfo.Length / 1024), "0")
            If Val(ImageSize1) > 50 Then
                MsgBox("File Size is more than 50 KB")
                lblPhoto.Text = ""
                Exit Sub
            End If
            ' lblPhoto.Text carries the chosen path into CompanySoft and CompanyReports, which
            ' reopen the file from it, so it must keep the path until both have run and is only
            ' then overwritten with a status message.
            If lblPhoto.Text <> "" Then
                ' Writes only to the row whose FirmId is F00001, not to the FirmId that load read.
                ' OleDbCommand matches parameters by position, so the @Logo name matters only for
                ' the Parameters lookup in the helpers.
                strQuery = "Update tblCompany  set " & ImageColumn & " = @Logo  where FirmId='F00001'"
                ' The image goes to conSoft and then to conSoftReports; nothing here catches
                ' errors, so if the first write throws, the second is skipped and the exception
                ' leaves this handler.
                Call CompanySoft()
                Call CompanyReports()
                lblPhoto.Text = "Insert Successfully."
                MsgBox("Success!")
                Exit Sub
            End If
        End If
    End Sub
    Private Sub CompanySoft()
        dbSqlCommand = New OleDbCommand
        dbSqlCommand.CommandText = strQuery
        dbSqlCommand.Connection = conSoft
        ' A size of Integer.MaxValue puts no limit below the file's own length on the bound value.
        dbSqlCommand.Parameters.Add(New OleDbParameter("@Logo", OleDbType.VarBinary, Integer.MaxValue, "Logo"))
        Dim oFileInfo As New FileInfo(lblPhoto.Text)
        ' FileMode.Open throws if the file does not exist; for cmdImageClear that means Blank.png
        ' has to be present under AppPath.
        Dim oFileStream As New FileStream(lblPhoto.Text, FileMode.Open)
        ' VB array bounds give the highest index, hence Length - 1; a zero-byte file gives an
        ' empty array and writes an empty value.
        Dim myData(oFileInfo.Length - 1) As Byte
        ' A single Read fills the buffer; the returned count is not used.
        oFileStream.Read(myData, 0, oFileInfo.Length)
        oFileStream.Close()
        Dim asciiStr As New ASCIIEncoding
        Dim str As String = asciiStr.GetString(myData)
        dbSqlCommand.Parameters("@Logo").Value = myData
        dbSqlCommand.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Does the same as CompanySoft against conSoftReports. It reads the file again rather than
    ''' reusing the bytes, so both databases get identical data only if the file does not change in
    ''' between.
    ''' </summary>
    Private Sub CompanyReports()
        dbSqlCommand = New OleDbCommand
        dbSqlCommand.CommandText = strQuery
        dbSqlCommand.Connection = conSoftReports
        dbSqlCommand.Parameters.Add(New OleDbParameter("@Logo", OleDbType.VarBinary, Integer.MaxValue, "Logo"))
        Dim oFileInfo As New FileInfo(lblPhoto.Text)
        Dim oFileStream As New FileStream(lblPhoto.Text, FileMode.Open)
        Dim myData(oFileInfo.Length - 1) As Byte
        oFileStream.Read(myData, 0, oFileInfo.Length)
        oFileStream.Close()
        Dim asciiStr As New ASCIIEncoding
        Dim str As String = asciiStr.GetString(myData)
        dbSqlCommand.Parameters("@Logo").Value = myData
        dbSqlCommand.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Opens frmCompanyControl as a child of MDIForm2. This form reads tblCompanyControl only in
    ''' frmCompany_Load, so the refresh picture has to be used before any change there shows up
    ''' here.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        frmCompanyControl.MdiParent = MDIForm2
        frmCompanyControl.Show()
    End Sub

    ''' <summary>
    ''' Runs the full load sequence again, re-reading the control settings and the company row and
    ''' overwriting any unsaved edits in the inputs.
    ''' </summary>
    Private Sub PicRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRefresh.Click
        frmCompany_Load(Me, e)
    End Sub

    ''' <summary>
    ''' Asks first, with No as the default button. CompanyNature is set from the combo before
    ''' ControlRoomUpdate runs, so at that point it holds the value on screen, saved or not.
    ''' </summary>
    Private Sub cmdUpdateControlRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateControlRoom.Click

        Dim result As DialogResult = MessageBox.Show("Update settings ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If (result = DialogResult.No) Then
            Return
        End If
        CompanyNature = cboNature.Text
        ControlRoomUpdate()
        MsgBox("Update successfully.")

    End Sub
    Private Sub cboState_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.GotFocus
        cboState.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Uses the same type-to-column mapping as cmdBrowse, but an empty type defaults to Logo and
    ''' carries on. It writes Blank.png into that column on both connections without asking for
    ''' confirmation and without the size check.
    ''' </summary>
    Private Sub cmdImageClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImageClear.Click
        Dim ImageColumn As String
        If cboType.Text = "" Then
            cboType.Text = "Logo"
        End If
        If cboType.Text = "Logo" Then
            ImageColumn = "Logo1"
        ElseIf cboType.Text = "Signature1" Then
            ImageColumn = "Signature1"
        ElseIf cboType.Text = "Signature2" Then
            ImageColumn = "Signature2"
        ElseIf cboType.Text = "Background" Then
            ImageColumn = "Background1"
        Else
            MsgBox("Invalid")
            Exit Sub
        End If

        ' The helpers read their file from lblPhoto.Text, so the blank image's path is put there
        ' before they are called.
        lblPhoto.Text = AppPath & "\Files\Logo\Blank.png"
        strQuery = "Update tblCompany  set " & ImageColumn & " = @Logo  where FirmId='F00001'"
        Call CompanySoft()
        Call CompanyReports()
        lblPhoto.Text = "Clear Successfully."


    End Sub

    ''' <summary>
    ''' Upper-cases GSTIN as soon as Enter is pressed; Submit upper-cases it again anyway. Enter
    ''' here does not move focus.
    ''' </summary>
    Private Sub txtGSTIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGSTIN.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtGSTIN.Text = UCase(txtGSTIN.Text)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same lookup as CmdSave_Click: the state name goes in through Var1, StateCode is
    ''' called, and the code is read back from Var2, so choosing a state fills its code straight
    ''' away.
    ''' </summary>
    Private Sub cboState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.SelectedIndexChanged
        Var1 = cboState.Text
        StateCode()
        txtStateCode.Text = Var2
    End Sub

    Private Sub lblPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPhoto.Click

    End Sub
End Class
