Imports System.Windows.Forms.DialogResult
Imports System.IO
Imports System.Management
''' <summary>
''' Login window that runs the start-up licence and user checks and then opens the company database.
''' Load applies a date-based colour theme, reads the single settings row from tblUser, checks or
''' records the machine's hardware IDs, and pre-fills the user's credentials. The login button then
''' validates the user, the expiry date, the company number and the password before it opens the
''' main MDI form. Most state passes between methods through shared variables declared elsewhere,
''' such as UserId, Password, SoftCode, YearCode, DBLocation and dbname, so the order of calls
''' matters.
''' </summary>
Public Class frmLogin2
    ''' <summary>
    ''' Counts wrong password attempts in cmdLogin_Click. The first wrong entry moves it from 0 to 1
    ''' and the second from 1 to 2. A third wrong entry finds it at 2 and ends the application, so
    ''' three failures are allowed in total.
    ''' </summary>
    Dim LoginTime As Integer = 0
    ''' <summary>
    ''' Lock, SavePassword and NoofCompany hold the text of the tblUser row read by
    ''' loadindividualLastUser. Lock "F" sends that method down the first-activation branch, and
    ''' Lock "Y" shows the activation panel. SavePassword is compared with the text "True" and is
    ''' set to "False" after the first auto-fill. NoofCompany caps the company digit that can be
    ''' taken from the soft code.
    ''' </summary>
    Dim Lock, OpeningDate, SaveLastUser, SavePassword, NoofCompany As String
    ''' <summary>
    ''' MBIdCheck and CPUIdCheck hold the IDs read from the running machine, which are compared with
    ''' the MB and CPU values stored in tblInfo. When LoginStatus is "First User", Load picks the
    ''' fixed user U0000001 instead of the last user.
    ''' </summary>
    Dim MBIdCheck, CPUIdCheck, LoginStatus As String

    ''' <summary>
    ''' Load runs its steps in a set order: apply the theme, prepare the audio, hide the date
    ''' holders, open the start-up connection, read tblUser (which may end the application or show
    ''' the activation panel), load the user, fill a saved password, and finally check the soft and
    ''' year codes.
    ''' </summary>
    Private Sub FrmLogin2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Festival()
        ' Var1 is a shared scratch variable. The player on frmVideo gets the MP3 path only when
        ' the file exists, so a missing file leaves the player untouched.
        Var1 = Application.StartupPath & "\Files\Audio\janganman.mp3"
        If IO.File.Exists(Var1) Then
            frmVideo.VideoPlayer.settings.volume = 100
            frmVideo.VideoPlayer.URL = Var1
        End If
        If My.Computer.Network.IsAvailable Then
        End If
        ' These pickers and labels are moved to 1500,800, far outside the 743x356 area the
        ' festival pictures cover. They stay out of sight but keep working as date holders for the
        ' comparisons below.
        dtpVDate.Location = New Point(1500, 800)
        dtpToday.Location = New Point(1500, 800)
        lblLockingDate.Location = New Point(1500, 800)
        lblToday.Location = New Point(1500, 800)
        dtpOPDate.Location = New Point(1500, 800)
        lblOpdate.Location = New Point(1500, 800)
        ' The connection is set up before any query in this method. The loaders below use
        ' conSoftStart, and getSQLResultStart is called from here as well.
        StartingConnection()
        mytable = getSQLResultStart("Select * from tblFinancialYear", False)


        ' dtpToday is set to today, and dtpVDate defaults to seven days ahead, for example the
        ' 10th gives the 17th. On a first activation this default is what gets written to tblUser
        ' as VDate. Otherwise the stored VDate or the user's LockingDate overwrites it.
        dtpToday.Text = Today
        dtpVDate.Text = DateAdd(DateInterval.Day, 7, Today)
        ' This must run before the user lookup, because it sets UserId, LoginStatus, SavePassword,
        ' SoftCode, YearCode and RNo, and those values are read on the following lines.
        loadindividualLastUser("Select * from tblUser")


        ' The first-user case loads the fixed id U0000001. Otherwise the last user id from tblUser
        ' is used, with any single quotes doubled so they stay inside the SQL string literal.
        If LoginStatus = "First User" Then
            loadindividualUser("Select * from tblUserMaster where UserId='U0000001'")
        Else
            loadindividualUser("Select * from tblUserMaster where UserId='" & Replace(UserId, "'", "''") & "'")
        End If
        ' The stored password is filled in only when the saved flag is "True". The flag is then
        ' flipped, so the txtUserName_LostFocus handler will not fill it a second time.
        If SavePassword = "True" Then
            txtPassword.Text = Password
            SavePassword = "False"
        End If


        ' The label uses the same "SoftCode YearCode" format that cmdLogin_Click uses to build the
        ' database file name.
        lblCode.Text = txtSoftCode.Text & " " & txtYearCode.Text
        ' An empty soft code, either because tblUser had no row or its column was blank, ends the
        ' application immediately with no message.
        If SoftCode = "" Then
            End
        End If
        ' An empty year code opens the company creation dialog modally. Otherwise a non-empty RNo
        ' relabels the button as "Settings" and hides the key-entry fields on frmActivation.
        If YearCode = "" Then
            frmCompanyCreate.ShowDialog()
        Else
            If RNo <> "" Then
                cmdRegisteredNow.Text = "Settings"
                ActivationVisibleFalse()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Compares dtpToday.Text with fixed "dd-MMM-yy" strings through an ElseIf chain, so only the
    ''' first matching branch runs. Each branch recolours the labels, text boxes and, in most
    ''' branches, the buttons. It then lays one picture over the form at 0,0 with size 743x356.
    ''' Because the match is on exact text, a picker showing another date format matches nothing,
    ''' and the design colours stay as they are.
    ''' </summary>
    Private Sub Festival()

        ' For example, when the picker text is "01-Jan-24", this DarkBlue branch runs, hides
        ' lblLoginWindows and shows PictureNewYear.
        If dtpToday.Text = "01-Jan-22" Or dtpToday.Text = "01-Jan-23" Or dtpToday.Text = "01-Jan-24" Or dtpToday.Text = "01-Jan-25" Or dtpToday.Text = "01-Jan-26" Then  'Festival 
            lblCode.BackColor = Color.DarkBlue : lblCode.ForeColor = Color.White
            lblLoginWindows.BackColor = Color.DarkBlue : lblLoginWindows.ForeColor = Color.White : lblLoginWindows.Visible = False
            lblSoftCode.BackColor = Color.DarkBlue : lblSoftCode.ForeColor = Color.White
            lblYearCode.BackColor = Color.DarkBlue : lblYearCode.ForeColor = Color.White
            lblUserName.BackColor = Color.DarkBlue : lblUserName.ForeColor = Color.White
            lblPassword.BackColor = Color.DarkBlue : lblPassword.ForeColor = Color.White
            ChkSavePassword.BackColor = Color.DarkBlue : ChkSavePassword.ForeColor = Color.White
            lblForgotPassword.BackColor = Color.DarkBlue : lblForgotPassword.ForeColor = Color.White
            txtSoftCode.ForeColor = Color.DarkBlue
            txtYearCode.ForeColor = Color.DarkBlue
            txtUserName.ForeColor = Color.DarkBlue
            txtPassword.ForeColor = Color.DarkBlue
            cmdLogin.BackColor = Color.DarkBlue : cmdLogin.ForeColor = Color.White
            cmdExit.BackColor = Color.DarkBlue : cmdExit.ForeColor = Color.White
            cmdRegisteredNow.BackColor = Color.DarkBlue : cmdRegisteredNow.ForeColor = Color.White
            PictureNewYear.Location = New Point(0, 0) : PictureNewYear.Size = New Point(743, 356) : PictureNewYear.Visible = True
        ElseIf dtpToday.Text = "26-Jan-21" Or dtpToday.Text = "26-Jan-22" Or dtpToday.Text = "26-Jan-23" Or dtpToday.Text = "26-Jan-24" Or dtpToday.Text = "26-Jan-25" Then  'Festival
            lblCode.BackColor = Color.Green : lblCode.ForeColor = Color.White
            lblLoginWindows.BackColor = Color.Green : lblLoginWindows.ForeColor = Color.White : lblLoginWindows.Visible = False
            lblSoftCode.BackColor = Color.Green : lblSoftCode.ForeColor = Color.White
            lblYearCode.BackColor = Color.Green : lblYearCode.ForeColor = Color.White
            lblUserName.BackColor = Color.Green : lblUserName.ForeColor = Color.White
            lblPassword.BackColor = Color.Green : lblPassword.ForeColor = Color.White
            ChkSavePassword.BackColor = Color.Green : ChkSavePassword.ForeColor = Color.White
            lblForgotPassword.BackColor = Color.Green : lblForgotPassword.ForeColor = Color.White
            txtSoftCode.ForeColor = Color.Green
            txtYearCode.ForeColor = Color.Green
            txtUserName.ForeColor = Color.Green
            txtPassword.ForeColor = Color.Green
            cmdLogin.BackColor = Color.Green : cmdLogin.ForeColor = Color.White
            cmdExit.BackColor = Color.Green : cmdExit.ForeColor = Color.White
            cmdRegisteredNow.BackColor = Color.Green : cmdRegisteredNow.ForeColor = Color.White
            Picture26Jan.Location = New Point(0, 0) : Picture26Jan.Size = New Point(743, 356) : Picture26Jan.Visible = True
        ElseIf dtpToday.Text = "28-Mar-21" Or dtpToday.Text = "29-Mar-21" Then  'Festival 
            lblCode.BackColor = Color.Green : lblCode.ForeColor = Color.White
            lblLoginWindows.BackColor = Color.Green : lblLoginWindows.ForeColor = Color.White : lblLoginWindows.Visible = False
            lblSoftCode.BackColor = Color.Green : lblSoftCode.ForeColor = Color.White
            lblYearCode.BackColor = Color.Green : lblYearCode.ForeColor = Color.White
            lblUserName.BackColor = Color.Green : lblUserName.ForeColor = Color.White
            lblPassword.BackColor = Color.Green : lblPassword.ForeColor = Color.White
            ChkSavePassword.BackColor = Color.Green : ChkSavePassword.ForeColor = Color.White
            lblForgotPassword.BackColor = Color.Green : lblForgotPassword.ForeColor = Color.White
            txtSoftCode.ForeColor = Color.Green
            txtYearCode.ForeColor = Color.Green
            txtUserName.ForeColor = Color.Green
            txtPassword.ForeColor = Color.Green
            cmdLogin.BackColor = Color.Green : cmdLogin.ForeColor = Color.White
            cmdExit.BackColor = Color.Green : cmdExit.ForeColor = Color.White
            cmdRegisteredNow.BackColor = Color.Green : cmdRegisteredNow.ForeColor = Color.White
            PictureHoli.Location = New Point(0, 0) : PictureHoli.Size = New Point(743, 356) : PictureHoli.Visible = True
        ElseIf dtpToday.Text = "13-Apr-21" Or dtpToday.Text = "14-Apr-21" Or dtpToday.Text = "15-Apr-21" Or dtpToday.Text = "16-Apr-21" Or dtpToday.Text = "17-Apr-21" Or dtpToday.Text = "18-Apr-21" Or dtpToday.Text = "19-Apr-21" Or dtpToday.Text = "20-Apr-21" Or dtpToday.Text = "21-Apr-21" Then  'Festival 
            lblCode.BackColor = Color.Green : lblCode.ForeColor = Color.White
            lblLoginWindows.BackColor = Color.Green : lblLoginWindows.ForeColor = Color.White : lblLoginWindows.Visible = False
            lblSoftCode.BackColor = Color.Green : lblSoftCode.ForeColor = Color.White
            lblYearCode.BackColor = Color.Green : lblYearCode.ForeColor = Color.White
            lblUserName.BackColor = Color.Green : lblUserName.ForeColor = Color.White
            lblPassword.BackColor = Color.Green : lblPassword.ForeColor = Color.White
            ChkSavePassword.BackColor = Color.Green : ChkSavePassword.ForeColor = Color.White
            lblForgotPassword.BackColor = Color.Green : lblForgotPassword.ForeColor = Color.White
            txtSoftCode.ForeColor = Color.Green
            txtYearCode.ForeColor = Color.Green
            txtUserName.ForeColor = Color.Green
            txtPassword.ForeColor = Color.Green
            cmdLogin.BackColor = Color.Green : cmdLogin.ForeColor = Color.White
            cmdExit.BackColor = Color.Green : cmdExit.ForeColor = Color.White
            cmdRegisteredNow.BackColor = Color.Green : cmdRegisteredNow.ForeColor = Color.White
            PictureRamnavmi.Location = New Point(0, 0) : PictureRamnavmi.Size = New Point(743, 356) : PictureRamnavmi.Visible = True
        ElseIf dtpToday.Text = "21-Jul-20" Then  'Festival 
            lblCode.BackColor = Color.SteelBlue : lblCode.ForeColor = Color.White
            lblLoginWindows.BackColor = Color.SteelBlue : lblLoginWindows.ForeColor = Color.White : lblLoginWindows.Visible = False
            lblSoftCode.BackColor = Color.SteelBlue : lblSoftCode.ForeColor = Color.White
            lblYearCode.BackColor = Color.SteelBlue : lblYearCode.ForeColor = Color.White
            lblUserName.BackColor = Color.SteelBlue : lblUserName.ForeColor = Color.White
            lblPassword.BackColor = Color.SteelBlue : lblPassword.ForeColor = Color.White
            ChkSavePassword.BackColor = Color.SteelBlue : ChkSavePassword.ForeColor = Color.White
            lblForgotPassword.BackColor = Color.SteelBlue : lblForgotPassword.ForeColor = Color.White
            txtSoftCode.ForeColor = Color.SteelBlue
            txtYearCode.ForeColor = Color.SteelBlue
            txtUserName.ForeColor = Color.SteelBlue
            txtPassword.ForeColor = Color.SteelBlue
            cmdLogin.BackColor = Color.SteelBlue : cmdLogin.ForeColor = Color.White
            cmdExit.BackColor = Color.SteelBlue : cmdExit.ForeColor = Color.White
            cmdRegisteredNow.BackColor = Color.SteelBlue : cmdRegisteredNow.ForeColor = Color.White
            PictureBakrid.Location = New Point(0, 0) : PictureBakrid.Size = New Point(743, 356) : PictureBakrid.Visible = True
        ElseIf dtpToday.Text = "15-Aug-21" Or dtpToday.Text = "15-Aug-22" Or dtpToday.Text = "15-Aug-23" Or dtpToday.Text = "15-Aug-24" Or dtpToday.Text = "15-Aug-25" Then  'Festival 
            lblCode.BackColor = Color.Green : lblCode.ForeColor = Color.White
            ' Unlike most branches, this one leaves lblLoginWindows visible, with a white
            ' background and orange-red text.
            lblLoginWindows.BackColor = Color.White : lblLoginWindows.ForeColor = Color.OrangeRed
            lblSoftCode.BackColor = Color.Green : lblSoftCode.ForeColor = Color.White
            lblYearCode.BackColor = Color.Green : lblYearCode.ForeColor = Color.White
            lblUserName.BackColor = Color.Green : lblUserName.ForeColor = Color.White
            lblPassword.BackColor = Color.Green : lblPassword.ForeColor = Color.White
            ChkSavePassword.BackColor = Color.Green : ChkSavePassword.ForeColor = Color.White
            lblForgotPassword.BackColor = Color.OrangeRed : lblForgotPassword.ForeColor = Color.White
            txtSoftCode.ForeColor = Color.OrangeRed
            txtYearCode.ForeColor = Color.OrangeRed
            txtUserName.ForeColor = Color.OrangeRed
            txtPassword.ForeColor = Color.OrangeRed
            cmdLogin.BackColor = Color.Green : cmdLogin.ForeColor = Color.White
            cmdExit.BackColor = Color.Green : cmdExit.ForeColor = Color.White
            cmdRegisteredNow.BackColor = Color.Green : cmdRegisteredNow.ForeColor = Color.White
            Picture15August.Location = New Point(0, 0) : Picture15August.Size = New Point(743, 356) : Picture15August.Visible = True
        ElseIf dtpToday.Text = "30-Aug-21" Then  'Festival 
            lblCode.BackColor = Color.DarkGreen : lblCode.ForeColor = Color.White
            lblLoginWindows.BackColor = Color.DarkGreen : lblLoginWindows.ForeColor = Color.White
            lblSoftCode.BackColor = Color.NavajoWhite : lblSoftCode.ForeColor = Color.DarkGreen
            lblYearCode.BackColor = Color.NavajoWhite : lblYearCode.ForeColor = Color.DarkGreen
            lblUserName.BackColor = Color.NavajoWhite : lblUserName.ForeColor = Color.DarkGreen
            lblPassword.BackColor = Color.NavajoWhite : lblPassword.ForeColor = Color.DarkGreen
            ChkSavePassword.BackColor = Color.DarkGreen : ChkSavePassword.ForeColor = Color.White
            lblForgotPassword.BackColor = Color.DarkGreen : lblForgotPassword.ForeColor = Color.White
            txtSoftCode.ForeColor = Color.DarkGreen
            txtYearCode.ForeColor = Color.DarkGreen
            txtUserName.ForeColor = Color.DarkGreen
            txtPassword.ForeColor = Color.DarkGreen
            cmdLogin.BackColor = Color.NavajoWhite : cmdLogin.ForeColor = Color.DarkGreen
            cmdExit.BackColor = Color.NavajoWhite : cmdExit.ForeColor = Color.DarkGreen
            cmdRegisteredNow.BackColor = Color.NavajoWhite : cmdRegisteredNow.ForeColor = Color.DarkGreen
            PictureKrishnaJanmastmi.Location = New Point(0, 0) : PictureKrishnaJanmastmi.Size = New Point(743, 356) : PictureKrishnaJanmastmi.Visible = True
        ElseIf dtpToday.Text = "17-Sep-21" Then  'Festival 
            lblCode.BackColor = Color.NavajoWhite : lblCode.ForeColor = Color.Crimson
            lblLoginWindows.BackColor = Color.NavajoWhite : lblLoginWindows.ForeColor = Color.Crimson
            lblSoftCode.BackColor = Color.Moccasin : lblSoftCode.ForeColor = Color.Crimson
            lblYearCode.BackColor = Color.Moccasin : lblYearCode.ForeColor = Color.Crimson
            lblUserName.BackColor = Color.Moccasin : lblUserName.ForeColor = Color.Crimson
            lblPassword.BackColor = Color.Moccasin : lblPassword.ForeColor = Color.Crimson
            ChkSavePassword.BackColor = Color.DarkGreen : ChkSavePassword.ForeColor = Color.White
            lblForgotPassword.BackColor = Color.DarkGreen : lblForgotPassword.ForeColor = Color.White
            txtSoftCode.ForeColor = Color.DarkGreen
            txtYearCode.ForeColor = Color.DarkGreen
            txtUserName.ForeColor = Color.DarkGreen
            txtPassword.ForeColor = Color.DarkGreen
            cmdLogin.BackColor = Color.Moccasin : cmdLogin.ForeColor = Color.Crimson
            cmdExit.BackColor = Color.Moccasin : cmdExit.ForeColor = Color.Crimson
            cmdRegisteredNow.BackColor = Color.Moccasin : cmdRegisteredNow.ForeColor = Color.Crimson
            PictureVishkarmaPuja.Location = New Point(0, 0) : PictureVishkarmaPuja.Size = New Point(743, 356) : PictureVishkarmaPuja.Visible = True
        ElseIf dtpToday.Text = "07-Oct-21" Or dtpToday.Text = "08-Oct-21" Or dtpToday.Text = "09-Oct-21" Or dtpToday.Text = "10-Oct-21" Or dtpToday.Text = "11-Oct-21" Or dtpToday.Text = "12-Oct-21" Or dtpToday.Text = "13-Oct-21" Or dtpToday.Text = "14-Oct-21" Then  'Festival 
            lblCode.BackColor = Color.Black : lblCode.ForeColor = Color.Goldenrod
            lblLoginWindows.BackColor = Color.Black : lblLoginWindows.ForeColor = Color.Goldenrod
            lblSoftCode.BackColor = Color.Black : lblSoftCode.ForeColor = Color.Goldenrod
            lblYearCode.BackColor = Color.Black : lblYearCode.ForeColor = Color.Goldenrod
            lblUserName.BackColor = Color.Black : lblUserName.ForeColor = Color.Goldenrod
            lblPassword.BackColor = Color.Black : lblPassword.ForeColor = Color.Goldenrod
            ChkSavePassword.BackColor = Color.Black : ChkSavePassword.ForeColor = Color.Goldenrod
            lblForgotPassword.BackColor = Color.Black : lblForgotPassword.ForeColor = Color.Goldenrod
            txtSoftCode.ForeColor = Color.Goldenrod
            txtYearCode.ForeColor = Color.Goldenrod
            txtUserName.ForeColor = Color.Goldenrod
            txtPassword.ForeColor = Color.Goldenrod
            cmdLogin.BackColor = Color.Black : cmdLogin.ForeColor = Color.Goldenrod
            cmdExit.BackColor = Color.Black : cmdExit.ForeColor = Color.Goldenrod
            cmdRegisteredNow.BackColor = Color.Black : cmdRegisteredNow.ForeColor = Color.Goldenrod
            PictureNavratri.Location = New Point(0, 0) : PictureNavratri.Size = New Point(743, 356) : PictureNavratri.Visible = True
        ElseIf dtpToday.Text = "02-Oct-21" Or dtpToday.Text = "02-Oct-22" Or dtpToday.Text = "02-Oct-23" Or dtpToday.Text = "02-Oct-24" Or dtpToday.Text = "02-Oct-25" Then  'Festival 
            lblCode.BackColor = Color.SaddleBrown : lblCode.ForeColor = Color.LemonChiffon
            ' The label is hidden before it is recoloured, so the colours only take effect if
            ' something shows it again later.
            lblLoginWindows.Visible = False
            lblLoginWindows.BackColor = Color.SaddleBrown : lblLoginWindows.ForeColor = Color.LemonChiffon
            lblSoftCode.BackColor = Color.SaddleBrown : lblSoftCode.ForeColor = Color.LemonChiffon
            lblYearCode.BackColor = Color.SaddleBrown : lblYearCode.ForeColor = Color.LemonChiffon
            lblUserName.BackColor = Color.SaddleBrown : lblUserName.ForeColor = Color.LemonChiffon
            lblPassword.BackColor = Color.SaddleBrown : lblPassword.ForeColor = Color.LemonChiffon
            ChkSavePassword.BackColor = Color.SaddleBrown : ChkSavePassword.ForeColor = Color.LemonChiffon
            lblForgotPassword.BackColor = Color.SaddleBrown : lblForgotPassword.ForeColor = Color.LemonChiffon
            txtSoftCode.ForeColor = Color.SaddleBrown
            txtYearCode.ForeColor = Color.SaddleBrown
            txtUserName.ForeColor = Color.SaddleBrown
            txtPassword.ForeColor = Color.SaddleBrown
            cmdLogin.BackColor = Color.SaddleBrown : cmdLogin.ForeColor = Color.LemonChiffon
            cmdExit.BackColor = Color.SaddleBrown : cmdExit.ForeColor = Color.LemonChiffon
            cmdRegisteredNow.BackColor = Color.SaddleBrown : cmdRegisteredNow.ForeColor = Color.LemonChiffon
            PictureGandhiJayanti.Location = New Point(0, 0) : PictureGandhiJayanti.Size = New Point(743, 356) : PictureGandhiJayanti.Visible = True
        ElseIf dtpToday.Text = "15-Oct-21" Then  'Festival 
            lblCode.BackColor = Color.Black : lblCode.ForeColor = Color.Goldenrod
            lblLoginWindows.BackColor = Color.Black : lblLoginWindows.ForeColor = Color.Goldenrod
            lblSoftCode.BackColor = Color.Black : lblSoftCode.ForeColor = Color.Orange
            lblYearCode.BackColor = Color.Black : lblYearCode.ForeColor = Color.Orange
            lblUserName.BackColor = Color.Black : lblUserName.ForeColor = Color.Orange
            lblPassword.BackColor = Color.Black : lblPassword.ForeColor = Color.Orange
            ChkSavePassword.BackColor = Color.Black : ChkSavePassword.ForeColor = Color.Orange
            lblForgotPassword.BackColor = Color.Black : lblForgotPassword.ForeColor = Color.Orange
            txtSoftCode.ForeColor = Color.Orange
            txtYearCode.ForeColor = Color.Orange
            txtUserName.ForeColor = Color.Orange
            txtPassword.ForeColor = Color.Orange
            cmdLogin.BackColor = Color.Black : cmdLogin.ForeColor = Color.Orange
            cmdExit.BackColor = Color.Black : cmdExit.ForeColor = Color.Orange
            cmdRegisteredNow.BackColor = Color.Black : cmdRegisteredNow.ForeColor = Color.Goldenrod
            PictureVijyaDasmi.Location = New Point(0, 0) : PictureVijyaDasmi.Size = New Point(743, 356) : PictureVijyaDasmi.Visible = True
        ElseIf dtpToday.Text = "02-Nov-21" Or dtpToday.Text = "03-Nov-21" Or dtpToday.Text = "04-Nov-21" Then  'Festival 
            lblCode.BackColor = Color.White : lblCode.ForeColor = Color.SaddleBrown
            lblLoginWindows.BackColor = Color.White : lblLoginWindows.ForeColor = Color.SaddleBrown
            lblSoftCode.BackColor = Color.White : lblSoftCode.ForeColor = Color.SaddleBrown
            lblYearCode.BackColor = Color.White : lblYearCode.ForeColor = Color.SaddleBrown
            lblUserName.BackColor = Color.White : lblUserName.ForeColor = Color.SaddleBrown
            lblPassword.BackColor = Color.White : lblPassword.ForeColor = Color.SaddleBrown
            ChkSavePassword.BackColor = Color.Green : ChkSavePassword.ForeColor = Color.White
            lblForgotPassword.BackColor = Color.SaddleBrown : lblForgotPassword.ForeColor = Color.White
            txtSoftCode.ForeColor = Color.OrangeRed
            txtYearCode.ForeColor = Color.OrangeRed
            txtUserName.ForeColor = Color.OrangeRed
            txtPassword.ForeColor = Color.OrangeRed
            PictureDiwali.Location = New Point(0, 0) : PictureDiwali.Size = New Point(743, 356) : PictureDiwali.Visible = True
        ElseIf dtpToday.Text = "08-Nov-21" Or dtpToday.Text = "09-Nov-21" Or dtpToday.Text = "10-Nov-21" Then  'Festival 
            lblCode.BackColor = Color.SeaGreen : lblCode.ForeColor = Color.Gold
            lblLoginWindows.BackColor = Color.SeaGreen : lblLoginWindows.ForeColor = Color.Gold
            lblSoftCode.BackColor = Color.SeaGreen : lblSoftCode.ForeColor = Color.Gold
            lblYearCode.BackColor = Color.SeaGreen : lblYearCode.ForeColor = Color.Gold
            lblUserName.BackColor = Color.SeaGreen : lblUserName.ForeColor = Color.Gold
            lblPassword.BackColor = Color.SeaGreen : lblPassword.ForeColor = Color.Gold
            ChkSavePassword.BackColor = Color.SeaGreen : ChkSavePassword.ForeColor = Color.Gold
            lblForgotPassword.BackColor = Color.SeaGreen : lblForgotPassword.ForeColor = Color.Gold
            txtSoftCode.ForeColor = Color.SeaGreen
            txtYearCode.ForeColor = Color.SeaGreen
            txtUserName.ForeColor = Color.SeaGreen
            txtPassword.ForeColor = Color.SeaGreen
            cmdLogin.BackColor = Color.SeaGreen : cmdLogin.ForeColor = Color.Gold
            cmdExit.BackColor = Color.SeaGreen : cmdExit.ForeColor = Color.Gold
            cmdRegisteredNow.BackColor = Color.SeaGreen : cmdRegisteredNow.ForeColor = Color.Gold
            PictureChathPuja.Location = New Point(0, 0) : PictureChathPuja.Size = New Point(743, 356) : PictureChathPuja.Visible = True
        ElseIf dtpToday.Text = "25-Dec-21" Or dtpToday.Text = "25-Dec-22" Or dtpToday.Text = "25-Dec-23" Or dtpToday.Text = "25-Dec-24" Or dtpToday.Text = "25-Dec-25" Then  'Festival 
            lblCode.BackColor = Color.LightYellow : lblCode.ForeColor = Color.Maroon
            lblLoginWindows.BackColor = Color.LightYellow : lblLoginWindows.ForeColor = Color.Maroon
            lblLoginWindows.Visible = False
            lblSoftCode.BackColor = Color.LightYellow : lblSoftCode.ForeColor = Color.Maroon
            lblYearCode.BackColor = Color.LightYellow : lblYearCode.ForeColor = Color.Maroon
            lblUserName.BackColor = Color.LightYellow : lblUserName.ForeColor = Color.Maroon
            lblPassword.BackColor = Color.LightYellow : lblPassword.ForeColor = Color.Maroon
            ChkSavePassword.BackColor = Color.LightYellow : ChkSavePassword.ForeColor = Color.Maroon
            lblForgotPassword.BackColor = Color.LightYellow : lblForgotPassword.ForeColor = Color.Maroon
            txtSoftCode.ForeColor = Color.Maroon
            txtYearCode.ForeColor = Color.Maroon
            txtUserName.ForeColor = Color.Maroon
            txtPassword.ForeColor = Color.Maroon
            cmdLogin.BackColor = Color.LightYellow : cmdLogin.ForeColor = Color.Maroon
            cmdExit.BackColor = Color.LightYellow : cmdExit.ForeColor = Color.Maroon
            cmdRegisteredNow.BackColor = Color.LightYellow : cmdRegisteredNow.ForeColor = Color.Maroon
            Picture25December.Location = New Point(0, 0) : Picture25December.Size = New Point(743, 356) : Picture25December.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Fills a DataSet from conSoftStart with the given query and uses only the first row, so with
    ''' duplicate user names the first returned row wins. It copies the id, name, mobile number,
    ''' category, both passwords and LockingDate into shared variables and form controls. That date
    ''' becomes the per-user expiry checked in cmdLogin_Click. When no row is found, it clears the
    ''' credentials and the password box but leaves txtUserName and dtpVDate unchanged.
    ''' </summary>
    Private Sub loadindividualUser(ByVal strsql As String)
        Try
            Dim drow As DataRow
            Dim ds As New DataSet
            Dim adp As OleDb.OleDbDataAdapter


            ds.Clear()
            adp = New OleDb.OleDbDataAdapter(strsql, conSoftStart)
            adp.Fill(ds, "tblUserMaster")

            If ds.Tables("tblUserMaster").Rows.Count > 0 Then
                drow = ds.Tables("tblUserMaster").Rows(0)
                UserId = drow("UserId").ToString
                UserName = drow("UserName").ToString
                txtUserName.Text = drow("UserName").ToString
                UserMobileNo = drow("MobileNo").ToString
                UserCategory = drow("Category").ToString
                Password = drow("Password1").ToString
                HighSecurityPassword = drow("Password2").ToString
                ' A DBNull LockingDate cannot convert to a date and throws. Control then goes to
                ' the Catch block, and the fields assigned above keep their new values.
                dtpVDate.Value = drow("LockingDate")
                adp.Dispose()
                ds.Dispose()
            Else
                UserId = ""
                UserName = ""
                UserMobileNo = ""
                UserCategory = ""
                Password = ""
                HighSecurityPassword = ""
                txtPassword.Text = ""
            End If
            ' FirmName takes the box text. That is the stored user name when a row was found, or
            ' whatever was typed when none was.
            FirmName = txtUserName.Text

        Catch ex As Exception
            ' Any failure, such as a missing column or a failed connection, only shows the error
            ' text. The shared variables stay in whatever state they had reached.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first tblUser row into shared settings and fills the soft code, year code and
    ''' save-password box. It then checks the hardware or records it, depending on Lock. Unless Mode
    ''' is "Educational", it checks the renewal status, the expiry date and the opening date.
    ''' Finally it sets ExpiryDays. Because this runs from Load before the user lookup, its UserId
    ''' and flags drive which user is loaded next.
    ''' </summary>
    Private Sub loadindividualLastUser(ByVal strsql As String)
        Try
            Dim drow As DataRow
            Dim ds As New DataSet
            Dim adp As OleDb.OleDbDataAdapter

            ds.Clear()
            adp = New OleDb.OleDbDataAdapter(strsql, conSoftStart)
            adp.Fill(ds, "tblUser")

            If ds.Tables("tblUser").Rows.Count > 0 Then
                drow = ds.Tables("tblUser").Rows(0)
                UserId = drow("LastUserId").ToString
                txtSoftCode.Text = drow("SoftCode").ToString
                SoftCode = drow("SoftCode").ToString
                YearCode = drow("YearCode").ToString
                txtYearCode.Text = drow("YearCode").ToString
                ' VB converts the text "True" or "False" to a Boolean here. Empty or other text
                ' throws, and the method stops at the Catch message before any of the later fields
                ' are read.
                ChkSavePassword.Checked = drow("SavePassword").ToString
                SavePassword = drow("SavePassword").ToString
                NoofCompany = drow("NoofCompany").ToString
                Lock = drow("Lock").ToString
                RNo = drow("RNo").ToString
                DBLocation = drow("DBLocation").ToString
                LoginStatus = drow("LoginStatus").ToString
                Mode = drow("Mode").ToString
                SoftwareStatus = drow("Status").ToString

                ' An empty DBLocation falls back to the Database folder under the start-up path.
                ' The trailing separator matters, because cmdLogin_Click appends the database name
                ' and ".Accdb" directly to this value.
                If DBLocation = "" Then
                    DBLocation = Application.StartupPath & "/Database/"
                End If
                AppPath = Application.StartupPath
                AppStartupPath = Application.StartupPath


                ' The opening date defaults to today. When Lock is not "F", the stored ADate
                ' replaces it, and a stored ADate later than today triggers the "(101)" lock
                ' below.
                dtpOPDate.Text = Strings.Format(Today, "dd-MMM-yy")
                ' When Lock is anything other than "F", the stored dates are loaded and the live
                ' hardware is compared with tblInfo. When Lock is "F", the else branch records
                ' this machine and marks the row as activated.
                If Lock <> "F" Then
                    dtpOPDate.Text = Strings.Format(CDate(drow("ADate").ToString), "dd-MMM-yy")
                    dtpVDate.Text = Strings.Format(CDate(drow("VDate").ToString), "dd-MMM-yy")
                    SoftwareValidity = Strings.Format(CDate(drow("VDate")), "dd-MMM-yy")
                    GetCPUIdCheck()
                    MBIdCheck = GetMotherboardSerialNumber()
                    MBId = MBIdCheck
                    ' The comparison is skipped when SoftType is "Allow" or the motherboard serial
                    ' equals the fixed literal. Otherwise the tblInfo row is looked up by the live
                    ' serial. No row ends the application with code 501. A stored MB that differs
                    ' gives 502, and a stored CPU id that differs from the live one gives 503.
                    If SoftType <> "Allow" And MBIdCheck <> "BSN12345678901234567" Then
                        mytable = getSQLResultStart("Select * from tblInfo where MB='" & MBIdCheck & "'", False)
                        If mytable.Rows.Count > 0 Then
                            MBId = mytable.Rows(0)("MB").ToString
                            CPUId = mytable.Rows(0)("CPU").ToString
                        Else
                            MsgBox("501 : Invalid")
                            End
                        End If

                        If MBIdCheck <> MBId Then
                            MsgBox("502 : Invalid")
                            End
                        End If
                        If CPUIdCheck <> CPUId Then
                            MsgBox("503 : Invalid")
                            End
                        End If
                    End If
                Else
                    ' On first activation, CPUId, HDDId (through HDDSerailNo) and MBId are read
                    ' from the machine and the MB/CPU pair is inserted into tblInfo. tblUser then
                    ' gets ADate set to today, VDate set to dtpVDate (the seven-day default from
                    ' Load), and Lock set to 'T'. The update has no WHERE clause, so every tblUser
                    ' row changes.
                    GetCPUId()
                    HDDSerailNo()
                    MBId = GetMotherboardSerialNumber()
                    getSQLResultStart("Insert into tblInfo (MB,CPU) values('" & MBId & "','" & CPUId & "') ", False)
                    getSQLResultStart("update tblUser set ADate='" & dtpToday.Text & "',VDate='" & dtpVDate.Text & "',Lock='T'  ", False)

                End If

                ' Educational mode skips all the checks. "No Renewal" sets ExpiryDays to "0" and
                ' leaves before the day count below. Next, an expired VDate (for example VDate the
                ' 10th and today the 11th) writes Lock='Y' and shows the activation panel. An
                ' ADate after today does the same and appends "(101)". A Lock that is already "Y"
                ' only shows the panel. Because expiry is tested first, an expired licence whose
                ' ADate is also ahead never gets the "(101)" suffix.
                If Mode <> "Educational" Then
                    If SoftwareStatus = "No Renewal" Then
                        ExpiryDays = "0"
                        Exit Sub
                    ElseIf dtpVDate.Value < dtpToday.Value Then
                        getSQLResultStart("Update tblUser set Lock='Y'  ", False)
                        Panel1.Visible = True
                        cmdExit.BringToFront()
                        cmdActivate.Visible = True
                    ElseIf dtpOPDate.Value > dtpToday.Value Then
                        getSQLResultStart("Update tblUser set Lock='Y'  ", False)
                        lblMsg.Text = lblMsg.Text & " (101)"
                        Panel1.Visible = True
                        cmdExit.BringToFront()
                        cmdActivate.Visible = True
                    ElseIf Lock = "Y" Then
                        Panel1.Visible = True
                        cmdExit.BringToFront()
                        cmdActivate.Visible = True
                    End If
                End If
            End If
            ' Counts whole days from today to dtpVDate, and the result is negative once the date
            ' has passed. For example, today the 1st and VDate the 8th give 7. With no tblUser
            ' row, this uses the Load default and gives 7.
            ExpiryDays = DateDiff(DateInterval.Day, dtpToday.Value, dtpVDate.Value)
            adp.Dispose()
            ds.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Asks WMI's Win32_Processor class for its instances and keeps only the first ProcessorId,
    ''' because Id stops changing once it is non-empty. The value goes into CPUId for the
    ''' first-activation insert. A null ProcessorId or a WMI failure shows the message and leaves
    ''' CPUId unchanged.
    ''' </summary>
    Private Sub GetCPUId()
        Try
            Dim Id As String = String.Empty
            Dim strDriveSerial As String = String.Empty
            Dim mgtClass As ManagementClass = New ManagementClass("Win32_Processor")
            Dim mgtObjectCollection As ManagementObjectCollection = mgtClass.GetInstances()
            Dim mgtObject As ManagementObject
            For Each mgtObject In mgtObjectCollection
                If Id = String.Empty Then
                    Id = mgtObject.Properties("ProcessorId").Value.ToString()
                    Console.WriteLine("CPU ID : " & Id)
                End If
            Next
            Console.ReadLine()
            CPUId = Id
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same WMI read as GetCPUId but stores the result in CPUIdCheck, so the live
    ''' value can be compared with the CPU id stored in tblInfo without overwriting it.
    ''' </summary>
    Private Sub GetCPUIdCheck()
        Try
            Dim Id As String = String.Empty
            Dim strDriveSerial As String = String.Empty
            Dim mgtClass As ManagementClass = New ManagementClass("Win32_Processor")
            Dim mgtObjectCollection As ManagementObjectCollection = mgtClass.GetInstances()
            Dim mgtObject As ManagementObject
            For Each mgtObject In mgtObjectCollection
                If Id = String.Empty Then
                    Id = mgtObject.Properties("ProcessorId").Value.ToString()
                    Console.WriteLine("CPU ID : " & Id)
                End If
            Next
            Console.ReadLine()
            CPUIdCheck = Id
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the SerialNumber of the first Win32_BaseBoard instance, or an empty string when WMI
    ''' returns none. There is no Try here, so a null serial throws to the caller, and in
    ''' loadindividualLastUser that ends at its Catch message.
    ''' </summary>
    Function GetMotherboardSerialNumber() As String
        ' Create a ManagementObjectSearcher to query WMI
        Dim searcher As New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_BaseBoard")

        ' Iterate through the search results to retrieve the motherboard serial number
        For Each queryObj As ManagementObject In searcher.Get()
            ' Return the serial number
            Return queryObj.Properties("SerialNumber").Value.ToString()
        Next

        ' If the serial number couldn't be retrieved, return an empty string
        Return String.Empty
    End Function
    ''' <summary>
    ''' Queries disk and baseboard serials through WMI, then calls GetDriveSerialNumber, which is
    ''' what sets the shared HDDId.
    ''' </summary>
    Private Sub HDDSerailNo()
        Dim Drives = New ManagementObjectSearcher("select * from Win32_DiskDrive")
        For Each Drive As Object In Drives.Get()
            Dim hdd As String = Drive("SerialNumber")
        Next
        Dim boards = New ManagementObjectSearcher("select * from Win32_BaseBoard")
        For Each board As Object In boards.Get()
            Dim brd As String = board("SerialNumber")
        Next

        GetDriveSerialNumber()
    End Sub
    ''' <summary>
    ''' Uses late-bound Scripting.FileSystemObject to read the volume serial number of the drive
    ''' that holds the application's base directory. A drive that is not ready gives -1. Hex renders
    ''' the Long in upper-case hexadecimal, so 305419896 becomes "12345678" and -1 becomes
    ''' "FFFFFFFFFFFFFFFF". The result is stored in HDDId and also returned.
    ''' </summary>
    Function GetDriveSerialNumber() As String

        Dim numfso As Long
        Dim Fso As Object = CreateObject("Scripting.FileSystemObject")
        Dim ff As Object = Fso.GetDrive(Fso.GetDriveName(AppDomain.CurrentDomain.BaseDirectory))
        Dim strSerial As String

        If ff.IsReady Then
            numfso = ff.SerialNumber
        Else
            numfso = -1
        End If
        ff = Nothing
        Fso = Nothing
        strSerial = Hex(numfso)
        HDDId = strSerial
        Return strSerial

    End Function
    ''' <summary>
    ''' Enter runs the login handler directly, passing the key arguments as its EventArgs. Up moves
    ''' focus back to the user name, and F11 jumps to the soft code.
    ''' </summary>
    Private Sub txtPassword_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdLogin_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtUserName.Focus()
        ElseIf e.KeyCode = Keys.F11 Then
            txtSoftCode.Focus()
        End If
    End Sub
    Private Sub txtUserName_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Proper case capitalises each word, for example "ram kumar" becomes "Ram Kumar".
            ' Moving focus then fires txtUserName_LostFocus, which looks the user up by this
            ' converted text.
            txtUserName.Text = StrConv(txtUserName.Text, VbStrConv.ProperCase, 3)
            txtPassword.Focus()
        ElseIf e.KeyCode = Keys.F11 Then
            txtPassword.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves from the soft code to the year code, which triggers the soft code's LostFocus
    ''' normalisation.
    ''' </summary>
    Private Sub txtSoftCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSoftCode.KeyDown
        If e.KeyCode = Keys.Enter Then txtYearCode.Focus()
    End Sub

    ''' <summary>
    ''' Proper-cases the soft code, for example "abcd1" becomes "Abcd1", and refreshes lblCode. The
    ''' same text later forms the database file name, and its fifth character is read as the company
    ''' number.
    ''' </summary>
    Private Sub txtSoftCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSoftCode.LostFocus
        txtSoftCode.Text = StrConv(txtSoftCode.Text, VbStrConv.ProperCase, 3)
        lblCode.Text = txtSoftCode.Text & " " & txtYearCode.Text
    End Sub
    ''' <summary>
    ''' Enter skips the user name and goes straight to the password. Up returns to the soft code.
    ''' </summary>
    Private Sub txtYearCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYearCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPassword.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSoftCode.Focus()
        End If
    End Sub
    Private Sub txtYearCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYearCode.LostFocus
        lblCode.Text = txtSoftCode.Text & " " & txtYearCode.Text
    End Sub

    ''' <summary>
    ''' Reloads the user matching the typed name, so the password, the expiry date and the
    ''' saved-password fill all follow the name just entered. The flag is reset after one fill, the
    ''' same as in Load.
    ''' </summary>
    Private Sub txtUserName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.LostFocus
        loadindividualUser("Select * from tblUserMaster where UserName='" & Replace(txtUserName.Text, "'", "''") & "'")
        If SavePassword = "True" Then
            txtPassword.Text = Password
            SavePassword = "False"
        End If
    End Sub
    ''' <summary>
    ''' Hides the key and partner-code fields and the register buttons on the default frmActivation
    ''' instance. Once RNo is set, the dialog opened from the "Settings" button therefore shows no
    ''' activation entry.
    ''' </summary>
    Private Sub ActivationVisibleFalse()
        frmActivation.lblSerialKey.Visible = False
        frmActivation.txtProductKey.Visible = False
        frmActivation.lblPartnerCode.Visible = False
        frmActivation.txtPartnerCode.Visible = False
        frmActivation.lblMode.Visible = False
        frmActivation.cboMode.Visible = False
        frmActivation.cmdRegisteredNow.Visible = False
        frmActivation.cmdRegisteredLater.Visible = False
    End Sub
    ''' <summary>
    ''' The string "0" is converted to an opacity of 0, which hides the login window while the
    ''' activation dialog is open modally. Nothing here makes the window visible again.
    ''' </summary>
    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        Me.Opacity = "0"
        frmActivation.ShowDialog()
    End Sub
    Private Sub cmdRegisteredNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegisteredNow.Click
        Me.Opacity = "0"
        frmActivation.ShowDialog()
    End Sub
    ''' <summary>
    ''' The confirmation appears only after GenerateProductKey returns. Nothing here catches an
    ''' exception, so if it throws, the message is not shown.
    ''' </summary>
    Private Sub cmdGenerateProductKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerateProductKey.Click
        GenerateProductKey()
        MsgBox("Generate successfully.")
    End Sub

    Private Sub lblForgotPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblForgotPassword.Click
        frmForgotPassword.ShowDialog()
    End Sub

    Private Sub Picture15August_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture15August.Click

    End Sub

    ''' <summary>
    ''' When ExitAlert is "True", MsgExitWindow sets the shared Answer, and the form closes only on
    ''' Yes. Otherwise it closes straight away.
    ''' </summary>
    Private Sub cmdExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then Close() : Dispose()
        Else
            Close() : Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the user by the typed name, so the checks use current data even if LostFocus did not
    ''' fire. Each check that fails shows a message and exits in this order: unknown name, expiry,
    ''' company number, empty password, then wrong password. After that it sets the codes, checks
    ''' that the database file exists, saves the checkbox, logs the login, and opens the main form.
    ''' </summary>
    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click
        Try
            loadindividualUser("Select * from tblUserMaster where UserName='" & Replace(txtUserName.Text, "'", "''") & "'")

            If UserName = "" Then MsgBox("Invalid User Name") : txtUserName.Focus() : Exit Sub
            ' User U0000001 is exempt from expiry. For anyone else, a LockingDate on or before
            ' today is rejected, so a date equal to today already counts as expired.
            If UserId <> "U0000001" Then
                If dtpVDate.Value <= dtpToday.Value Then
                    MsgBox("User Expired.")
                    txtUserName.Focus()
                    Exit Sub
                End If
            End If

            ' The fifth character of the soft code is the company number. For example, "Abcd3"
            ' gives 3, and with NoofCompany "2" it is rejected. A non-digit character or a short
            ' code gives Val 0, which always passes.
            Var1 = Mid(txtSoftCode.Text, 5, 1)
            If Val(Var1) > Val(NoofCompany) Then MsgBox("Soft Code is not Registered.") : Exit Sub

            ' An empty password is rejected before any comparison and does not count as one of the
            ' limited attempts.
            If txtPassword.Text = "" Then MsgBox("Please enter password.") : txtPassword.Focus() : Exit Sub

            ' Matching the normal password sets SecurityAlert to "No". Matching the second
            ' password sets it to "Yes". The earlier UserName check guarantees both were loaded
            ' from a real row, so two empty strings never reach this point.
            If txtPassword.Text = Password Then
                SecurityAlert = "No"
            ElseIf txtPassword.Text = HighSecurityPassword Then
                SecurityAlert = "Yes"
            Else
                If LoginTime = 2 Then
                    MsgBox("You have entered password out of chance.", MsgBoxStyle.Critical)
                    End
                Else
                    MsgBox("Invalid Password")
                    LoginTime = LoginTime + 1
                    txtPassword.Text = ""
                    txtPassword.Focus()
                    Exit Sub
                End If
            End If


            ' The database name is the soft code and year code joined by a space, for example
            ' "Abcd1 2024", so the file looked for is DBLocation followed by "Abcd1 2024.Accdb".
            ' SoftCode and YearCode are updated before the existence check and keep these values
            ' even if the file is missing.
            dbname = txtSoftCode.Text & " " & txtYearCode.Text
            SoftCode = txtSoftCode.Text
            YearCode = txtYearCode.Text
            If File.Exists(DBLocation & dbname & ".Accdb") = False Then MsgBox("Database file does not exist.") : txtSoftCode.Focus() : Exit Sub
            StartingConnection1()

            ' Concatenating the Boolean produces True or False in the SQL, and every tblUser row
            ' is updated. The login record stores the time as text in a 12-hour form with AM/PM.
            getSQLResultStart("Update tblUser set SavePassword=" & ChkSavePassword.Checked & "", False)
            Var1 = Strings.Format(Now, "dd-MMM-yy hh:mm:ss tt")
            getSQLResultStart("Insert into tblUserLog(UserId,UserName,LogDateTime) values( '" & Replace(UserId, "'", "''") & "','" & Replace(UserName, "'", "''") & "','" & Var1 & "')", False)

            FYear = txtYearCode.Text
            FYear2 = txtYearCode.Text
            ' When MdiShow is False, the login window is hidden and MDIForm2 runs modally. Close
            ' therefore happens only after the main form is closed. When MdiShow is True, the
            ' login window just closes.
            If MdiShow = False Then
                Me.Opacity = "0"
                MDIForm2.ShowDialog()
            End If
            Me.Close() : Exit Sub
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Runs CreateFinancialYear and then ends the whole application. Unless it throws, this happens
    ''' whatever it did.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        CreateFinancialYear()
        End
    End Sub
End Class
