' Creates a new company from a data-entry form. It checks the required boxes, copies template
' Access databases to the chosen drive, writes the company row and several setup rows, then locks
' the form and opens the activation dialog. CmdSave_Click runs that sequence: it calls
' CreateDatabase for the files and Submit for the company row, and stops when Submit leaves
' flagInsert False. Much of the state sits in shared variables such as YearCode, dbname,
' DBLocation, Var1, Var2 and the CompanyStop flags, which both the save path and the keyboard
' handlers read. The KeyDown handlers move focus forward on Enter and back on Up or Left, skipping
' hidden boxes and boxes whose flag is not "True". Several of them end by calling the save
' handler, and a separate path stores a chosen image file as binary in tblCompany.
Imports System.Data.OleDb
Imports System.IO
Imports System.Data.Odbc
Imports System.Drawing.Printing
Imports System.Text
Public Class frmCompanyCreate
    Dim rowcounter As Integer
    Dim mytable As DataTable
    Dim var As String
    ''' <summary>
    ''' Filled by load from the FirmId column of the first row its query returns.
    ''' </summary>
    Dim FirmId As String
    ''' <summary>
    ''' Built fresh on each click of cmdPhotoUpdate_Click and run on conSoft with a single binary
    ''' parameter.
    ''' </summary>
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' Result flag of Submit. It is reset to False on entry and set True only after the main update
    ''' returns a result and the reports update has been sent; CmdSave_Click reads it right after
    ''' Submit to decide whether to go on.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim CompanyName As String
#Region " Button Click "
    ''' <summary>
    ''' Runs the whole creation in a fixed order: validation, upper-casing, drive check, labelling
    ''' the contact boxes, database copies, connection, Submit, setup rows in tblInfo, tblUser,
    ''' tblUserMaster and tblFinancialYear, then locking the form. Each failed check shows a
    ''' message, focuses the offending control and returns before anything is written. Keyboard
    ''' handlers call it directly with their KeyEventArgs, which fits because the parameter is typed
    ''' EventArgs.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateCompany.Click
        Dim source As String
        Dim destination As String

        ' The required fields are checked one at a time in this order, so only the first empty box
        ' is reported on each attempt.
        If txtCompany.Text = "" Then
            MsgBox("Please enter Company Name")
            txtCompany.Focus()
            Exit Sub
        End If

        If txtCity.Text = "" Then
            MsgBox("Please enter City")
            txtCity.Focus()
            Exit Sub
        End If

        If txtMobileNo1.Text = "" Then
            MsgBox("Please enter Mobile No")
            txtMobileNo1.Focus()
            Exit Sub
        End If

        If cboNature.Text = "" Then
            MsgBox("Please select Nature")
            cboNature.Focus()
            Exit Sub
        End If

        If cboState.Text = "" Then
            MsgBox("Please select State")
            cboState.Focus()
            Exit Sub
        End If


        If cboMode.Text = "" Then
            MsgBox("Please select Mode")
            cboMode.Focus()
            Exit Sub
        End If


        ' Both year boxes are required because their two digits each later form YearCode, the
        ' database file name and the financial-year row.
        If txtFDate12.Text = "" Then
            MsgBox("Please enter Financial Year")
            txtFDate12.Focus()
            Exit Sub
        End If


        If txtFDate22.Text = "" Then
            MsgBox("Please enter Financial Year")
            txtFDate22.Focus()
            Exit Sub
        End If

        ' TextLength is compared with the string "2", which VB converts to a number, so each year
        ' box must hold exactly two characters. The KeyDown and KeyPress handlers further down
        ' admit only digits, so a valid entry looks like 07.
        If txtFDate12.TextLength <> "2" Then
            MsgBox("Please enter valid Financial Year")
            txtFDate12.Focus()
            Exit Sub
        End If


        If txtFDate22.TextLength <> "2" Then
            MsgBox("Please enter valid Financial Year")
            txtFDate22.Focus()
            Exit Sub
        End If

        ' The number must be exactly 10 characters here, before the "Mobile No. " label is
        ' prepended below. That fixed length is what lets the later Mid calls recover the digits.
        If txtMobileNo1.TextLength <> "10" Then
            MsgBox("Please enter valid Mobile No")
            txtMobileNo1.Focus()
            Exit Sub
        End If

        ' Upper-casing happens before Submit, so the name and city are stored in capitals in
        ' tblCompany and tblFinancialYear. It also happens before the proper-case conversion used
        ' for tblUserMaster.
        txtCompany.Text = UCase(txtCompany.Text)
        txtCity.Text = UCase(txtCity.Text)

        ' An empty second address line takes the city, which has already been upper-cased at this
        ' point.
        If txtAddress2.Text = "" Then
            txtAddress2.Text = txtCity.Text
        End If
        ' The two date pickers are shown and given text built from the fixed and typed year boxes,
        ' and Submit and the tblFinancialYear insert read their Text. They are hidden again only
        ' after that insert, so any exit in between leaves them on screen.
        dtpFYear1.Visible = True
        dtpFYear2.Visible = True
        dtpFYear1.Text = txtFDate11.Text + txtFDate12.Text
        dtpFYear2.Text = txtFDate21.Text + txtFDate22.Text


        ' Copying User.txt to the chosen drive tests that the drive can be written. Any failure
        ' stops the save with a message, except for the "Application path" choice, where the error
        ' is ignored and the save continues.
        Try
            source = Application.StartupPath + "\User.txt"
            destination = cboDatabaseDrive.Text + "\User.txt"
            FileCopy(source, destination)
        Catch
            If cboDatabaseDrive.Text <> "Application path" Then
                MsgBox(cboDatabaseDrive.Text + " drive is not available ")
                Exit Sub
            End If
        End Try
        ' These labels are written back into the boxes, so Submit stores them as part of the
        ' values. They are added only after the drive check, so an exit there leaves the boxes
        ' as typed.
        txtMobileNo1.Text = "Mobile No. " + txtMobileNo1.Text
        txtGSTIN.Text = "GSTIN : " + txtGSTIN.Text
        txtEmail.Text = "Email Id : " + txtEmail.Text

        ' CreateDatabase sets YearCode, dbname and DBLocation, which the tblUser update below
        ' writes, so it must run first. An exception from its folder or file copies is not caught
        ' here and ends the handler before Submit.
        CreateDatabase()

        ' The connection is started only after the database files have been copied. FNL and FCL
        ' are taken after upper-casing because Submit writes them into tblCompany. For example, a
        ' 12-character company name gives an FNL of 12.
        StartingConnection1()
        FNL = txtCompany.TextLength
        FCL = txtCity.TextLength
        FirmCity = txtCity.Text

        Submit()
        ' On failure the labels added above are cut off again so the user can retry with the
        ' original entries. "Mobile No. " is 11 characters, so Mid from position 12 returns the 10
        ' digits. The date pickers stay visible on this path.
        If flagInsert = False Then
            txtMobileNo1.Text = Mid(txtMobileNo1.Text, Len("Mobile No. ") + 1)
            txtGSTIN.Text = Mid(txtGSTIN.Text, Len("GSTIN : ") + 1)
            txtEmail.Text = Mid(txtEmail.Text, Len("Email Id : ") + 1)
            Exit Sub
        End If
        ' MBId and CPUId come from outside this form and are recorded through getSQLResult, the
        ' same helper as the main company update.
        getSQLResult("Insert into tblInfo(MB,CPU) values( '" & MBId & "','" & CPUId & "')", False)
        ' For the startup-folder choice the stored DBLocation is blanked, although CreateDatabase
        ' had set it to the startup Database folder. For a drive it stays as the full folder path
        ' ending in a backslash.
        If cboDatabaseDrive.Text = "Application path" Then
            DBLocation = ""
        End If
        ' Written through getSQLResultStart, a different helper from the company update. The
        ' statement has no WHERE clause, so it sets these columns on every tblUser row.
        getSQLResultStart("Update tblUser set YearCode='" & YearCode & "',DBLocation='" & DBLocation & "',Mode='" & SqlText(cboMode.Text) & "'", False)

        ' Recovers the bare digits from the labelled text. "Mobile No. " plus 10 digits is 21
        ' characters, so Var1 = 21 - 9 = 12, and Mid from 12 returns the last 10 characters. Var2
        ' was last set by StateCode inside Submit; because of the 10-digit check the length is
        ' always 21 here, so Var2 is always replaced before tblUserMaster is written.
        If txtMobileNo1.TextLength > 10 Then
            Var1 = Val(txtMobileNo1.TextLength) - 9
            Var2 = Mid(txtMobileNo1.Text, Var1, txtMobileNo1.TextLength)
        End If
        ' The user name is the upper-cased company name turned into proper case, so NEW STORE
        ' becomes New Store. Any quote in it is doubled by SqlText.
        getSQLResultStart("Update tblUserMaster set UserName='" & SqlText(StrConv(txtCompany.Text, vbProperCase)) & "',MobileNo='" & Var2 & "'", False)

        ' The row name uses the literal prefix Soft1 plus the same four-digit year code, so year
        ' boxes 07 and 08 give Soft1 0708. CreateDatabase named the file from SoftCode instead,
        ' and the two names match only when SoftCode is Soft1.
        dbname = "Soft1" & " " & txtFDate12.Text + txtFDate22.Text
        ' The date-picker texts are written exactly as shown, so this row holds the same strings
        ' as FYear1 and FYear2 in tblCompany.
        getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('" & dbname & "','" & SqlText(txtCompany.Text) & "','" & dtpFYear1.Text & "','" & dtpFYear2.Text & "')", False)
        dtpFYear1.Visible = False
        dtpFYear2.Visible = False

        ' CompanyNature is set before ControlRoomUpdate is called.
        CompanyNature = cboNature.Text
        ControlRoomUpdate()

        ' After a successful create the entry boxes are locked, the create button is hidden and
        ' update is enabled. frmCompanyCreate_Load undoes the locks and the enabling, but it sets
        ' only Enabled on the create button, not Visible.
        txtCompany.ReadOnly = True
        txtProprietor.ReadOnly = True
        txtPrefix.ReadOnly = True
        txtAddress1.ReadOnly = True
        txtAddress2.ReadOnly = True
        txtCity.ReadOnly = True
        txtMobileNo1.ReadOnly = True
        txtMobileNo2.ReadOnly = True
        txtDLNo.ReadOnly = True
        txtTinNo.ReadOnly = True
        txtCSTNo.ReadOnly = True
        txtEmail.ReadOnly = True
        txtCAEmail.ReadOnly = True
        txtWebsite.ReadOnly = True
        cboNature.Enabled = False
        cboStatus.Enabled = False
        cmdCreateCompany.Visible = False
        cmdUpdate.Enabled = True
        MsgBox("Company create successfully. Please register software")
        ' ShowDialog blocks until the activation form closes, so this handler finishes only after
        ' that.
        frmActivation.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies two template Access files from the startup Database folder and records where they
    ''' went. For a chosen drive the target is drive\SoftwareBrand\Database, created level by level
    ''' if missing; otherwise the copies land beside the templates. Database.Accdb becomes "SoftCode
    ''' YearCode.Accdb" and Soft.Accdb becomes "SoftCode.Accdb". YearCode joins the two year boxes,
    ''' so 07 and 08 give 0708.
    ''' </summary>
    Private Sub CreateDatabase()
        Dim sourceDatabase As String
        Dim sourceSoftware As String
        Dim DestinationDatabase As String
        Dim DestinationSoftware As String
        Dim DestinationDatabaseTest As String
        Dim DestinationSoftwareTest As String
        Dim SourceDatabaseTest As String
        Dim SourceSoftwareTest As String

        If cboDatabaseDrive.Text <> "Application path" Then
            ' MkDir creates one level per call, so the brand folder must exist before the Database
            ' folder inside it is made.
            If System.IO.Directory.Exists(cboDatabaseDrive.Text + "\" + SoftwareBrand) Then

            Else
                MkDir(cboDatabaseDrive.Text + "\" + SoftwareBrand)
            End If

            If System.IO.Directory.Exists(cboDatabaseDrive.Text + "\" + SoftwareBrand + "\Database") Then

            Else
                MkDir(cboDatabaseDrive.Text + "\" + SoftwareBrand + "\Database")
            End If

            YearCode = txtFDate12.Text + txtFDate22.Text
            dbname = SoftCode & " " & YearCode
            sourceDatabase = Application.StartupPath + "\Database\Database.Accdb"
            DestinationDatabase = cboDatabaseDrive.Text + "\" + SoftwareBrand + "\Database\" & dbname & ".Accdb"
            sourceSoftware = Application.StartupPath + "\Database\Soft.Accdb"
            DestinationSoftware = cboDatabaseDrive.Text + "\" + SoftwareBrand + "\Database\" & SoftCode & ".Accdb"

            ' DBLocation keeps the trailing backslash so a file name can be appended directly.
            DBLocation = cboDatabaseDrive.Text + "\" + SoftwareBrand + "\Database\"
            FileCopy(sourceDatabase, DestinationDatabase)
            FileCopy(sourceSoftware, DestinationSoftware)
        Else
            ' Same naming as the drive branch, but all files stay in the startup Database folder.
            ' In the second FileCopy the template Soft.Accdb is the first argument, so it is
            ' copied to SoftCode.Accdb, as in the drive branch.
            YearCode = txtFDate12.Text + txtFDate22.Text
            dbname = SoftCode & " " & YearCode
            SourceDatabaseTest = Application.StartupPath + "\Database\Database.Accdb"
            DestinationDatabaseTest = Application.StartupPath + "\Database\" & dbname & ".Accdb"
            DestinationSoftwareTest = Application.StartupPath + "\Database\Soft.Accdb"
            SourceSoftwareTest = Application.StartupPath + "\Database\" & SoftCode & ".Accdb"
            DBLocation = Application.StartupPath + "\Database\"
            FileCopy(SourceDatabaseTest, DestinationDatabaseTest)
            FileCopy(DestinationSoftwareTest, SourceSoftwareTest)
        End If

    End Sub

    ''' <summary>
    ''' Writes the form into tblCompany in both the main and the reports database. Errors are shown
    ''' in a message box and leave flagInsert False, so CmdSave_Click stops before its remaining
    ''' inserts when this update fails.
    ''' </summary>
    Private Sub Submit()
        ' Cleared first so that every early exit below, including an exception, reports failure to
        ' the caller.
        flagInsert = False
        Try
            ' The state name goes into the shared Var1 before StateCode is called, and the
            ' state-code box is then filled from Var2. These are the same steps as
            ' cboState_SelectedIndexChanged, so typed state text is also covered.
            Var1 = cboState.Text
            StateCode()
            txtStateCode.Text = Var2

            ' Case is set on the boxes themselves, so the form shows what is stored: prefix, DL
            ' number and GSTIN in capitals, and the two e-mail boxes and website in lower case.
            ' The e-mail label added by CmdSave_Click is lower-cased as well, but it keeps its
            ' 11-character length, so the later Mid removal still works.
            txtPrefix.Text = UCase(txtPrefix.Text)
            txtEmail.Text = LCase(txtEmail.Text)
            txtCAEmail.Text = LCase(txtCAEmail.Text)
            txtWebsite.Text = LCase(txtWebsite.Text)
            txtDLNo.Text = UCase(txtDLNo.Text)

            txtGSTIN.Text = UCase(txtGSTIN.Text)
            ' Every text value passes through SqlText, while the date-picker texts and FNL and FCL
            ' are concatenated as they are. The statement has no WHERE clause, so it updates every
            ' row of tblCompany in the target database.
            strQuery = "update tblCompany set FirmName='" & SqlText(txtCompany.Text) _
                                 & "',FPrefix='" & SqlText(txtPrefix.Text) _
                                 & "',FProprietor='" & SqlText(txtProprietor.Text) _
                                 & "',FAddress1='" & SqlText(txtAddress1.Text) _
                                 & "',FAddress2='" & SqlText(txtAddress2.Text) _
                                 & "',FCity='" & SqlText(txtCity.Text) _
                                 & "',FState='" & SqlText(cboState.Text) _
                                 & "',FStateCode='" & SqlText(txtStateCode.Text) _
                                 & "',FGSTIN='" & SqlText(txtGSTIN.Text) _
                                 & "',FTINNo='" & SqlText(txtTinNo.Text) _
                                 & "',FCstNo='" & SqlText(txtCSTNo.Text) _
                                 & "',FMobileNo1='" & SqlText(txtMobileNo1.Text) _
                                 & "',FMobileNo2='" & SqlText(txtMobileNo2.Text) _
                                 & "',FDLNo='" & SqlText(txtDLNo.Text) _
                                 & "',FEmailId='" & SqlText(txtEmail.Text) _
                                 & "',CAEmail='" & SqlText(txtCAEmail.Text) _
                                 & "',FWebsite='" & SqlText(txtWebsite.Text) _
                                 & "',FNature='" & SqlText(cboNature.Text) _
                                 & "',FStatus='" & SqlText(cboStatus.Text) _
                                 & "',FYear1='" & dtpFYear1.Text _
                                 & "',FYear2='" & dtpFYear2.Text _
                                 & "',FNL='" & FNL _
                                 & "',FCL='" & FCL _
                                 & "'"
            ' A Nothing result from the main update ends Submit with flagInsert still False. The
            ' reports update's result is not checked, and reaching the next lines sets the success
            ' message and the flag.
            If getSQLResult(strQuery, False) Is Nothing Then Exit Sub
            getSQLResultReports(strQuery, False)
            txtMsg.Text = "Create company Successfully."
            flagInsert = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, so it's becomes
    ''' it''s. An empty string comes back empty.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Fills the form from the first row that strsql returns on conSoft, read into a table named
    ''' tblCompany in a fresh DataSet. With no row the form is left unchanged. Any error, such as a
    ''' missing column, shows Err.Description, and fields set before the failure keep their new
    ''' values.
    ''' </summary>
    Private Sub load(ByVal strsql As String)
        Try
            Dim dsSoft As New DataSet
            dsSoft.Clear()
            Dim daSoft As New OleDbDataAdapter(strsql, conSoft)
            daSoft.Fill(dsSoft, "tblCompany")
            If dsSoft.Tables("tblCompany").Rows.Count > 0 Then
                Dim dr As DataRow = dsSoft.Tables("tblCompany").Rows(0)

                FirmId = dr("FirmId").ToString()

                txtCompany.Text = dr("FirmName").ToString()
                txtPrefix.Text = dr("FPrefix").ToString()
                txtProprietor.Text = dr("FProprietor").ToString()
                txtAddress1.Text = dr("FAddress1").ToString()
                txtAddress2.Text = dr("FAddress2").ToString()
                txtCity.Text = dr("FCity").ToString()
                cboState.Text = dr("FState").ToString()
                txtStateCode.Text = dr("FStateCode").ToString()
                txtGSTIN.Text = dr("FGSTIN").ToString()
                txtTinNo.Text = dr("FTinNo").ToString()
                txtCSTNo.Text = dr("FCstNo").ToString()
                txtMobileNo1.Text = dr("FMobileNo1").ToString()
                txtMobileNo2.Text = dr("FMobileNo2").ToString()
                txtDLNo.Text = dr("FDlNo").ToString()
                txtEmail.Text = dr("FEmailId").ToString()
                txtCAEmail.Text = dr("CAEmail").ToString()
                txtWebsite.Text = dr("FWebsite").ToString()
                cboNature.Text = dr("FNature").ToString()
                cboStatus.Text = dr("FStatus").ToString()
                dtpFYear1.Text = dr("FYear1").ToString()
                dtpFYear2.Text = dr("FYear2").ToString()
                daSoft.Dispose()
                dsSoft.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' With ExitAlert equal to "True" the user is asked first, and End runs only on a Yes stored in
    ''' Answer. Otherwise End stops the whole application at once.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                End
            End If
        Else
            End
        End If
    End Sub
