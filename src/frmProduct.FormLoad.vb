' Prepares the product master form when it opens. It fills the lookup combos from tblGeneralMaster
' and tblVatMaster over conSoft, then applies the Show, Stop and Text rows of tblProductControl.
' It also sets defaults and shows or hides controls based on shared string settings such as
' ProductSearch, DisplayLastEntry and CompanyNature. When DisplayLastEntry is "True", it loads the
' product whose id MaxCode leaves in txtId, together with that product's stock rows. Finally it
' may start an audio cue through frmVideo and leaves focus on cmdNew.
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtC9 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtC10 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtC7 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtC6 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtC5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtC8 As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtSC4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSC3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtSC2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtSC1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtpSC5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblCess2 As System.Windows.Forms.Label
    Friend WithEvents txtCess2 As System.Windows.Forms.TextBox
    Friend WithEvents cboSelect As System.Windows.Forms.ComboBox
    Friend WithEvents cmdExcel As System.Windows.Forms.Button
    Friend WithEvents cmdExcel2 As System.Windows.Forms.Button
    Friend WithEvents cmdExcel3 As System.Windows.Forms.Button
    Friend WithEvents cmdBulkUpdate As System.Windows.Forms.Button

    ''' <summary>
    ''' Reset to False on every load, so a freshly opened form never starts in insert mode.
    ''' </summary>
    Dim flagInsert As Boolean

    Private Sub frmProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PurVat and PurVatFood are shared settings. They get these defaults only when empty, so
        ' values already set elsewhere are kept.
        If PurVat = "" Then
            PurVat = "5"
        End If
        If PurVatFood = "" Then
            PurVatFood = "14"
        End If
        ' Only VAT plans marked Show='True' are offered. The unit list below also includes
        ' 'Schedule Drug' entries.
        Call FillCombo(cboSalesVAT, conSoft, "select VatPlan from tblVatMaster where For1 = 'Sales' and Show='True' order by VatPlan ", "VatPlan", "")
        Call FillCombo(cboPurchaseVAT, conSoft, "select VatPlan from tblVatMaster where For1 = 'Purchase' and Show='True'  order by VatPlan ", "VatPlan", "")
        Call FillCombo(cboRackNo, conSoft, "select Name from tblGeneralMaster where Groupp = 'Rack No' order by Name ", "Name", "")
        Call FillCombo(cboGroup, conSoft, "select Name from tblGeneralMaster where Groupp = 'Group' order by Name ", "Name", "")
        Call FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp = 'Company' order by Name ", "Name", "")
        Call FillCombo(cboComposition, conSoft, "select Name from tblGeneralMaster where Groupp = 'Composition' order by Name ", "Name", "")
        Call FillCombo(cboGodown, conSoft, "select Name from tblGeneralMaster where Groupp = 'Godown' order by Name ", "Name", "")
        Call FillCombo(cboUnit, conSoft, "select Name from tblGeneralMaster where Groupp = 'Unit' or Groupp = 'Schedule Drug'  order by Name ", "Name", "")
        ' Each call is passed only the tblProductControl rows whose Desc matches its own kind.
        LoadShow("Select * from tblProductControl where Desc='Show'")
        LoadStop("Select * from tblProductControl where Desc='Stop'")
        LoadText("Select * from tblProductControl where Desc='Text'")
        ' Builds a day-one string for the current month and year, so the expiry picker starts on
        ' the first of the month through implicit string-to-date conversion.
        dtpEXP.Value = "01-" + (Format(Today, "MMM-yy"))
        flagInsert = False
        txtNetRate.Visible = True
        lblMsg.Text = ""
        lblMsg2.Text = ""
        ' The search box is hidden only when the setting is exactly "False". An empty or other
        ' value leaves it visible.
        If ProductSearch = "False" Then
            cboSearch.Visible = False
            lblSearch.Visible = False
        End If
        If DisplayLastEntry = "True" Then
            MaxCode()
            ' txtId is read after MaxCode has run. Single quotes are doubled so the id stays
            ' inside the SQL string literal.
            load("select * from tblProductMaster where ProductId='" + txtId.Text.Replace("'", "''") + "' ")
            loadBatch("Select * from tblStockMaster where ProductId = '" + txtId.Text.Replace("'", "''") + "' ")

            fillgridbatch()
            fillgridbatch()
        End If
        ' These comparisons are exact string matches, so any other company nature leaves the batch
        ' search and Panel6 hidden as designed.
        If CompanyNature = "Textile Wholesale / Distributor" Then
            lblSearchBatch.Visible = True
            cboSearchBatchNo.Visible = True
        End If
        If CompanyNature = "Automobiles Sales" Then Panel6.Visible = True
        ' Text and Value are both set to today so the picker shows the current date.
        dtpSC5.Text = Today
        dtpSC5.Value = Today

        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\ProductMaster.mp3"
            ' Playback is attempted only when the file exists in the Files\Audio folder under the
            ' startup path. Volume is set before the URL is assigned.
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.settings.volume = 100
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If

        ' Focus lands on cmdNew so keyboard entry starts from the new-record action.
        cmdNew.Focus()
    End Sub
End Class
