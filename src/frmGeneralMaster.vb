' Maintains the entries of tblGeneralMaster. Each entry is a name filed under a group from
' tblGroupMaster's 'General' list, plus two spare columns, C1 and C2, whose labels change with the
' group. The New and Update buttons set an insert or update flag and unlock the editors. Save
' validates the input and calls Submit, which runs one INSERT or UPDATE; a rename first goes
' through Update(), which rewrites the old value in other tables. Records reach the screen only
' through loadindividual, which also keeps the loaded name, group and C1 in fields so that a later
' rename can find the old values. Delete either marks the row as deleted or removes it, depending
' on a global setting.
Imports System.Data.OleDb
Public Class frmGeneralMaster
    ''' <summary>
    ''' True from the New click until Submit finishes, and cleared when a grid row is loaded. Submit
    ''' tests it before flagUpdate, so it picks the INSERT branch. It also turns on Save's
    ''' duplicate-name check.
    ''' </summary>
    Dim flagInsert As Boolean = False
    ''' <summary>
    ''' Set only by the Update button. Submit reads it only when flagInsert is False. If both flags
    ''' are False, Submit shows "Invalid" and writes nothing.
    ''' </summary>
    Dim flagUpdate As Boolean = False
    ''' <summary>
    ''' The record's name as read from the database, kept while txtName is edited. Update() uses it
    ''' to find the rows elsewhere that still hold the old name. It is blank when loadindividual
    ''' finds no row.
    ''' </summary>
    Dim Name1 As String
    ''' <summary>
    ''' The C1 value as loaded. It is used only by the State Code cascade, which matches the detail
    ''' tables on their old state code.
    ''' </summary>
    Dim C1 As String
    ''' <summary>
    ''' The group as loaded. A cascade runs only when this and the current combo text are the same
    ''' group, so moving an entry to another group renames nothing elsewhere.
    ''' </summary>
    Dim Group1 As String
    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example,
    ''' O'Neil becomes O''Neil. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
    ''' <summary>
    ''' The settings tested here are strings compared with "True" and "False", not Booleans. The
    ''' group list holds only 'General' groups whose Status is 'Show'. PicRefresh calls this handler
    ''' again to reload the form.
    ''' </summary>
    Private Sub frmGeneralMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombo(cboGroup, conSoft, "select Name from tblGroupMaster Where Groupp= 'General' And Status='Show'  order by Name ", "Name", "")
        lblMsg.Text = ""
        If GeneralSearch = "False" Then
            cboSearch.Visible = False
            lblSearch.Visible = False
        End If
        If DisplayLastEntry = "True" Then
            ' MaxCode puts the largest Id into txtId, and the query then loads that record. With
            ' the fixed-width Ids that AutoCode produces, the string maximum is the
            ' highest-numbered record.
            MaxCode()
            loadindividual("select * from tblGeneralMaster where Id='" + txtId.Text + "'")
        End If
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath + "\Files\Audio\GeneralMaster.mp3"
            If System.IO.File.Exists(Var1) Then
                frmVideo.VideoPlayer.settings.volume = 100
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        ' Only the three captions change, and VisibleTrue can later overwrite lblName.
        If Language1 = "Hindi" Then
            Hindi()
        End If
        cmdNew.Focus()
    End Sub
    Private Sub Hindi()
        lblId.Text = "आइडी संख्या" : lblName.Text = "नाम" : lblGroup.Text = "ग्रुप"
    End Sub
    ''' <summary>
    ''' Soft delete: the row stays in the table, tagged with DeleteMode 'Y', the user and the time.
    ''' fillgrid and the search list show only DeleteMode 'N' rows, so the entry disappears from
    ''' both, but the form keeps showing it because nothing is reloaded here.
    ''' </summary>
    Private Sub DeleteMode()
        Try
            If DeleteAlert = "True" Then
                Dim Answer As DialogResult = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Answer = DialogResult.No Then Exit Sub
            End If
            Datetime1 = Now()
            strQuery = "Update tblGeneralMaster set UIdDelete='" + UserId + "' ,UNameDelete='" + UserName + "' ,DeleteMode='Y',DateTime1='" + Datetime1 + "' where Id='" + txtId.Text + "'  "
            getSQLResult(strQuery, False)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Together with EnabledTruePanel1, this switches the form between view mode (True) and edit
    ''' mode (False). New, Update, Submit and cmdOut each call both.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtName.ReadOnly = status
        txtC1.ReadOnly = status
        txtC2.ReadOnly = status
    End Sub
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboGroup.Enabled = status
    End Sub
    ''' <summary>
    ''' Works out the next Id and also writes it into txtId. It keeps the first character as the
    ''' prefix, adds one to the numeric rest and pads the result to seven digits; for example,
    ''' "G0000041" becomes "G" plus 41+1, giving "G0000042". On an empty table, MAX returns DBNull,
    ''' ToString gives "", and the first Id is "G0000001".
    ''' </summary>
    Private Function AutoCode() As String
        mytable = getSQLResult("Select max(Id) from tblGeneralMaster ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString
        If txtId.Text = "" Then
            txtId.Text = "G0000001"
        Else
            Var1 = txtId.Text
            ' Mid is 1-based, and a length past the end simply stops at the end, so this takes
            ' everything after the prefix.
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            ' Val reads the leading digits, and the format only pads. At "G9999999", the next Id
            ' grows to eight digits: "G10000000".
            txtId.Text = Var3 & Format(CInt(Val(Var2) + 1), "0000000")
        End If
        Return txtId.Text
    End Function
    ''' <summary>
    ''' Reads the largest Id without adding one. It picks the record to show after a load or a hard
    ''' delete, and gives "" when the table is empty.
    ''' </summary>
    Private Function MaxCode() As String
        mytable = getSQLResult("Select max(Id) from tblGeneralMaster ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString
        Return txtId.Text
    End Function
    ''' <summary>
    ''' Adds an account for the new name under 'Indirect Expenses', with the state taken from FState
    ''' and FStateCode. The next AccountNo is found the same way as in AutoCode, but with prefix
    ''' "A": "A0000009" becomes "A0000010", and an empty table starts at "A0000001". It runs before
    ''' the general-master INSERT, as its own statement.
    ''' </summary>
    Private Sub AccountCreate()
        mytable = getSQLResult("Select max(AccountNo) from tblAccountMaster ", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        If Var1 = "" Then
            Var1 = "A0000001"
        Else
            Var1 = Var1
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            Var1 = Var3 & Format(CInt(Val(Var2) + 1), "0000000")
        End If
        ' Var2 no longer holds the numeric part; it now holds today's date as dd-MMM-yy, which
        ' fills both OpeningDate and GSTINDate.
        Var2 = Format(Today, "dd-MMM-yy")
        strQuery = "insert into tblAccountMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,AccountNo,AccountCode,AccountName,Prefix,Type,NameToPrint,Proprietor,Partner,Groupp,Status,BillingOn,Station,SalesMan,CreditAllow,DlNo,TinNo,Cst,CashDisc,CreditDisc,Address1,Address2,City,Distric,State,StateCode,GSTIN,Pincode,RefrenceBy,History,ContactNo1,ContactNo2,ContactNo3,Faxno,Email,CreditDays,CreditLimit,LockingDays,BillsForLocking,Bank,Transport,VehicleNo,ContactNo,OpeningDate,AreaSl,Marzine,LastRate,ODr,OCr,C1,C2,DuesAdjust,BillingType,Aadhaar,PAN,GSTINDate) values( '" + UserId + "','" + UserName + "','','','" + Var1 + "','','" + SqlText(txtName.Text) + "','','','','','','Indirect Expenses','Show','','','','Yes','','','','0.00','0.00','','','','','" + FState + "','" + FStateCode + "','','','','','','','','','','0','0.00','0','0','','','','','" + Var2 + "','','0.00','','0.00','0.00','','0.00','Auto','','','','" + Var2 + "')"
        getSQLResult(strQuery, False)
    End Sub
    ''' <summary>
    ''' Builds one statement in strQuery and runs it. Truck numbers are forced to upper case
    ''' whatever TextCase says. Any exception is shown in a message box before the buttons and flags
    ''' are reset, so the form stays in edit mode and Save can be tried again.
    ''' </summary>
    Private Sub Submit()
        Try
            If cboGroup.Text = "Truck No" Then txtName.Text = UCase(txtName.Text)
            If flagInsert = True Then
                ' The extra account is made only when inserting, and only when this company
                ' setting matches and the group is Truck No or Broker.
                If CompanyNature = "Stone Chips" Then
                    If cboGroup.Text = "Truck No" Or cboGroup.Text = "Broker" Then AccountCreate()
                End If
                ' The Id is worked out again at save time, so the row gets the current maximum
                ' plus one rather than the number shown when New was clicked.
                AutoCode()
                strQuery = "insert into tblGeneralMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,Id,Name,Groupp,C1,C2) values( '" + UserId + "','" + UserName + "','','','" + txtId.Text + "','" + SqlText(txtName.Text) + "','" + SqlText(cboGroup.Text) + "','" + SqlText(txtC1.Text) + "','" + SqlText(txtC2.Text) + "')"
            ElseIf flagUpdate = True Then
                ' Must run before the row's own UPDATE while Name1, Group1 and C1 still hold the
                ' loaded values. The statements it runs go out at once, ahead of the UPDATE below.
                Update()
                strQuery = "update tblGeneralMaster set UIdUpdate='" + UserId + "' ,UNameUpdate='" + UserName + "' ,Name='" + SqlText(txtName.Text) + "' ,Groupp='" + SqlText(cboGroup.Text) + "',C1='" + SqlText(txtC1.Text) + "',C2='" + SqlText(txtC2.Text) + "' where Id='" + txtId.Text + "'  "
            Else
                MsgBox("Invalid")
                Exit Sub
            End If
            getSQLResult(strQuery, False)
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            gridView.Visible = False
            cmdClose.Visible = False
            ' The flags are still set here, so the matching sound and message are chosen. They are
            ' cleared just after, and a second Save then reaches the "Invalid" branch.
            If flagInsert = True Then
                If BackgroundMusic = "True" Then
                    Var1 = Application.StartupPath + "\Files\Audio\DataSave.mp3"
                    If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
                End If
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            ElseIf flagUpdate = True Then
                If BackgroundMusic = "True" Then
                    Var1 = Application.StartupPath + "\Files\Audio\DataUpdate.mp3"
                    If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
                End If
                lblMsg.Text = "Update Successfully."
                cmdNew.Focus()
            End If
            flagInsert = False
            flagUpdate = False
            OnlyRead(True)
            EnabledTruePanel1(False)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Pushes a renamed entry into the other tables that store its text. Each statement sets the
    ''' new text wherever a column exactly equals the old name (Name1). For example, if Unit "Pcs"
    ''' is renamed "PCS", every product, sales, purchase, credit-note and debit-note row with Unit
    ''' 'Pcs' becomes 'PCS'. If the name is unchanged, the statements rewrite the same value. Groups
    ''' not listed here, such as City or Sales Man, have no cascade.
    ''' </summary>
    Private Sub Update()
        If cboGroup.Text = "Company" And Group1 = "Company" Then
            getSQLResult("Update tblProductMaster set Company='" + SqlText(txtName.Text) + "' where Company='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails set Company='" + SqlText(txtName.Text) + "' where Company='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails2 set Company='" + SqlText(txtName.Text) + "' where Company='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails3 set Company='" + SqlText(txtName.Text) + "' where Company='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblPurchaseDetails set Company='" + SqlText(txtName.Text) + "' where Company='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblCreditNoteDetails set Company='" + SqlText(txtName.Text) + "' where Company='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblDebitNoteDetails set Company='" + SqlText(txtName.Text) + "' where Company='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblStockMaster set Company='" + SqlText(txtName.Text) + "' where Company='" + SqlText(Name1) + "'", False)
        End If
        If cboGroup.Text = "Composition" And Group1 = "Composition" Then
            getSQLResult("Update tblProductMaster set Composition='" + SqlText(txtName.Text) + "' where Composition='" + SqlText(Name1) + "'", False)
        End If
        If cboGroup.Text = "Group" And Group1 = "Group" Then
            getSQLResult("Update tblProductMaster set Groupp='" + SqlText(txtName.Text) + "' where Groupp='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails set Groupp='" + SqlText(txtName.Text) + "' where Groupp='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails2 set Groupp='" + SqlText(txtName.Text) + "' where Groupp='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails3 set Groupp='" + SqlText(txtName.Text) + "' where Groupp='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblPurchaseDetails set Groupp='" + SqlText(txtName.Text) + "' where Groupp='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblCreditNoteDetails set Groupp='" + SqlText(txtName.Text) + "' where Groupp='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblDebitNoteDetails set Groupp='" + SqlText(txtName.Text) + "' where Groupp='" + SqlText(Name1) + "'", False)
        End If
        If cboGroup.Text = "HSN Code" And Group1 = "HSN Code" Then
            getSQLResult("Update tblProductMaster set HSNCode='" + SqlText(txtName.Text) + "' where HSNCode='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails set HSNCode='" + SqlText(txtName.Text) + "' where HSNCode='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails2 set HSNCode='" + SqlText(txtName.Text) + "' where HSNCode='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails3 set HSNCode='" + SqlText(txtName.Text) + "' where HSNCode='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblPurchaseDetails set HSNCode='" + SqlText(txtName.Text) + "' where HSNCode='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblCreditNoteDetails set HSNCode='" + SqlText(txtName.Text) + "' where HSNCode='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblDebitNoteDetails set HSNCode='" + SqlText(txtName.Text) + "' where HSNCode='" + SqlText(Name1) + "'", False)
        End If
        If cboGroup.Text = "Unit" And Group1 = "Unit" Then
            getSQLResult("Update tblProductMaster set Unit='" + SqlText(txtName.Text) + "' where Unit='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails set Unit='" + SqlText(txtName.Text) + "' where Unit='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails2 set Unit='" + SqlText(txtName.Text) + "' where Unit='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails3 set Unit='" + SqlText(txtName.Text) + "' where Unit='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblPurchaseDetails set Unit='" + SqlText(txtName.Text) + "' where Unit='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblCreditNoteDetails set Unit='" + SqlText(txtName.Text) + "' where Unit='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblDebitNoteDetails set Unit='" + SqlText(txtName.Text) + "' where Unit='" + SqlText(Name1) + "'", False)
        End If
        ' Here the name is the state and C1 is its code. Account and header tables are matched on
        ' the old state name and get both the new name and the new code. The sales detail tables
        ' store only the code, so they are matched on the old code C1. For example, if the code
        ' changes from 10 to 11, details with StateCode '10' become '11'.
        If cboGroup.Text = "State Code" And Group1 = "State Code" Then
            getSQLResult("Update tblAccountMaster set State='" + SqlText(txtName.Text) + "',StateCode='" + SqlText(txtC1.Text) + "' where State='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesDetails set StateCode='" + SqlText(txtC1.Text) + "' where StateCode='" + SqlText(C1) + "'", False)
            getSQLResult("Update tblSalesDetails2 set StateCode='" + SqlText(txtC1.Text) + "' where StateCode='" + SqlText(C1) + "'", False)
            getSQLResult("Update tblSalesDetails3 set StateCode='" + SqlText(txtC1.Text) + "' where StateCode='" + SqlText(C1) + "'", False)
            getSQLResult("Update tblSalesMaster set State='" + SqlText(txtName.Text) + "',StateCode='" + SqlText(txtC1.Text) + "' where State='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesMaster2 set State='" + SqlText(txtName.Text) + "',StateCode='" + SqlText(txtC1.Text) + "' where State='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesMaster3 set State='" + SqlText(txtName.Text) + "',StateCode='" + SqlText(txtC1.Text) + "' where State='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblPurchaseMaster set State='" + SqlText(txtName.Text) + "',StateCode='" + SqlText(txtC1.Text) + "' where State='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblCreditNoteMaster set State='" + SqlText(txtName.Text) + "',StateCode='" + SqlText(txtC1.Text) + "' where State='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblDebitNoteMaster set State='" + SqlText(txtName.Text) + "',StateCode='" + SqlText(txtC1.Text) + "' where State='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblCashBook set State='" + SqlText(txtName.Text) + "',StateCode='" + SqlText(txtC1.Text) + "' where State='" + SqlText(Name1) + "' ", False)
        End If
        ' Station appears only in the account table and in the header tables, so those are the
        ' only tables updated.
        If cboGroup.Text = "Station" And Group1 = "Station" Then
            getSQLResult("Update tblAccountMaster set Station='" + SqlText(txtName.Text) + "' where Station='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesMaster set Station='" + SqlText(txtName.Text) + "' where Station='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesMaster2 set Station='" + SqlText(txtName.Text) + "' where Station='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblSalesMaster3 set Station='" + SqlText(txtName.Text) + "' where Station='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblCreditNoteMaster set Station='" + SqlText(txtName.Text) + "' where Station='" + SqlText(Name1) + "'", False)
            getSQLResult("Update tblDebitNoteMaster set Station='" + SqlText(txtName.Text) + "' where Station='" + SqlText(Name1) + "'", False)
        End If
    End Sub
    ''' <summary>
    ''' Fired by both a click and a change of the current cell. It loads the first tblGeneralMaster
    ''' row whose name matches the selected grid row, with no DeleteMode filter. Clearing flagInsert
    ''' stops a pending New from turning into an INSERT of the loaded values.
    ''' </summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            i = gridView.CurrentRowIndex
            ' Column 1 is Name, because fillgrid's query lists UserName first.
            strQuery = "select * from tblGeneralMaster where Name ='" & SqlText(gridView.Item(i, 1)) & "'"
            loadindividual(strQuery)
            flagInsert = False
        End If
    End Sub
    ''' <summary>
    ''' Lists only rows not marked deleted, sorted by group and then name, as a read-only grid.
    ''' </summary>
    Private Sub fillgrid()
        Try
            strQuery = "select UNameNew as [UserName],Name,Groupp as [Group],C1,C2 from tblGeneralMaster  where DeleteMode='N' order by Groupp,Name"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            ' One width for each of the five selected columns, in the order of the SELECT.
            Dim Var() As Integer = {150, 200, 150, 100, 100}
            SetGridColWidth(mytable, gridView, Var, "Rohan")
            gridView.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Hard delete: the row is removed, and the record with the highest remaining Id is shown. If
    ''' the table is now empty, MaxCode gives "" and loadindividual clears every field.
    ''' </summary>
    Private Sub Delete()
        Try
            If DeleteAlert = "True" Then
                Dim Answer As DialogResult = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Answer = DialogResult.No Then Exit Sub
            End If
            getSQLResult("Delete * from tblGeneralMaster where Id='" + txtId.Text + "'  ", False)
            MaxCode()
            loadindividual("SELECT * FROM tblGeneralMaster where Id='" + txtId.Text + "'")
            If BackgroundMusic = "True" Then
                Var1 = Application.StartupPath + "\Files\Audio\DataDelete.mp3"
                If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
            End If
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Runs the given query through its own adapter on conSoft and uses only the first row. Besides
    ''' filling the controls, it saves the loaded name, group and C1 in Name1, Group1 and C1;
    ''' Update() depends on these snapshots. VisibleTrue then relabels the fields for the loaded
    ''' group.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim mydataset As New DataSet
            Dim myRow As DataRow
            Dim myAdapter As OleDbDataAdapter
            mydataset.Clear()
            myAdapter = New OleDbDataAdapter(strsql, conSoft)
            myAdapter.Fill(mydataset, "tblGeneralMaster")
            If mydataset.Tables("tblGeneralMaster").Rows.Count > 0 Then
                myRow = mydataset.Tables("tblGeneralMaster").Rows(0)
                txtId.Text = myRow("Id").ToString
                cboGroup.Text = myRow("Groupp").ToString : Group1 = myRow("Groupp").ToString
                txtName.Text = myRow("Name").ToString : Name1 = myRow("Name").ToString
                C1 = myRow("C1").ToString : txtC1.Text = myRow("C1").ToString
                txtC2.Text = myRow("C2").ToString
                VisibleTrue()
                myAdapter.Dispose()
                mydataset.Dispose()
            Else
                ' No match clears the snapshots too, including txtId, so an Update or Delete right
                ' after this targets Id ''.
                txtId.Text = "" : txtName.Text = "" : Name1 = "" : Group1 = "" : cboGroup.Text = "" : C1 = "" : txtC1.Text = "" : txtC2.Text = ""
            End If
        Catch
            MsgBox(Err.Description())
        End Try
    End Sub
    ''' <summary>
    ''' Enters insert mode and shows a provisional Id from AutoCode. flagUpdate is not reset here,
    ''' but Submit tests flagInsert first, so the save is still an INSERT.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If GeneralNew = "True" Then
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True
            OnlyRead(False)
            EnabledTruePanel1(True)
            AutoCode()
            flagInsert = True
            txtName.Text = ""
            txtC1.Text = ""
            txtC2.Text = ""
            lblMsg.Text = ""
            cboGroup.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order, and the first failure stops the save. The loop walks the name with a
    ''' 1-based position in Var1, while i only counts; for "Ram's", the quote is found at position 4
    ''' and the save stops.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Var1 = 1
        For i = 0 To txtName.TextLength - 1
            Var2 = Mid(txtName.Text, Var1, 1)
            Var1 = Val(Var1) + 1
            If Var2 = "'" Then
                MsgBox("This symbol (" + Var2 + ")  not allowed.")
                txtName.Focus()
                Exit Sub
            End If
        Next
        ' An HSN code must be 4, 6 or 8 characters long; only the length is checked, not the
        ' characters.
        If cboGroup.Text = "HSN Code" Then
            Var1 = txtName.Text
            If Var1.Length <> "4" And Var1.Length <> "6" And Var1.Length <> "8" Then
                MsgBox("Invalid HSN Code.")
                txtName.Focus()
                Exit Sub
            End If
        End If
        ' The Enter handlers of the text boxes call this method directly, even in view mode, so
        ' the disabled Save button is what stops a save there.
        If cmdSave.Enabled = False Then
            MsgBox("Invalid Update")
        ElseIf txtName.Text = "" Then
            MsgBox("Please enter " & lblName.Text)
            txtName.Focus()
        ElseIf isidexist("select count(Name) from tblGroupMaster where  Name = '" + SqlText(cboGroup.Text) + "' and Groupp='General' ") = False Then
            MsgBox("Invalid Group")
            cboGroup.Focus()
        ElseIf flagInsert = True And isidexist("select count(Name) from tblGeneralMaster where  Name = '" + SqlText(txtName.Text) + "' ") = True Then
            MsgBox("Name is already exits.")
            txtName.Focus()
        Else
            ' Case is applied again here because the name may have been typed without pressing
            ' Enter.
            If TextCase = "Upper Case" Then
                txtName.Text = StrConv(txtName.Text, VbStrConv.Uppercase)
            ElseIf TextCase = "Proper Case" Then
                txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase)
            End If
            Submit()
            ' Submit handles its own errors, so the global flag for the saved group is set
            ' whenever validation passed.
            If cboGroup.Text = "Sales Man" Then
                FlagAcSalesMan = True
            ElseIf cboGroup.Text = "Station" Then
                FlagAcStation = True
            ElseIf cboGroup.Text = "City" Then
                FlagAcCity = True
            ElseIf cboGroup.Text = "Company" Then
                FlagProductCompany = True
            ElseIf cboGroup.Text = "Composition" Then
                FlagProductComposition = True
            ElseIf cboGroup.Text = "Group" Then
                FlagProductGroup = True
            ElseIf cboGroup.Text = "Unit" Then
                FlagProductUnit = True
            ElseIf cboGroup.Text = "Rack No" Then
                FlagProductRackNo = True
            ElseIf cboGroup.Text = "Godown" Then
                FlagProductGodown = True
            End If
            ' In fast-track mode, a save goes straight into a new entry.
            If MDIForm2.chkFastTrack.Checked = True Then CmdNew_Click(Me, e)
        End If
    End Sub
    ''' <summary>
    ''' When the alert is on, the user's choice is read from the shared Answer after MsgExitWindow
    ''' returns.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Refuses to delete an entry that products or accounts still use, but only for the groups
    ''' checked below; other groups are deleted without a check. For State Code, the check matches
    ''' accounts by state name. UseRecycleBin then chooses between a soft and a hard delete.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If GeneralDelete = "True" Then
            If cboGroup.Text = "Company" Then
                If isidexist("select count(ProductId) from tblProductMaster where  Company = '" + SqlText(txtName.Text) + "' ") = True Then MsgBox("This is used Company.") : Exit Sub
            ElseIf cboGroup.Text = "Group" Then
                If isidexist("select count(ProductId) from tblProductMaster where  Groupp = '" + SqlText(txtName.Text) + "' ") = True Then MsgBox("This is used Group.") : Exit Sub
            ElseIf cboGroup.Text = "HSN Code" Then
                If isidexist("select count(ProductId) from tblProductMaster where  HSNCode = '" + SqlText(txtName.Text) + "' ") = True Then MsgBox("This is used HSN Code.") : Exit Sub
            ElseIf cboGroup.Text = "Unit" Then
                If isidexist("select count(ProductId) from tblProductMaster where  Unit = '" + SqlText(txtName.Text) + "' ") = True Then MsgBox("This is used Unit.") : Exit Sub
            ElseIf cboGroup.Text = "State Code" Then
                If isidexist("select count(AccountNo) from tblAccountMaster where  State = '" + SqlText(txtName.Text) + "' ") = True Then MsgBox("This is used State Code.") : Exit Sub
            ElseIf cboGroup.Text = "Station" Then
                If isidexist("select count(AccountNo) from tblAccountMaster where  Station = '" + SqlText(txtName.Text) + "' ") = True Then MsgBox("This is used Station.") : Exit Sub
            End If
            If UseRecycleBin = "True" Then
                DeleteMode()
            Else
                Delete()
            End If
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Only unlocks the form. The displayed record's Id and the loaded snapshots become the target
    ''' of the UPDATE that Submit builds.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If GeneralUpdate = "True" Then
            flagInsert = False
            flagUpdate = True
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True
            OnlyRead(False)
            EnabledTruePanel1(True)
            lblMsg.Text = ""
            txtName.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Setting CancelButton to cmdClose lets Esc hide the grid; cmdClose_Click_1 gives Esc back to
    ''' cmdExit.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        If GeneralGrid = "True" Then
            gridView.Visible = True
            cmdClose.Visible = True
            lblSearch.Visible = False
            cboSearch.Visible = False
            Me.CancelButton = cmdClose
            lblMsg.Text = ""
            fillgrid()
            gridView.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    Private Sub cboGroup_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath + "\Files\Audio\GroupS.mp3"
            If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
        End If
        ' Opens the list as soon as the box gets focus, so it can be picked with the keyboard.
        cboGroup.BackColor = Color.Black : cboGroup.ForeColor = Color.White : cboGroup.DroppedDown = True
    End Sub
    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtName.Focus()
        End If
    End Sub
    Private Sub txtName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath + "\Files\Audio\TypeE.mp3"
            If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
        End If
        txtName.BackColor = Color.Black : txtName.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Enter applies the case setting and then moves to the next visible field, or saves if there
    ''' is none. Up goes back to the group box.
    ''' </summary>
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If TextCase = "Upper Case" Then
                txtName.Text = StrConv(txtName.Text, VbStrConv.Uppercase)
            ElseIf TextCase = "Proper Case" Then
                txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase)
            End If
            If cboGroup.Text = "Truck No" Then txtName.Text = UCase(txtName.Text)
            ' For a new state, the name is passed to StateCode in Var1 and the code is read back
            ' from Var2. An empty code stops the entry with "Invalid State".
            If cboGroup.Text = "State Code" And flagInsert = True Then
                Var1 = txtName.Text
                StateCode()
                txtC1.Text = Var2
                If txtC1.Text = "" Then MsgBox("Invalid State") : Exit Sub
            End If
            If txtC1.Visible = True Then txtC1.Focus() Else CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            cboGroup.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Leaves edit mode without saving. The flags are left as they are; the disabled Save button is
    ''' what blocks a save.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
        OnlyRead(True)
        EnabledTruePanel1(False)
    End Sub
    ''' <summary>
    ''' Leaves edit mode first, then refills the list with the names of rows not marked deleted each
    ''' time it gets focus.
    ''' </summary>
    Private Sub cboSearch_GotFocus1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.GotFocus
        cmdOut_Click(Me, e)
        FillCombo(cboSearch, conSoft, "select Name from tblGeneralMaster  where DeleteMode='N' order by Name ", "Name", "")
        cboSearch.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Loads by name, so the first row with that name is shown.
    ''' </summary>
    Private Sub cboSearch_SelectedIndexChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        loadindividual("Select * from tblGeneralMaster where Name='" + SqlText(cboSearch.Text) + "' ")
    End Sub
    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        txtName.BackColor = Color.WhiteSmoke : txtName.ForeColor = Color.Black
    End Sub
    Private Sub cmdClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False : cmdClose.Visible = False : lblSearch.Visible = True : cboSearch.Visible = True : Me.CancelButton = cmdExit
    End Sub
    Private Sub cboGroup_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.LostFocus
        cboGroup.BackColor = Color.WhiteSmoke : cboGroup.ForeColor = Color.Black
    End Sub
    Private Sub PicControlRoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicControlRoom.Click
        If GeneralControlRoom = "True" Then
            frmGeneralControl.MdiParent = MDIForm2 : frmGeneralControl.Show()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub PicRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicRefresh.Click
        frmGeneralMaster_Load(Me, e)
    End Sub
    ''' <summary>
    ''' Relabels Name, C1 and C2 for the current group and shows only the boxes that group uses. The
    ''' delete-all-products button is shown only for Company. For Group, the two extra fields appear
    ''' only under the jewelry company settings.
    ''' </summary>
    Private Sub VisibleTrue()
        If cboGroup.Text = "HSN Code" Then
            lblName.Text = "HSN Code" : lblC1.Text = "Description" : lblC1.Visible = True : txtC1.Visible = True : lblC2.Text = "UQC" : lblC2.Visible = True : txtC2.Visible = True : cmdDeleteAllProduct.Visible = False
        ElseIf cboGroup.Text = "SAC Code" Then
            lblName.Text = "SAC Code" : lblC1.Text = "Description" : lblC1.Visible = True : txtC1.Visible = True : lblC2.Text = "UQC" : lblC2.Visible = True : txtC2.Visible = True : cmdDeleteAllProduct.Visible = False
        ElseIf cboGroup.Text = "State Code" Then
            lblName.Text = "State" : lblC1.Text = "State Code" : lblC1.Visible = True : txtC1.Visible = True : lblC2.Visible = False : txtC2.Visible = False : cmdDeleteAllProduct.Visible = False
        ElseIf cboGroup.Text = "Truck No" Then
            lblName.Text = "Truck No." : lblC1.Text = "Truck Code" : lblC2.Text = "Owner Name" : lblC1.Visible = True : txtC1.Visible = True : lblC2.Visible = True : txtC2.Visible = True : cmdDeleteAllProduct.Visible = False
        ElseIf cboGroup.Text = "Broker" Then
            lblName.Text = "Broker" : lblC1.Text = "Brokerage" : lblC1.Visible = True : txtC1.Visible = True : lblC2.Visible = False : txtC2.Visible = False : cmdDeleteAllProduct.Visible = False
        ElseIf cboGroup.Text = "Destination" Then
            lblName.Text = "Distance" : lblC1.Text = "KM" : lblC1.Visible = True : txtC1.Visible = True : lblC2.Visible = False : txtC2.Visible = False : cmdDeleteAllProduct.Visible = False
        ElseIf cboGroup.Text = "Hypothecation" Then
            lblName.Text = "Bank Name" : lblC1.Text = "Incentive" : lblC1.Visible = True : txtC1.Visible = True : lblC2.Visible = False : txtC2.Visible = False : cmdDeleteAllProduct.Visible = False
        ElseIf cboGroup.Text = "Insurance" Then
            lblName.Text = "Company" : lblC1.Text = "Incentive" : lblC1.Visible = True : txtC1.Visible = True : lblC2.Visible = False : txtC2.Visible = False : cmdDeleteAllProduct.Visible = False
        ElseIf cboGroup.Text = "Category" Then
            lblName.Text = "Name" : lblC1.Text = "25 Kg" : lblC2.Text = "50 Kg" : lblC1.Visible = True : txtC1.Visible = True : lblC2.Visible = True : txtC2.Visible = True : cmdDeleteAllProduct.Visible = False
        ElseIf cboGroup.Text = "Group" Then
            lblName.Text = "Name" : lblC1.Visible = False : txtC1.Visible = False : lblC2.Visible = False : txtC2.Visible = False : cmdDeleteAllProduct.Visible = False
            If CompanyNature = "Jewelry Retail" Or CompanyNature = "Jewelry Wholesale / Distributor" Then
                lblC1.Text = "Current Rate" : lblC1.Visible = True : txtC1.Visible = True : lblC2.Text = "Making Charge" : lblC2.Visible = True : txtC2.Visible = True
            End If
        Else
            lblName.Text = "Name" : lblC1.Visible = False : txtC1.Visible = False : lblC2.Visible = False : txtC2.Visible = False
            If cboGroup.Text = "Company" Then
                cmdDeleteAllProduct.Visible = True
            Else
                cmdDeleteAllProduct.Visible = False
            End If
        End If
    End Sub
    Private Sub txtC1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtC1.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath + "\Files\Audio\TypeE.mp3"
            If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
        End If
        txtC1.BackColor = Color.Black : txtC1.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Same case handling as txtName. Enter moves to C2 when it is visible, otherwise it saves.
    ''' </summary>
    Private Sub txtC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If TextCase = "Upper Case" Then
                txtC1.Text = StrConv(txtC1.Text, VbStrConv.Uppercase)
            ElseIf TextCase = "Proper Case" Then
                txtC1.Text = StrConv(txtC1.Text, VbStrConv.ProperCase)
            End If
            If txtC2.Visible = True Then txtC2.Focus() Else CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtName.Focus()
        End If
    End Sub
    Private Sub txtC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC1.LostFocus
        txtC1.BackColor = Color.WhiteSmoke : txtC1.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Picking a group relabels the fields right away, before anything is saved.
    ''' </summary>
    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        VisibleTrue()
    End Sub
    ''' <summary>
    ''' The help video plays in a modal window, if its file exists.
    ''' </summary>
    Private Sub PicVideoHelpline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicVideoHelpline.Click
        Var1 = Application.StartupPath + "\Files\Video\General001.wmv"
        If System.IO.File.Exists(Var1) Then
            frmVideo.VideoPlayer.URL = Var1
            frmVideo.ShowDialog()
        Else
            MsgBox("Video not available.")
        End If
    End Sub
    Private Sub txtC2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtC2.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath + "\Files\Audio\TypeE.mp3"
            If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub
    ''' <summary>
    ''' C2 is the last field, so Enter always tries to save.
    ''' </summary>
    Private Sub txtC2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC2.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtC1.Focus()
        End If
    End Sub
    Private Sub PicHelpline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicHelpline.Click
        FAQPage = "General Master"
        frmFAQ.MdiParent = MDIForm2
        frmFAQ.Show()
    End Sub
    ''' <summary>
    ''' Deletes each product of this company that no sales, purchase, credit-note or debit-note
    ''' detail row refers to, together with its stock rows. After that, the company entry itself is
    ''' hard-deleted only when no products remain. For example, with 5 products of which 2 have
    ''' sales, 3 are removed, the count is 2, and the company entry stays. The confirm box defaults
    ''' to No.
    ''' </summary>
    Private Sub cmdDeleteAllProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAllProduct.Click
        lblMsg.Text = ""
        Dim Answer As DialogResult = MessageBox.Show("Do you want to delete all product of this Company?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) : If Answer = DialogResult.No Then Exit Sub
        mytable1 = getSQLResult("Select ProductId from tblProductMaster where Company='" + SqlText(txtName.Text) + "'", False)
        For i = 0 To mytable1.Rows.Count - 1
            Var1 = mytable1.Rows(i).Item(0).ToString
            If isidexist("select count(ProductId) from tblSalesDetails where  ProductId = '" + Var1 + "' ") = False Then
                If isidexist("select count(ProductId) from tblPurchaseDetails where  ProductId = '" + Var1 + "' ") = False Then
                    If isidexist("select count(ProductId) from tblCreditNoteDetails where  ProductId = '" + Var1 + "' ") = False Then
                        If isidexist("select count(ProductId) from tblDebitNoteDetails where  ProductId = '" + Var1 + "' ") = False Then
                            getSQLResult("Delete * from tblProductMaster where ProductId='" + Var1 + "'  ", False)
                            getSQLResult("Delete * from tblStockMaster where ProductId='" + Var1 + "'  ", False)
                        End If
                    End If
                End If
            End If
        Next i
        mytable = getSQLResult("Select Count(ProductId) from tblProductMaster where Company='" + SqlText(txtName.Text) + "'", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        ' The count comes back as text, so it is compared with "0". This delete ignores the
        ' recycle-bin setting.
        If Var1 = "0" Then getSQLResult("Delete * from tblGeneralMaster where Id='" + txtId.Text + "'  ", False)
        lblMsg.Text = "Completed."
    End Sub
End Class
