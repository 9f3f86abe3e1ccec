' Edits one row of application settings from tblControl and three user fields from tblUser. On
' load, both tables are read into the form's check boxes, text boxes and combo boxes. Save runs
' Submit, which validates the inputs and writes a single UPDATE, then reports the outcome through
' submitOk. Only on success does CmdSave_Click refresh the settings, update MDIForm2 menus and
' switch related rows in other tables between GST and VAT layouts. Mode, SoftCode and YearCode are
' written to tblUser as soon as their combo selection changes, independent of Save. With Option
' Strict Off, loadControl can assign the text "True" or "False" straight to a Checked property.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Public Class frmControlRoom
    Dim strQuery As String
    Dim rowcounter As Integer
    Dim mytable As DataTable
    Dim var As String
    Dim dbSqlCommand As OleDbCommand
    Private flagInsert As Boolean = False
    Private nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Submit sets this and CmdSave_Click reads it right after the call, so it only has meaning
    ''' immediately after a Submit.
    ''' </summary>
    Private submitOk As Boolean = False

    Private Sub FrmControlRoom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns are read by position (0, 1, 2), so the select list must keep this order. If
        ' tblUser has no rows, the three combos keep their designer values.
        mytable = getSQLResultStart("Select Mode,SoftCode,YearCode from tblUser", False)
        If (mytable.Rows.Count > 0) Then
            cboMode.Text = mytable.Rows(0)(0).ToString
            cboSoftCode.Text = mytable.Rows(0)(1).ToString
            cboYearCode.Text = mytable.Rows(0)(2).ToString
        End If
        ' Runs after the tblUser combos are set, so settings loading is independent of them.
        ' lblMsg is cleared here so an old "Update successfully." text never shows on open.
        loadControl("Select * from tblControl")
        lblMsg.Text = ""
    End Sub
    ''' <summary>
    ''' Fills every settings control from the first row the query returns. The form edits a single
    ''' row: this reads Rows(0) with no ordering, and Submit writes back to the row whose Id is '1',
    ''' so the two agree only while the table holds that one row.
    ''' </summary>
    Private Sub loadControl(ByVal strsql As String)
        Try
            Dim DataAdapter As OleDbDataAdapter
            Dim DSOraSelect As New DataSet
            DSOraSelect.Clear()
            DataAdapter = New OleDbDataAdapter(strsql, conSoft)
            ' "tblControl" here is only the DataSet table name, and the lookup on the next line
            ' must use the same name.
            DataAdapter.Fill(DSOraSelect, "tblControl")
            If DSOraSelect.Tables("tblControl").Rows.Count > 0 Then
                Dim dr As DataRow = DSOraSelect.Tables("tblControl").Rows(0)

                txtVersion.Text = dr.Item("Ver").ToString
                ' ToString yields text such as "True" or "False", which Option Strict Off converts
                ' to Boolean. A DBNull column becomes "", that conversion throws, and the
                ' remaining assignments are skipped. Controls already filled keep their new
                ' values.
                chkNegativeSalesAlert.Checked = dr.Item("NegativeSalesAlert").ToString
                chkGoInLossAlert.Checked = dr.Item("GoInLossAlert").ToString
                chkDeleteAlert.Checked = dr.Item("DeleteAlert").ToString
                chkExitAlert.Checked = dr.Item("ExitAlert").ToString
                chkSMSFacility.Checked = dr.Item("SMSFacility").ToString
                chkNearExpiryAlert.Checked = dr.Item("NearExpiryAlert").ToString
                chkEmailFacility.Checked = dr.Item("EmailFacility").ToString
                chkBarCodeFacility.Checked = dr.Item("BarCodeFacility").ToString
                chkNegativeSales.Checked = dr.Item("NegativeSales").ToString
                chkGoInLoss.Checked = dr.Item("GoInLoss").ToString
                chkFillVacantInv.Checked = dr.Item("FillVacantInv").ToString
                chkUseRecycleBin.Checked = dr.Item("UseRecycleBin").ToString
                chkBGMusic.Checked = dr.Item("BGMusic").ToString
                chkVATAfterDisc.Checked = dr.Item("VATAfterDisc").ToString
                txtBackupMinute.Text = dr.Item("BackupMinute").ToString
                cboBackup1.Text = dr.Item("Backup1").ToString
                cboBackup2.Text = dr.Item("Backup2").ToString
                cboPenDriveBackup.Text = dr.Item("PenDriveBackup").ToString
                cboTextCase.Text = dr.Item("TextCase").ToString
                cboSInvMode.Text = dr.Item("SInvMode").ToString
                cboPInvMode.Text = dr.Item("PInvMode").ToString
                cboSDF.Text = dr.Item("SDF").ToString
                cboPDF.Text = dr.Item("PDF").ToString
                cboCDF.Text = dr.Item("CDF").ToString
                chkMRPDisc.Checked = dr.Item("MRPDisc").ToString
                cboSchemeDisc.Text = dr.Item("SchemeDisc").ToString
                chkBatchNoDropDown.Checked = dr.Item("BatchNoDropDown").ToString
                chkImageStyleButton.Checked = dr.Item("ImageStyleButton").ToString
                chkLastSalesDetailsDisplay.Checked = dr.Item("LastSalesDetailsDisplay").ToString
                chkLastPurDetailsDisplay.Checked = dr.Item("LastPurDetailsDisplay").ToString
                chkSalesBatchAscending.Checked = dr.Item("SalesBatchAscending").ToString
                chkDisplayLastEntry.Checked = dr.Item("DisplayLastEntry").ToString
                chkFastTrack.Checked = dr.Item("FastTrack").ToString
                cboScreenResolution.Text = dr.Item("ScreenResolution").ToString
                chkGST.Checked = dr.Item("GST").ToString
                ChkGSTInclusive.Checked = dr.Item("GSTInclusive").ToString
                chkAutoBatch.Checked = dr.Item("AutoBatch").ToString
                chkCalculateSales2Stock.Checked = dr.Item("CalculateSales2Stock").ToString
                chkCalculateSales3Stock.Checked = dr.Item("CalculateSales3Stock").ToString
                chkStockMaintenance.Checked = dr.Item("StockMaintenance").ToString
                txtLetterHeadPrefix.Text = dr.Item("LetterHeadPrefix").ToString
                txtSalesPrefix.Text = dr.Item("SalesPrefix").ToString
                txtBackupOnline.Text = dr.Item("BackupOnline").ToString
                txtSalesRateDecimal.Text = dr.Item("SalesRateDecimal").ToString
                txtPurchaseRateDecimal.Text = dr.Item("PurchaseRateDecimal").ToString
                cboScrolling.Text = dr.Item("Scrolling").ToString
                cboOpenDefaultPage.Text = dr.Item("OpenDefaultPage").ToString
                chkTouckPad.Checked = dr.Item("TouchPad").ToString
                ChkAutoDuesInvNo.Checked = dr.Item("AutoDuesInvNo").ToString
                ChkCompositionScheme.Checked = dr.Item("CompositionScheme").ToString
                chkSalesChallanGSTZero.Checked = dr.Item("SalesChallanGSTZero").ToString
                chkPurchaseChallanGSTZero.Checked = dr.Item("PurchaseChallanGSTZero").ToString
                chkGSTAuto125.Checked = dr.Item("GSTAuto125").ToString
                chkSalesGridBatch.Checked = dr.Item("SalesGridBatch").ToString
                chkPurchaseRateDisplay.Checked = dr.Item("PurchaseRateDisplay").ToString
                txtDownloadFile.Text = dr.Item("DownloadFile").ToString
                ' The database column Language1 feeds cboLanguage; Submit writes it back under the
                ' same column name.
                cboLanguage.Text = dr.Item("Language1").ToString
                chkAutoUpdate.Checked = dr.Item("AutoUpdate").ToString
                chkGSTReverseCharge.Checked = dr.Item("GSTReverseCharge").ToString
                chkFillHSNCode.Checked = dr.Item("FillHSNCode").ToString
                DataAdapter.Dispose()
                DSOraSelect.Dispose()
            End If
        Catch
            ' A bare Catch has no exception variable, so the message comes from the VB Err object,
            ' which holds the caught exception's description.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' Submit sets submitOk. When one of its checks or the update fails, the steps below are
        ' skipped and the form stays open.
        Submit()
        If Not submitOk Then Exit Sub
        ' Receives the same query loadControl uses and runs only after the update has succeeded,
        ' so it works from the saved row.
        loadindividualControl("Select * from tblControl")
        ' Applies two of the saved flags to MDIForm2 immediately, so the main window reflects them
        ' without reopening.
        If (chkFastTrack.Checked = True) Then
            MDIForm2.chkFastTrack.Visible = True
        Else
            MDIForm2.chkFastTrack.Visible = False
        End If
        If (chkBarCodeFacility.Checked = True) Then
            MDIForm2.mnuPrintBarCode.Visible = True
        Else
            MDIForm2.mnuPrintBarCode.Visible = False
        End If

        ' Runs on every successful save, not only when the GST box changes. With GST checked, the
        ' VAT, CST, excise and surcharge product fields and the TIN and CST account fields are set
        ' to 'False', and group rows 24, 25, 26, 30, 31 and 32 are closed.
        If (chkGST.Checked = True) Then
            getSQLResult1("Update tblProductControl set SalesVAT='False',PurchaseVAT='False',CST='False',Exice='False',Surcharge='False' where Desc='Show' ", False)
            getSQLResult1("Update tblAccountControl set TINNo='False',CSTNo='False' where Desc='Show' ", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=24", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=25", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=26", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=30", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=31", False)
            getSQLResult("Update tblGroupMaster set Status='Close' where Sl=32", False)
        Else
            ' The reverse path restores only SalesVAT and PurchaseVAT. CST, Exice and Surcharge
            ' stay as the GST branch left them. Rows 24, 25, 30 and 31 become 'Show', while 26 and
            ' 32 become 'Hide'. Those two are then listed by cboSDF and cboPDF only when
            ' SecurityAlert is not "Yes".
            getSQLResult1("Update tblProductControl set SalesVAT='True',PurchaseVAT='True' where Desc='Show' ", False)
            getSQLResult1("Update tblAccountControl set TINNo='True',CSTNo='True' where Desc='Show' ", False)
            getSQLResult("Update tblGroupMaster set Status='Show' where Sl=24", False)
            getSQLResult("Update tblGroupMaster set Status='Show' where Sl=25", False)
            getSQLResult("Update tblGroupMaster set Status='Hide' where Sl=26", False)
            getSQLResult("Update tblGroupMaster set Status='Show' where Sl=30", False)
            getSQLResult("Update tblGroupMaster set Status='Show' where Sl=31", False)
            getSQLResult("Update tblGroupMaster set Status='Hide' where Sl=32", False)
            ' Overrides the SDF and PDF that Submit just saved from cboSDF and cboPDF. For
            ' example, saving with GST unchecked and a different sales format chosen still leaves
            ' 'Retail Invoice' in tblControl and in the SDF variable.
            getSQLResult("Update tblControl set SDF='Retail Invoice',PDF='Tax Invoice'", False)
            SDF = "Retail Invoice"
            PDF = "Tax Invoice"
        End If
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal. For example, it's
    ''' becomes it''s, which the database reads back as it's.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Checks the required fields in a fixed order. The first empty one gets a message and the
    ''' focus, and Submit exits with submitOk still False. Only after every check passes does it
    ''' build and run the update.
    ''' </summary>
    Private Sub Submit()
        ' Reset first, so a success from an earlier click cannot let CmdSave_Click go on after a
        ' failed one.
        submitOk = False
        Try
            If txtBackupMinute.Text = "" Then
                MsgBox("Please enter backup minute.", MsgBoxStyle.OkOnly)
                txtBackupMinute.Focus()
                Exit Sub
            End If
            If cboBackup1.Text = "" Then
                MsgBox("Please select Primary Backup drive.", MsgBoxStyle.OkOnly)
                cboBackup1.Focus()
                Exit Sub
            End If
            If cboBackup2.Text = "" Then
                MsgBox("Please select Secondary Backup drive.", MsgBoxStyle.OkOnly)
                cboBackup2.Focus()
                Exit Sub
            End If
            If cboTextCase.Text = "" Then
                MsgBox("Please select Text Case.", MsgBoxStyle.OkOnly)
                cboTextCase.Focus()
                Exit Sub
            End If
            If cboSInvMode.Text = "" Then
                MsgBox("Please select Sales Inv Mode.", MsgBoxStyle.OkOnly)
                cboSInvMode.Focus()
                Exit Sub
            End If
            If cboPInvMode.Text = "" Then
                MsgBox("Please select Purchase Inv Mode.", MsgBoxStyle.OkOnly)
                cboPInvMode.Focus()
                Exit Sub
            End If
            If cboSDF.Text = "" Then
                MsgBox("Please select Sales Inv", MsgBoxStyle.OkOnly)
                cboSDF.Focus()
                Exit Sub
            End If
            If cboPDF.Text = "" Then
                MsgBox("Please select Purchase Inv", MsgBoxStyle.OkOnly)
                cboPDF.Focus()
                Exit Sub
            End If
            If cboCDF.Text = "" Then
                MsgBox("Please select Cash Book", MsgBoxStyle.OkOnly)
                cboCDF.Focus()
                Exit Sub
            End If
            If cboSchemeDisc.Text = "" Then
                MsgBox("Please select Scheme Disc", MsgBoxStyle.OkOnly)
                cboSchemeDisc.Focus()
                Exit Sub
            End If
            If cboScreenResolution.Text = "" Then
                MsgBox("Please select Screen Resolution", MsgBoxStyle.OkOnly)
                cboScreenResolution.Focus()
                Exit Sub
            End If
            If cboScrolling.Text = "" Then
                MsgBox("Please select Scrolling", MsgBoxStyle.OkOnly)
                cboScrolling.Focus()
                Exit Sub
            End If
            ' Writes the upper-cased prefixes back into the text boxes before the query is built,
            ' so the screen shows exactly what is stored.
            txtLetterHeadPrefix.Text = UCase(txtLetterHeadPrefix.Text)
            txtSalesPrefix.Text = UCase(txtSalesPrefix.Text)

            ' Each Checked value concatenates as True or False. The earlier flags are written as
            ' bare literals, while GSTInclusive, TouchPad and the later flags are quoted as
            ' 'True'/'False'; loadControl reads both kinds back through ToString. Every free-text
            ' value passes through SqlText. The tblUser fields are not part of this update.
            strQuery = "update tblControl set NegativeSalesAlert=" & chkNegativeSalesAlert.Checked & ",GoInLossAlert=" & chkGoInLossAlert.Checked & ",DeleteAlert=" & chkDeleteAlert.Checked & ",ExitAlert=" & chkExitAlert.Checked & ",SMSFacility=" & chkSMSFacility.Checked & ",EmailFacility=" & chkEmailFacility.Checked & ",BarCodeFacility=" & chkBarCodeFacility.Checked & ",NegativeSales=" & chkNegativeSales.Checked & ",GoInLoss=" & chkGoInLoss.Checked & " ,FillVacantInv=" & chkFillVacantInv.Checked & ",UseRecycleBin=" & chkUseRecycleBin.Checked & ",BGMusic=" & chkBGMusic.Checked & ",VATAfterDisc=" & chkVATAfterDisc.Checked & ",BackupMinute='" & SqlText(txtBackupMinute.Text) & "',Backup1='" & SqlText(cboBackup1.Text) & "',Backup2='" & SqlText(cboBackup2.Text) & "',PenDriveBackup='" & SqlText(cboPenDriveBackup.Text) & "',TextCase='" & SqlText(cboTextCase.Text) & "',SInvMode='" & SqlText(cboSInvMode.Text) & "',PInvMode='" & SqlText(cboPInvMode.Text) & "',SDF='" & SqlText(cboSDF.Text) & "',PDF='" & SqlText(cboPDF.Text) & "',CDF='" & SqlText(cboCDF.Text) & "',MRPDisc=" & chkMRPDisc.Checked & ",SchemeDisc='" & SqlText(cboSchemeDisc.Text) & "',BatchNoDropDown=" & chkBatchNoDropDown.Checked & ",ImageStyleButton=" & chkImageStyleButton.Checked & ",LastSalesDetailsDisplay=" & chkLastSalesDetailsDisplay.Checked & ",LastPurDetailsDisplay=" & chkLastPurDetailsDisplay.Checked & ",SalesBatchAscending=" & chkSalesBatchAscending.Checked & ",DisplayLastEntry=" & chkDisplayLastEntry.Checked & ",ScreenResolution='" & SqlText(cboScreenResolution.Text) & "',GST=" & chkGST.Checked & ",GSTInclusive='" & ChkGSTInclusive.Checked & "',AutoBatch=" & chkAutoBatch.Checked & ",FastTrack=" & chkFastTrack.Checked & ",CalculateSales2Stock=" & chkCalculateSales2Stock.Checked & ",CalculateSales3Stock=" & chkCalculateSales3Stock.Checked & ",StockMaintenance=" & chkStockMaintenance.Checked & ",LetterHeadPrefix='" & SqlText(txtLetterHeadPrefix.Text) & "',SalesPrefix='" & SqlText(txtSalesPrefix.Text) & "',BackupOnline='" & SqlText(txtBackupOnline.Text) & "',Scrolling='" & SqlText(cboScrolling.Text) & "',OpenDefaultPage='" & SqlText(cboOpenDefaultPage.Text) & "',TouchPad='" & chkTouckPad.Checked & "' ,AutoDuesInvNo='" & ChkAutoDuesInvNo.Checked & "',CompositionScheme='" & ChkCompositionScheme.Checked & "',SalesChallanGSTZero='" & chkSalesChallanGSTZero.Checked & "',PurchaseChallanGSTZero='" & chkPurchaseChallanGSTZero.Checked & "',GSTAuto125='" & chkGSTAuto125.Checked & "',SalesGridBatch='" & chkSalesGridBatch.Checked & "',SalesRateDecimal='" & SqlText(txtSalesRateDecimal.Text) & "' ,PurchaseRateDecimal='" & SqlText(txtPurchaseRateDecimal.Text) & "',NearExpiryAlert='" & chkNearExpiryAlert.Checked & "',PurchaseRateDisplay='" & chkPurchaseRateDisplay.Checked & "',DownloadFile='" & SqlText(txtDownloadFile.Text) & "',Language1='" & SqlText(cboLanguage.Text) & "',AutoUpdate='" & chkAutoUpdate.Checked & "',GSTReverseCharge='" & chkGSTReverseCharge.Checked & "',FillHSNCode='" & chkFillHSNCode.Checked & "'  where Id='1' "
            ' A Nothing result counts as failure. Submit exits without the success message and
            ' leaves submitOk False, so the form stays open.
            If getSQLResult(strQuery, False) Is Nothing Then Exit Sub
            lblMsg.Text = "Update successfully."
            submitOk = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        ' ExitAlert is compared as text, so only the exact string "True" asks for confirmation.
        ' After MsgExitWindow returns, the form closes only when Answer is Yes. Otherwise it stays
        ' open with unsaved edits intact.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()

            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    Private Sub txtBackupMinute_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBackupMinute.KeyDown
        ' Reset on every key, so a rejected key cannot block the next valid one. For example,
        ' Shift+5 sets the flag because e.Shift is true, and the % it would type is then
        ' suppressed in KeyPress.
        nonNumberEntered = False
        ' KeyPress carries no KeyCode, so the decision is made here and read in KeyPress for the
        ' same keystroke. Unshifted top-row digits, keypad digits and Backspace pass. With MaxLength 3 the
        ' largest entry is 999.
        If e.Shift OrElse e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            ' Determine whether the keystroke is a number from the numeric keypad.
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                ' Determine whether the keystroke is a backspace.
                If Not e.KeyCode = Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
    End Sub
    Private Sub txtBackupMinute_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBackupMinute.KeyPress
        ' Keys that raise no KeyPress, such as Delete or the arrows, are unaffected by the flag
        ' and still work in the box.
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Builds the list on every focus, so it reflects group status changes made by an earlier save.
    ''' Purchase-group names are listed unless closed or marked 'No'. When SecurityAlert is "Yes",
    ''' 'Hide' names are left out too. The list is then dropped open.
    ''' </summary>
    Private Sub cboPDF_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPDF.GotFocus
        If SecurityAlert = "Yes" Then
            FillCombo(cboPDF, conSoft, "Select Name from tblGroupMaster where Groupp='" & "Purchase" & "' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
        Else
            FillCombo(cboPDF, conSoft, "Select Name from tblGroupMaster where Groupp='" & "Purchase" & "' and Status<>'Close'  and Status<>'No' order by Name ", "Name", "")
        End If
        cboPDF.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Same as cboPDF but for the Sales group, so row 26 or 32 set to 'Hide' by a non-GST save is
    ''' offered only when SecurityAlert is not "Yes".
    ''' </summary>
    Private Sub cboSDF_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSDF.GotFocus
        If SecurityAlert = "Yes" Then
            FillCombo(cboSDF, conSoft, "Select Name from tblGroupMaster where Groupp='" & "Sales" & "' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
        Else
            FillCombo(cboSDF, conSoft, "Select Name from tblGroupMaster where Groupp='" & "Sales" & "' and Status<>'Close' and Status<>'No' order by Name ", "Name", "")
        End If
        cboSDF.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Opens the list on focus so a keyboard user sees the choices at once. The other one-line
    ''' GotFocus handlers below do the same for their combos.
    ''' </summary>
    Private Sub cboPInvMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPInvMode.GotFocus
        cboPInvMode.DroppedDown = True
    End Sub
    Private Sub cboSInvMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSInvMode.GotFocus
        cboSInvMode.DroppedDown = True
    End Sub
    Private Sub cboSchemeDisc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSchemeDisc.GotFocus
        cboSchemeDisc.DroppedDown = True
    End Sub
    Private Sub cboScreenResolution_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboScreenResolution.GotFocus
        cboScreenResolution.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Both branches run the same Account-group query, so SecurityAlert makes no difference here.
    ''' Unlike the Sales and Purchase lists, 'No' rows are not excluded, and the list is ordered by
    ''' SL rather than by Name.
    ''' </summary>
    Private Sub cboCDF_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCDF.GotFocus
        If SecurityAlert = "Yes" Then
            FillCombo(cboCDF, conSoft, "Select Name from tblGroupMaster where Groupp='" & "Account" & "' and Status<>'" & "Close" & "' and Status<>'" & "Hide" & "' order by SL ", "Name", "")
        Else
            FillCombo(cboCDF, conSoft, "Select Name from tblGroupMaster where Groupp='" & "Account" & "' and Status<>'" & "Close" & "' and Status<>'" & "Hide" & "' order by SL ", "Name", "")
        End If
        cboCDF.DroppedDown = True
    End Sub
    Private Sub cboScrolling_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboScrolling.GotFocus
        cboScrolling.DroppedDown = True
    End Sub
    Private Sub cboPenDriveBackup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPenDriveBackup.GotFocus
        cboPenDriveBackup.DroppedDown = True
    End Sub
    Private Sub cboLanguage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLanguage.GotFocus
        cboLanguage.DroppedDown = True
    End Sub
    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        cboMode.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Writes the selection to tblUser at once, with no WHERE clause, so every tblUser row gets the
    ''' value. Leaving through Exit does not undo it, and Save does not write it again.
    ''' </summary>
    Private Sub cboMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged
        If (cboMode.Text <> "") Then
            getSQLResultStart("Update tblUser set Mode='" & cboMode.Text & "'", False)
        End If
    End Sub
    Private Sub cboSoftCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSoftCode.GotFocus
        cboSoftCode.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Same immediate, table-wide write as cboMode, here for SoftCode.
    ''' </summary>
    Private Sub cboSoftCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSoftCode.SelectedIndexChanged
        If (cboSoftCode.Text <> "") Then
            getSQLResultStart("Update tblUser set SoftCode='" & cboSoftCode.Text & "'", False)
        End If
    End Sub
    Private Sub cboYearCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYearCode.GotFocus
        cboYearCode.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Same immediate, table-wide write as cboMode, here for YearCode; an empty selection writes
    ''' nothing.
    ''' </summary>
    Private Sub cboYearCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboYearCode.SelectedIndexChanged
        If (cboYearCode.Text <> "") Then
            getSQLResultStart("Update tblUser set YearCode='" & cboYearCode.Text & "'", False)
        End If
    End Sub
End Class
