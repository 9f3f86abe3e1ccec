Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' The connections of the program and the licence and firm globals that the start path fills.
''' Each Starting* routine closes its connection when it is open, points it at its database and
''' opens it again; the getSQLResult* helpers of ModFunction reopen a closed connection on the
''' same database.
''' </summary>
Module ModConnectivity
    ''' <summary>The company-year database: DBLocation &amp; dbname &amp; ".Accdb" (dbname = SoftCode &amp; " " &amp; YearCode).</summary>
    Public conSoft As New OleDbConnection
    ''' <summary>The company's settings database: DBLocation &amp; SoftCode &amp; ".Accdb".</summary>
    Public conSoft1 As New OleDbConnection
    ''' <summary>The start database (tblUser, tblUserMaster, tblFinancialYear, tblInfo, tblUserRights, tblUserLog).</summary>
    Public conSoftStart As New OleDbConnection
    ''' <summary>The reports scratch database (tblReports, a copy of tblCompany, tblRecycleBin).</summary>
    Public conSoftReports As New OleDbConnection
    ''' <summary>The older company database the user picks in frmImportData (Datasource).</summary>
    Public ConSoftImport As New OleDbConnection
    Public conSoftActivation As New OleDbConnection
    Public conSoft1718 As New OleDbConnection
    Public conSoftSQL As New SqlConnection
    Public conSoftSQLPromotional As New SqlConnection

    Public AppPath As String
    Public YearCode As String
    Public Mode As String
    Public SoftType As String
    Public SoftwareStatus As String
    ''' <summary>RNo is the registration number of tblUser, RNo2 the one of tblCompany.</summary>
    Public RNo As String
    Public RNo2 As String
    ''' <summary>MBId/CPUId are this machine's board and processor ids, MBId2/CPUId2 the ones tblInfo holds.</summary>
    Public MBId As String
    Public MBId2 As String
    Public CPUId As String
    Public CPUId2 As String
    ''' <summary>Lengths of the firm name and city: FNL/FCL as counted here, FNL2/FCL2 as tblCompany holds them.</summary>
    Public FNL As String
    Public FCL As String
    Public FNL2 As String
    Public FCL2 As String
    Public FState As String
    Public FStateCode As String
    Public FGSTIN As String
    Public FAddress1 As String
    Public AdminMobileNo As String
    Public FeeDuesMiscHead As String
    Public LateFineDays As String
    Public LateFineHead As String
    Public LateFineRs As String

    Private Const Provider As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source="

    Private Sub OpenOn(ByVal Cnn As OleDbConnection, ByVal FileName As String)
        If Cnn.State <> ConnectionState.Closed Then Cnn.Close()
        Cnn.ConnectionString = Provider & FileName
        Cnn.Open()
    End Sub

    ''' <summary>Opens the start database, Database\Start.Accdb beside the program.</summary>
    Public Sub StartingConnection()
        OpenOn(conSoftStart, Application.StartupPath & "\Database\Start.Accdb")
    End Sub

    ''' <summary>
    ''' Opens the company-year database, the company's settings database and the reports database,
    ''' after DBLocation, SoftCode and dbname are known (login, company creation).
    ''' </summary>
    Public Sub StartingConnection1()
        OpenOn(conSoft, DBLocation & dbname & ".Accdb")
        OpenOn(conSoft1, DBLocation & SoftCode & ".Accdb")
        OpenOn(conSoftReports, Application.StartupPath & "\Database\Reports.Accdb")
        ' The typed DataSets' TableAdapters take their connection from these settings.
        For Each Name As String In New String() {"ConnectionString7", "ConnectionString8", "ConnectionString10", "ConnectionString11"}
            My.Settings(Name) = conSoft.ConnectionString
        Next
    End Sub

    ''' <summary>Opens the database chosen for import (Datasource).</summary>
    Public Sub StartingConnectionImport()
        OpenOn(ConSoftImport, Datasource)
    End Sub

    Public Sub StartingActivation()
        OpenOn(conSoftActivation, Application.StartupPath & "\Database\Activation.Accdb")
    End Sub

    ''' <summary>
    ''' Points both SQL Server connections at the server of the settings (SQLServer, SQLServerPort)
    ''' and opens them; the SQL helpers close them after each call.
    ''' </summary>
    Public Sub StartingConnectionSQL()
        If conSoftSQL.State <> ConnectionState.Closed Then conSoftSQL.Close()
        If conSoftSQLPromotional.State <> ConnectionState.Closed Then conSoftSQLPromotional.Close()
        conSoftSQL.ConnectionString = SQLConnectionString(My.Settings.SQLCatalog)
        conSoftSQLPromotional.ConnectionString = SQLConnectionString(My.Settings.SQLCatalogPromotional)
        conSoftSQL.Open()
        conSoftSQLPromotional.Open()
    End Sub

    Private Function SQLConnectionString(ByVal Catalog As String) As String
        Dim csb As New SqlConnectionStringBuilder
        csb.DataSource = My.Settings.SQLServer & "," & My.Settings.SQLServerPort
        csb.InitialCatalog = Catalog
        csb.UserID = My.Settings.SQLUserId
        csb.Password = My.Settings.SQLPassword
        Return csb.ConnectionString
    End Function
End Module
