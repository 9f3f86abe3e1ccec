' Runs SQL text against several separately held database connections and returns the result either
' as a DataTable or as a yes/no existence check, and also sizes DataGrid columns. Each
' getSQLResult variant opens its connection if it is closed, points the shared sqlCmd at that
' connection and fills a fresh DataTable through a new OleDbDataAdapter; on an exception it
' returns Nothing and decides which messages to show. The isidexist variants run a scalar query
' and return True when the first value converts to a number above zero. getSQLResultStart and
' CreateFinancialYear call each other to build tblFinancialYear when that table is missing. The
' OleDb connections stay open between calls, while the two SqlClient checks close theirs after
' every call.
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports System.Data.SqlClient
Imports System.Math
Partial Module ModFunction

    ''' <summary>
    ''' Runs the text on conSoft and returns the filled table. Because sqlCmd, dbSqlAdapter and
    ''' dbDataTable are module-wide, each call rebinds them; a table returned by an earlier call
    ''' stays a separate object, but dbDataTable afterwards points at the newest one. On an
    ''' exception the function returns Nothing, and a message appears only when ErrorMessage holds
    ''' the text "True".
    ''' </summary>
    Public Function getSQLResultSelf(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            ' The connection is opened only when its state is Closed and is left open afterwards,
            ' so later calls reuse it.
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoft
            ' Fill also executes statements that return no rows, such as CREATE, ALTER or INSERT,
            ' and leaves the table empty, so these functions serve for both queries and changes.
            dbSqlAdapter.Fill(dbDataTable)
            getSQLResultSelf = dbDataTable
        Catch ex As Exception
            If ErrorMessage = "True" Then
                ' The engine's message is compared in full, so a duplicate-key failure is
                ' recognised only on an exact match; it is then reported as a duplicate name,
                ' prefixed with TableName.
                If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                    MsgBox(TableName + " Name is already exits.")
                Else
                    MsgBox(TableName + ex.Message)
                End If
            End If
        End Try
    End Function

    ''' <summary>
    ''' Same pattern on ConSoftImport, but only the duplicate-key message is shown; any other
    ''' failure returns Nothing with no message.
    ''' </summary>
    Public Function getSQLResultImport(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            If ConSoftImport.State = ConnectionState.Closed Then ConSoftImport.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = ConSoftImport
            dbSqlAdapter.Fill(dbDataTable)
            getSQLResultImport = dbDataTable
        Catch ex As Exception
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                MsgBox("Name is already exits.")
            End If
        End Try
    End Function

    ''' <summary>
    ''' Same pattern on conSoft1; every exception is shown, the duplicate-key case as a short
    ''' message, and Nothing is returned.
    ''' </summary>
    Public Function getSQLResult1(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            If conSoft1.State = ConnectionState.Closed Then conSoft1.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoft1
            dbSqlAdapter.Fill(dbDataTable)
            getSQLResult1 = dbDataTable
        Catch ex As Exception
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                MsgBox("Name is already exits.")
            Else
                MsgBox(ex.Message)
            End If
        End Try
    End Function

    ''' <summary>
    ''' True only while CreateFinancialYear runs from the catch block below, so the nested
    ''' getSQLResultStart calls it makes cannot start a second build.
    ''' </summary>
    Private creatingFinancialYear As Boolean

    ''' <summary>
    ''' Same pattern on conSoftStart. Failures are read through Err.Description, which holds the
    ''' caught exception's message inside a Catch block.
    ''' </summary>
    Public Function getSQLResultStart(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            If conSoftStart.State = ConnectionState.Closed Then conSoftStart.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoftStart
            dbSqlAdapter.Fill(dbDataTable)
            getSQLResultStart = dbDataTable
        Catch ex As Exception
            ' A missing tblFinancialYear is not reported. It builds the register through
            ' CreateFinancialYear, which calls back into this function. If the table is still
            ' missing during that build, the error is shown instead of building again.
            If Err.Description = "The Microsoft Access database engine cannot find the input table or query 'tblFinancialYear'. Make sure it exists and that its name is spelled correctly." AndAlso Not creatingFinancialYear Then
                creatingFinancialYear = True
                Try
                    CreateFinancialYear()
                Finally
                    ' Clearing the flag in Finally means that an exception escaping the build
                    ' still lets a later missing-table error start a new build.
                    creatingFinancialYear = False
                End Try
            Else
                MsgBox(Err.Description)
            End If
        End Try
    End Function


    ''' <summary>
    ''' Creates tblFinancialYear on the conSoftStart database, adds a Status column to tblUser and
    ''' marks every user 'Active', then registers one row per data file found. Each statement goes
    ''' through getSQLResultStart, so a failing step, for example Status already existing, is shown
    ''' in a message box and the following steps still run.
    ''' </summary>
    Sub CreateFinancialYear()
        ' Var2 is set before the inserts because each insert writes it into FirmName.
        Var2 = ""
        getSQLResultStart("CREATE TABLE tblFinancialYear (SL AUTOINCREMENT, DBName Varchar (255),FirmName Varchar(255), FYear1 Date, FYear2 Date)")
        getSQLResultStart("Alter TABLE tblUser Add Status Varchar(255)")
        getSQLResultStart("Update tblUser set Status='Active'")
        mytable = getSQLResultStart("Select * from tblFinancialYear")
        ' If the register already has rows, or cannot be read, nothing is inserted, so a second
        ' call never adds duplicate years.
        If mytable Is Nothing OrElse mytable.Rows.Count > 0 Then Exit Sub
        ' Each block checks one file under AppPath\Database, named by a prefix and a four-digit
        ' period code, and inserts a row only when that file exists, with DBName equal to the file
        ' name without extension and FYear1/FYear2 as the period's first and last day. For
        ' example, if only "Soft2 1819.Accdb" exists, exactly one row with DBName 'Soft2 1819' is
        ' added.
        Var1 = AppPath + "\Database\Soft1 1718.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft1 1718','" + Var2 + "','01-Apr-17','31-Mar-18')")
        End If
        Var1 = AppPath + "\Database\Soft1 1819.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft1 1819','" + Var2 + "','01-Apr-18','31-Mar-19')")
        End If
        Var1 = AppPath + "\Database\Soft1 1920.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft1 1920','" + Var2 + "','01-Apr-19','31-Mar-20')")
        End If
        Var1 = AppPath + "\Database\Soft1 2021.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft1 2021','" + Var2 + "','01-Apr-20','31-Mar-21')")
        End If

        ' The same four period codes are checked for the next prefix; missing files are skipped
        ' without a message.
        Var1 = AppPath + "\Database\Soft2 1718.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft2 1718','" + Var2 + "','01-Apr-17','31-Mar-18')")
        End If
        Var1 = AppPath + "\Database\Soft2 1819.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft2 1819','" + Var2 + "','01-Apr-18','31-Mar-19')")
        End If
        Var1 = AppPath + "\Database\Soft2 1920.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft2 1920','" + Var2 + "','01-Apr-19','31-Mar-20')")
        End If
        Var1 = AppPath + "\Database\Soft2 2021.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft2 2021','" + Var2 + "','01-Apr-20','31-Mar-21')")
        End If

        Var1 = AppPath + "\Database\Soft3 1718.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft3 1718','" + Var2 + "','01-Apr-17','31-Mar-18')")
        End If
        Var1 = AppPath + "\Database\Soft3 1819.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft3 1819','" + Var2 + "','01-Apr-18','31-Mar-19')")
        End If
        Var1 = AppPath + "\Database\Soft3 1920.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft3 1920','" + Var2 + "','01-Apr-19','31-Mar-20')")
        End If
        Var1 = AppPath + "\Database\Soft3 2021.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft3 2021','" + Var2 + "','01-Apr-20','31-Mar-21')")
        End If

        Var1 = AppPath + "\Database\Soft4 1718.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft4 1718','" + Var2 + "','01-Apr-17','31-Mar-18')")
        End If
        Var1 = AppPath + "\Database\Soft4 1819.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft4 1819','" + Var2 + "','01-Apr-18','31-Mar-19')")
        End If
        Var1 = AppPath + "\Database\Soft4 1920.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft4 1920','" + Var2 + "','01-Apr-19','31-Mar-20')")
        End If
        Var1 = AppPath + "\Database\Soft4 2021.Accdb"
        If File.Exists(Var1) Then
            getSQLResultStart("Insert into tblFinancialYear (DBName,FirmName,FYear1,FYear2) Values('Soft4 2021','" + Var2 + "','01-Apr-20','31-Mar-21')")
        End If
    End Sub
    ''' <summary>
    ''' Same pattern on conSoftActivation; any failure is shown and Nothing is returned.
    ''' </summary>
    Public Function getSQLResultActivation(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            If conSoftActivation.State = ConnectionState.Closed Then conSoftActivation.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoftActivation
            dbSqlAdapter.Fill(dbDataTable)
            getSQLResultActivation = dbDataTable
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same pattern on conSoftReports. The message that field T10 already exists in tblReports is
    ''' suppressed, so an ALTER adding that column can run again without an error on screen; every
    ''' other message is shown, and Nothing is returned on any failure.
    ''' </summary>
    Public Function getSQLResultReports(ByVal cmdSqlText As String, Optional ByVal initFlag As Boolean = False) As DataTable
        Try
            If conSoftReports.State = ConnectionState.Closed Then conSoftReports.Open()
            dbDataTable = Nothing
            dbSqlAdapter = New OleDbDataAdapter
            dbDataTable = New DataTable
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = cmdSqlText
            dbSqlAdapter.SelectCommand = sqlCmd
            dbSqlAdapter.SelectCommand.Connection = conSoftReports
            dbSqlAdapter.Fill(dbDataTable)
            getSQLResultReports = dbDataTable
        Catch ex As Exception
            If Not ex.Message = "Field 'T10' already exists in table 'tblReports'." Then
                MsgBox(ex.Message)
            End If
        End Try
    End Function
    ''' <summary>
    ''' Runs strquery on conSoft as a scalar and returns True when the first column of the first row
    ''' converts to a number above zero: a COUNT query returning 3 gives True, 0 gives False. The
    ''' values fill the query's ? placeholders in the order passed, since OleDb binds parameters by
    ''' position and ignores their names. Exceptions are not caught and reach the caller.
    ''' </summary>
    Public Function isidexist(ByVal strquery As String, ByVal ParamArray values() As Object) As Boolean
        Dim strValue As String
        Dim cmd As OleDbCommand

        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        cmd = New OleDbCommand(strquery, conSoft)
        For Each value As Object In values
            ' Each value is sent as text; a Nothing value becomes Nothing through CStr and is sent
            ' as an empty string.
            cmd.Parameters.AddWithValue("?", If(CStr(value), ""))
        Next
        ' The Object from ExecuteScalar is converted to String implicitly and then parsed by CInt
        ' below, so a non-numeric result makes CInt throw.
        strValue = cmd.ExecuteScalar()
        cmd.Dispose()

        If CInt(strValue) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same check on conSoftReports with no parameters, so any values must already be written into
    ''' strquery; exceptions propagate.
    ''' </summary>
    Public Function isidexistReports(ByVal strquery As String) As Boolean
        Dim strValue As String
        Dim cmd As OleDbCommand

        If conSoftReports.State = ConnectionState.Closed Then conSoftReports.Open()
        cmd = New OleDbCommand(strquery, conSoftReports)
        strValue = cmd.ExecuteScalar()
        cmd.Dispose()

        If CInt(strValue) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same check on conSoftSQL through SqlClient. Any exception is shown and the function then
    ''' returns False, the Boolean default. The Finally closes the connection after every call,
    ''' including successful ones, so each call opens it again.
    ''' </summary>
    Public Function isidexistSQL(ByVal strquery As String) As Boolean
        Try
            Dim strValue As String
            Dim cmd As SqlCommand

            If conSoftSQL.State = ConnectionState.Closed Then conSoftSQL.Open()
            cmd = New SqlCommand(strquery, conSoftSQL)
            strValue = cmd.ExecuteScalar()
            cmd.Dispose()

            If CInt(strValue) > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            conSoftSQL.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same as isidexistSQL, on conSoftSQLPromotional, including the close after every call and
    ''' False after a shown error.
    ''' </summary>
    Public Function isidexistSQLPromotional(ByVal strquery As String) As Boolean
        Try
            Dim strValue As String
            Dim cmd As SqlCommand

            If conSoftSQLPromotional.State = ConnectionState.Closed Then conSoftSQLPromotional.Open()
            cmd = New SqlCommand(strquery, conSoftSQLPromotional)
            strValue = cmd.ExecuteScalar()
            cmd.Dispose()

            If CInt(strValue) > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            conSoftSQLPromotional.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same check on conSoftActivation with no parameters; exceptions propagate and the connection
    ''' stays open.
    ''' </summary>
    Public Function isidexistActivation(ByVal strquery As String) As Boolean
        Dim strValue As String
        Dim cmd As OleDbCommand

        If conSoftActivation.State = ConnectionState.Closed Then conSoftActivation.Open()
        cmd = New OleDbCommand(strquery, conSoftActivation)
        strValue = cmd.ExecuteScalar()
        cmd.Dispose()

        If CInt(strValue) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same check on conSoft1 with no parameters; exceptions propagate and the connection stays
    ''' open.
    ''' </summary>
    Public Function isidexist1(ByVal strquery As String) As Boolean
        Dim strValue As String
        Dim cmd As OleDbCommand

        If conSoft1.State = ConnectionState.Closed Then conSoft1.Open()
        cmd = New OleDbCommand(strquery, conSoft1)
        strValue = cmd.ExecuteScalar()
        cmd.Dispose()

        If CInt(strValue) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same check on conSoftStart with no parameters; exceptions propagate and the connection stays
    ''' open.
    ''' </summary>
    Public Function isidexistStart(ByVal strquery As String) As Boolean
        Dim strValue As String
        Dim cmd As OleDbCommand

        If conSoftStart.State = ConnectionState.Closed Then conSoftStart.Open()
        cmd = New OleDbCommand(strquery, conSoftStart)
        strValue = cmd.ExecuteScalar()
        cmd.Dispose()

        If CInt(strValue) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Gives the DataGrid a table style for dt only when none is mapped to dt.TableName yet, sets
    ''' each column's width by position and colours the selection; the closing settings hide row
    ''' headers, refresh and allow sorting. Column i takes GridColWidth(i), so the array needs at
    ''' least one entry per column of dt.
    ''' </summary>
    Public Sub SetGridColWidth(ByRef dt As DataTable, ByRef dg As DataGrid, ByVal GridColWidth() As Integer, ByVal TableName As String)
        Dim gcStyleSchItemDescp As Integer
        Dim ts1 As DataGridTableStyle
        Dim Colst As GridColumnStylesCollection

        With dg
            If Not dg.TableStyles.Contains(dt.TableName) Then
                ts1 = New DataGridTableStyle()
                ts1.MappingName = dt.TableName.ToString
                ' This second check uses the TableName argument, not dt.TableName, so the style is
                ' added only when neither name is already mapped.
                If Not .TableStyles.Contains(TableName) Then
                    .TableStyles.Add(ts1)
                    ' This reads the column styles of the newly added style.
                    Colst = ts1.GridColumnStyles
                    With Colst
                        For gcStyleSchItemDescp = 0 To (dt.Columns.Count - 1)
                            ' A failure for one column, such as GridColWidth having fewer entries
                            ' than dt has columns, shows two messages and the loop moves on to the
                            ' next column.
                            Try
                                .Item(gcStyleSchItemDescp).Width = GridColWidth(gcStyleSchItemDescp)
                            Catch ex As Exception
                                MsgBox(ex.Message)
                                MsgBox("Problem while resizing Grid coloumn size", MsgBoxStyle.Information, "Message")
                            End Try
                        Next
                    End With
                End If

                With ts1
                    .SelectionBackColor = Color.DarkBlue
                    .SelectionForeColor = Color.White
                End With
            End If
            ' These settings run on every call, whether or not a style was added.
            .RowHeadersVisible = False
            .Refresh()
            .AllowSorting = True
        End With
    End Sub
End Module