#End Region

#Region " Form Load "
    ''' <summary>
    ''' Resets the form for a new entry. Every CompanyStop flag is set so each visible box is a
    ''' focus stop, fields are unlocked, create is enabled and update disabled, and the photo path
    ''' is cleared. PicRefresh_Click calls it again, which resets these settings but keeps the typed
    ''' text.
    ''' </summary>
    Private Sub frmCompanyCreate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblPhoto.Text = ""
        CompanyStopPrefix = True
        CompanyStopProprietor = True
        CompanyStopAddress1 = True
        CompanyStopAddress2 = True
        CompanyStopCity = True
        CompanyStopMobileNo1 = True
        CompanyStopMobileNo2 = True
        CompanyStopDLNo = True
        CompanyStopTINNo = True
        CompanyStopEmail = True
        CompanyStopCAEmail = True
        CompanyStopCSTNo = True
        CompanyStopWebsite = True
        CompanyStopNature = True
        CompanyStopStatus = True

        txtCompany.ReadOnly = False
        txtProprietor.ReadOnly = False
        txtPrefix.ReadOnly = False
        txtAddress1.ReadOnly = False
        txtAddress2.ReadOnly = False
        txtCity.ReadOnly = False
        txtMobileNo1.ReadOnly = False
        txtMobileNo2.ReadOnly = False
        txtDLNo.ReadOnly = False
        txtTinNo.ReadOnly = False
        txtCSTNo.ReadOnly = False
        txtEmail.ReadOnly = False
        txtCAEmail.ReadOnly = False
        txtWebsite.ReadOnly = False
        cboNature.Enabled = True
        cboStatus.Enabled = True
        cmdCreateCompany.Enabled = True
        cmdUpdate.Enabled = False
        txtCompany.Focus()

        ' "yy" gives two digits, matching the length check in CmdSave_Click. DateAdd moves one
        ' year on, so the second box always holds the next year's two digits, even across a
        ' century change such as 99 followed by 00.
        txtFDate12.Text = Format(Today, "yy")
        txtFDate22.Text = Format(DateAdd(DateInterval.Year, 1, Today), "yy")
    End Sub

    ''' <summary>
    ''' Reads the first tblCompanyControl row on conSoft1 and uses each column as the visibility
    ''' switch for the matching label and box. Each value is converted from text to Boolean; text VB
    ''' cannot convert, such as an empty field, raises an error that is shown, and controls set
    ''' before it stay changed. Address2 and MobileNo2 have a box here but no label of their own.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim dsSoft As New DataSet
            dsSoft.Clear()
            Dim daSoft As New OleDbDataAdapter(strsql, conSoft1)
            daSoft.Fill(dsSoft, "tblCompanyControl")
            If dsSoft.Tables("tblCompanyControl").Rows.Count > 0 Then
                Dim dr As DataRow = dsSoft.Tables("tblCompanyControl").Rows(0)

                lblPrefix.Visible = dr("Prefix").ToString()
                lblProprietor.Visible = dr("Proprietor").ToString()
                lblAddress.Visible = dr("Address1").ToString()
                lblCity.Visible = dr("City").ToString()
                lblMobileNo.Visible = dr("MobileNo1").ToString()
                lblDLNo.Visible = dr("DLNo").ToString()
                lblTINNo.Visible = dr("TINNo").ToString()
                lblCSTNo.Visible = dr("CSTNo").ToString()
                lblEmail.Visible = dr("Email").ToString()
                lblCAEmail.Visible = dr("CAEmail").ToString()
                lblWebsite.Visible = dr("Website").ToString()
                lblNature.Visible = dr("Nature").ToString()
                lblStatus.Visible = dr("Status").ToString()

                txtPrefix.Visible = dr("Prefix").ToString()
                txtProprietor.Visible = dr("Proprietor").ToString()
                txtAddress1.Visible = dr("Address1").ToString()
                txtAddress2.Visible = dr("Address2").ToString()
                txtCity.Visible = dr("City").ToString()
                txtMobileNo1.Visible = dr("MobileNo1").ToString()
                txtMobileNo2.Visible = dr("MobileNo2").ToString()
                txtDLNo.Visible = dr("DLNo").ToString()
                txtTinNo.Visible = dr("TINNo").ToString()
                txtCSTNo.Visible = dr("CSTNo").ToString()
                txtEmail.Visible = dr("Email").ToString()
                txtCAEmail.Visible = dr("CAEmail").ToString()
                txtWebsite.Visible = dr("Website").ToString()
                cboNature.Visible = dr("Nature").ToString()
                cboStatus.Visible = dr("Status").ToString()
                daSoft.Dispose()
                dsSoft.Dispose()
            End If

        Catch
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the same row source as LoadShow but puts the columns into the shared CompanyStop
    ''' flags. Every KeyDown handler compares these flags with "True", so a box whose stored value
    ''' does not come out as "True" is skipped by the Enter and Up chains.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim dsSoft As New DataSet
            dsSoft.Clear()
            Dim daSoft As New OleDbDataAdapter(strsql, conSoft1)
            daSoft.Fill(dsSoft, "tblCompanyControl")
            If dsSoft.Tables("tblCompanyControl").Rows.Count > 0 Then
                Dim dr As DataRow = dsSoft.Tables("tblCompanyControl").Rows(0)

                CompanyStopPrefix = dr("Prefix").ToString()
                CompanyStopProprietor = dr("Proprietor").ToString()
                CompanyStopAddress1 = dr("Address1").ToString()
                CompanyStopAddress2 = dr("Address2").ToString()
                CompanyStopCity = dr("City").ToString()
                CompanyStopMobileNo1 = dr("MobileNo1").ToString()
                CompanyStopMobileNo2 = dr("MobileNo2").ToString()
                CompanyStopDLNo = dr("DLNo").ToString()
                CompanyStopTINNo = dr("TINNo").ToString()
                CompanyStopEmail = dr("Email").ToString()
                CompanyStopCAEmail = dr("CAEmail").ToString()
                CompanyStopCSTNo = dr("CSTNo").ToString()
                CompanyStopWebsite = dr("Website").ToString()
                CompanyStopNature = dr("Nature").ToString()
                CompanyStopStatus = dr("Status").ToString()
                daSoft.Dispose()
                dsSoft.Dispose()
            End If

        Catch
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces each label's caption with the text in the matching tblCompanyControl column of the
    ''' first row on conSoft1. With no row the designed captions stay.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim dsSoft As New DataSet
            dsSoft.Clear()
            Dim daSoft As New OleDbDataAdapter(strsql, conSoft1)
            daSoft.Fill(dsSoft, "tblCompanyControl")
            If dsSoft.Tables("tblCompanyControl").Rows.Count > 0 Then
                Dim dr As DataRow = dsSoft.Tables("tblCompanyControl").Rows(0)

                lblPrefix.Text = dr("Prefix").ToString()
                lblProprietor.Text = dr("Proprietor").ToString()
                lblAddress.Text = dr("Address1").ToString()
                lblCity.Text = dr("City").ToString()
                lblMobileNo.Text = dr("MobileNo1").ToString()
                lblDLNo.Text = dr("DLNo").ToString()
                lblTINNo.Text = dr("TINNo").ToString()
                lblEmail.Text = dr("Email").ToString()
                lblCAEmail.Text = dr("CAEmail").ToString()
                lblCSTNo.Text = dr("CSTNo").ToString()
                lblWebsite.Text = dr("Website").ToString()
                lblNature.Text = dr("Nature").ToString()
                lblStatus.Text = dr("Status").ToString()
                daSoft.Dispose()
                dsSoft.Dispose()
            End If

        Catch
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Opening the list on focus lets a choice be made with the arrow keys right after Enter lands
    ''' here. Any exception is shown in a message box instead of being raised.
    ''' </summary>
    Private Sub cboNature_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNature.GotFocus
        Try
            cboNature.DroppedDown = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region " TextBox KeyDown "
    ''' <summary>
    ''' Enter upper-cases the name and moves to the first following control that is visible and
    ''' whose CompanyStop flag is "True", tested in the order below. The handlers that follow repeat
    ''' this pattern from their own starting points. When no stop remains, the save handler runs
    ''' directly. The CST box appears twice in the chain, so its first test decides.
    ''' </summary>
    Private Sub txtCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompany.KeyDown
        If e.KeyCode = Keys.Enter Then

            txtCompany.Text = UCase(txtCompany.Text)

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
                Call CmdSave_Click(Me, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter always goes to the proprietor box without checking its visibility or flag. Up is not
    ''' handled here.
    ''' </summary>
    Private Sub txtPrefix_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrefix.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtProprietor.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter applies proper case and continues the forward chain from Address1. Up goes straight
    ''' back to the company name.
    ''' </summary>
    Private Sub txtProprietor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProprietor.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtProprietor.Text = StrConv(txtProprietor.Text, vbProperCase)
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
                Call CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtCompany.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter applies proper case, so MAIN ROAD becomes Main Road. Up always returns to the
    ''' proprietor box.
    ''' </summary>
    Private Sub txtAddress1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress1.Text = StrConv(txtAddress1.Text, vbProperCase)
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
                Call CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtProprietor.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Up walks the chain backwards with the same visible-and-flag test and ends at the company
    ''' name, which is never skipped.
    ''' </summary>
    Private Sub txtAddress2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress2.Text = StrConv(txtAddress2.Text, vbProperCase)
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
                Call CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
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
    ''' City gets proper case here, but CmdSave_Click upper-cases it again before it is stored.
    ''' </summary>
    Private Sub txtCity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCity.Text = StrConv(txtCity.Text, vbProperCase)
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
                Call CmdSave_Click(Me, e)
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
    ''' The mobile number is not reformatted here; its 10-character rule is checked only when
    ''' saving.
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
                Call CmdSave_Click(Me, e)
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
    ''' This forward order differs from the earlier boxes: TIN, e-mail, DL, CST, website, CA e-mail,
    ''' then nature. The final fallback is the first year box instead of saving.
    ''' </summary>
    Private Sub txtMobileNo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobileNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtTinNo.Visible = True And CompanyStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf txtCAEmail.Visible = True And CompanyStopCAEmail = "True" Then
                txtCAEmail.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                txtFDate12.Focus()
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
    ''' The DL number is lower-cased on Enter, but Submit upper-cases it again before storing. Up
    ''' goes to the GSTIN box, whose Enter leads here.
    ''' </summary>
    Private Sub txtDLNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDLNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDLNo.Text = LCase(txtDLNo.Text)
            If txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf txtCAEmail.Visible = True And CompanyStopCAEmail = "True" Then
                txtCAEmail.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                txtFDate12.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtGSTIN.Focus()
        Else

        End If

    End Sub

    ''' <summary>
    ''' Enter tries e-mail first, and the last fallback is the first year box. Up walks back through
    ''' DL, the mobile boxes and the address to the company name.
    ''' </summary>
    Private Sub txtTinNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTinNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtEmail.Visible = True And CompanyStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtDLNo.Visible = True And CompanyStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtCSTNo.Visible = True And CompanyStopCSTNo = "True" Then
                txtCSTNo.Focus()
            ElseIf txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf txtCAEmail.Visible = True And CompanyStopCAEmail = "True" Then
                txtCAEmail.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                txtFDate12.Focus()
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
    ''' From CST the forward chain checks only website, CA e-mail and nature before falling back to
    ''' the year box.
    ''' </summary>
    Private Sub txtCstNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCSTNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtWebsite.Visible = True And CompanyStopWebsite = "True" Then
                txtWebsite.Focus()
            ElseIf txtCAEmail.Visible = True And CompanyStopCAEmail = "True" Then
                txtCAEmail.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                txtFDate12.Focus()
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
    ''' Enter leaves the flag-based chain: it lower-cases the address and always goes to the state
    ''' list. From there Enter leads on to the state-code, GSTIN and DL boxes.
    ''' </summary>
    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEmail.Text = LCase(txtEmail.Text)
            cboState.Focus()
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
    ''' The forward chain offers CA e-mail, then nature, then the first year box.
    ''' </summary>
    Private Sub txtWebsite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWebsite.KeyDown
        If e.KeyCode = Keys.Enter Then

            If txtCAEmail.Visible = True And CompanyStopCAEmail = "True" Then
                txtCAEmail.Focus()
            ElseIf cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                txtFDate12.Focus()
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
    ''' Enter goes to the first year box. Going back uses Left, since Up and Down move through the
    ''' list's items.
    ''' </summary>
    Private Sub cboNature_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboNature.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFDate12.Focus()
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

    Private Sub cboStatus_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.GotFocus
        cboStatus.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter saves directly from the status list, with no visibility or flag check. Left returns to
    ''' nature.
    ''' </summary>
    Private Sub cboStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStatus.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Left Then
            cboNature.Focus()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Enter moves to the second picker and Up to the status list. The second picker's Enter
    ''' continues to the drive list.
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
            cboDatabaseDrive.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            dtpFYear1.Focus()
        End If
    End Sub

    Private Sub cboType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.GotFocus
        cboType.DroppedDown = True
    End Sub

    ''' <summary>
    ''' The chosen path is kept as the label's text, which cmdPhotoUpdate_Click reads as the file to
    ''' store. Cancelling keeps the previous text.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblPhoto.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Picks the target column from cboType, with an empty choice defaulting to Logo; any other
    ''' text is refused before a command is built. Logo maps to Logo1 and Background to Background1,
    ''' while the two signature names are used as they are.
    ''' </summary>
    Private Sub cmdPhotoUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPhotoUpdate.Click
        Dim ColumnName As String
        If cboType.Text = "" Then
            cboType.Text = "Logo"
        End If
        If cboType.Text = "Logo" Then
            ColumnName = "Logo1"
        ElseIf cboType.Text = "Signature1" Then
            ColumnName = "Signature1"
        ElseIf cboType.Text = "Signature2" Then
            ColumnName = "Signature2"
        ElseIf cboType.Text = "Background" Then
            ColumnName = "Background1"
        Else
            MsgBox("Invalid")
            Exit Sub
        End If


        ' The column name goes into the SQL text because a column cannot be a parameter, and here
        ' it only ever takes one of the four fixed names above. The row is fixed to FirmId F00001;
        ' if no such row exists, ExecuteNonQuery changes nothing and raises no error.
        strQuery = "Update tblCompany  set " & ColumnName & " = @Logo  where FirmId='F00001'"
        dbSqlCommand = New OleDbCommand()
        dbSqlCommand.CommandText = strQuery
        dbSqlCommand.Connection = conSoft
        ' The parameter is variable-length binary with the largest size so a whole file fits.
        ' OleDb binds parameters by position, so it fills the single @Logo placeholder, and its
        ' value is set only after the file has been read.
        dbSqlCommand.Parameters.Add(New OleDbParameter("@Logo", OleDbType.VarBinary, Integer.MaxValue, "Logo"))
        ' lblPhoto.Text must hold the path picked in cmdBrowse_Click. An empty path (the load
        ' handler clears it) or a missing file is reported and nothing is stored.
        If Not File.Exists(lblPhoto.Text) Then
            MsgBox("Please select an image file")
            Exit Sub
        End If
        Dim fInfo As New FileInfo(lblPhoto.Text)
        Dim fStream As New FileStream(lblPhoto.Text, FileMode.Open)
        ' The array is sized from the file length because Dim myData(n - 1) gives n elements. A
        ' 2048-byte file fills indices 0 to 2047, and an empty file gives an empty array.
        Dim myData(fInfo.Length - 1) As Byte
        fStream.Read(myData, 0, fInfo.Length)
        fStream.Close()

        Dim sUnicodeEncoding As String
        Dim ASCIIEncoding1 As New ASCIIEncoding()

        sUnicodeEncoding = ASCIIEncoding1.GetString(myData)


        ' The raw bytes are what get stored.
        dbSqlCommand.Parameters("@Logo").Value = myData

        ' Runs on conSoft, which must already be open; this handler does not open it.
        dbSqlCommand.ExecuteNonQuery()
        ' The label that held the path now holds a status text. A second click without browsing
        ' again is reported as having no file chosen.
        lblPhoto.Text = "Insert Successfully."


    End Sub

    ''' <summary>
    ''' Opens the control-settings form as an MDI child of MDIForm2.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        frmCompanyControl.MdiParent = MDIForm2
        frmCompanyControl.Show()
    End Sub

    ''' <summary>
    ''' Re-runs the load handler to reset flags, locks, buttons and year boxes without clearing the
    ''' typed entries.
    ''' </summary>
    Private Sub PicRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRefresh.Click
        frmCompanyCreate_Load(Me, e)
    End Sub

    ''' <summary>
    ''' Shared by both year boxes: KeyDown decides whether a key is allowed, and the KeyPress for
    ''' the same keystroke reads that decision. The two events must stay paired.
    ''' </summary>
    Private nonNumberEntered As Boolean = False

    ''' <summary>
    ''' A key is allowed when it is an unshifted top-row digit, a number-pad digit or Backspace. D5
    ''' and NumPad5 pass, while Shift+D5 and letters are blocked. Enter and Up are also flagged, but
    ''' they only move focus.
    ''' </summary>
    Private Sub txtFDate12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFDate12.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtFDate22.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            cboNature.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Setting Handled keeps the character out of the box, which is how non-digits are rejected.
    ''' Keys without a character, such as arrows, raise no KeyPress and are unaffected.
    ''' </summary>
    Private Sub txtFDate12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFDate12.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter as the first year box. Enter moves to the drive list, where Enter saves,
    ''' and Up returns to the first year box.
    ''' </summary>
    Private Sub txtFDate22_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFDate22.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            cboDatabaseDrive.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtFDate12.Focus()
        End If
    End Sub

    Private Sub txtFDate22_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFDate22.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter goes forward to nature when it is a stop, otherwise to the first year box. Up always
    ''' returns to the website box.
    ''' </summary>
    Private Sub txtCAEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCAEmail.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboNature.Visible = True And CompanyStopNature = "True" Then
                cboNature.Focus()
            Else
                txtFDate12.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtWebsite.Focus()
        End If
    End Sub

    Private Sub cboDatabaseDrive_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatabaseDrive.GotFocus
        cboDatabaseDrive.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter here saves. This is the last step of the Enter chain that runs through the two year
    ''' boxes.
    ''' </summary>
    Private Sub cboDatabaseDrive_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDatabaseDrive.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Left Then
            txtFDate22.Focus()
        End If
    End Sub

    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        cboMode.DroppedDown = True
    End Sub

    Private Sub cboState_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.GotFocus
        cboState.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves to the state-code box, which is normally filled automatically from the
    ''' selection. Left returns to e-mail.
    ''' </summary>
    Private Sub cboState_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboState.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtStateCode.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtEmail.Focus()
        End If
    End Sub

    Private Sub txtStateCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStateCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtGSTIN.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboState.Focus()
        End If
    End Sub

    ''' <summary>
    ''' GSTIN is upper-cased here and again in Submit, and Enter then goes to the DL box.
    ''' </summary>
    Private Sub txtGSTIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGSTIN.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtGSTIN.Text = UCase(txtGSTIN.Text)
            txtDLNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtStateCode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each new state selection refills the state-code box: the name is placed in the shared Var1,
    ''' StateCode runs, and the box takes Var2.
    ''' </summary>
    Private Sub cboState_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboState.SelectedIndexChanged
        Var1 = cboState.Text
        StateCode()
        txtStateCode.Text = Var2
    End Sub
End Class
