' The database layer: the program's own helpers (getSQLResult*, isidexist, FillCombo, CurrentQtyNew,
' CreateFinancialYear) run their Jet SQL on fresh copies of the shipped databases and get Jet's
' results, Jet's value types and Jet's error texts.
Imports System.Data.Common
Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports VeldeTra

''' <summary>
''' Tests share program-wide state (conSoft, Datasource, ProductId, CurrQty and the Seen list of
''' collected message texts), so each one begins with FirstStart or FreshCompany. Many end by
''' asserting Seen is empty, meaning no error text was shown; where one is expected, Seen is
''' compared with Jet's exact wording.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub FirstStartFindsTheShippedUserAndNoCompany()
        FirstStart()
        StartingConnection()
        ' On first start the shipped tblUser row carries empty YearCode and RNo, and
        ' tblFinancialYear has no rows, so no company has been opened or created yet.
        Dim user = getSQLResultStart("Select * from tblUser", False).Rows(0)
        Assert.Equal("Soft1", user("SoftCode"))
        Assert.Equal("F", user("Lock"))
        Assert.Equal("", user("YearCode"))
        Assert.Equal("", user("RNo"))
        Assert.Equal(False, user("SavePassword"))
        Dim admin = getSQLResultStart("Select * from tblUserMaster where UserId='U0000001'", False).Rows(0)
        Assert.Equal("admin", admin("Password1"))
        Assert.IsType(Of Date)(admin("LockingDate"))
        Assert.Equal(0, getSQLResultStart("Select * from tblFinancialYear", False).Rows.Count)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub DatesWrittenAsTextInAnyFormCompareSortAndTakeMaxAsDates()
        FreshCompany()
        ' The four dates go in as text in different shapes; the queries below only pass if each
        ' one is stored as a real date and not as a string.
        getSQLResult("insert into tblCashBook (AcNo,Dated,Credit,Debit) values('A1','15-Dec-26','100','0')", False)
        getSQLResult("insert into tblCashBook (AcNo,Dated,Credit,Debit) values('A1','02/01/27','40','0')", False)
        ' Date.ToString follows the current culture, so this row tests whatever date text the
        ' running machine produces, here 20-Dec-26.
        getSQLResult("insert into tblCashBook (AcNo,Dated,Credit,Debit) values('A1','" & New Date(2026, 12, 20).ToString() & "','5','0')", False)
        getSQLResult("insert into tblCashBook (AcNo,Dated,Credit,Debit) values('A1','01-Apr-2027','7','0')", False)

        ' The sum is 100 + 40 + 5 = 145, because the 01-Apr-2027 row falls outside the range.
        ' '02/01/27' must be read day-first as 2 January 2027, or Max would not match. The key 'a1
        ' ' still finds 'A1', so the comparison ignores case and the trailing space.
        Dim t = getSQLResult("select Sum(Credit),Max(Dated),Min(Dated) from tblCashBook where AcNo='a1 ' and Dated>=#01-Dec-26# and Dated<=#31-Jan-27#", False)
        Assert.Equal(145.0, t.Rows(0)(0))
        Assert.Equal(New Date(2027, 1, 2), t.Rows(0)(1))
        Assert.Equal(New Date(2026, 12, 15), t.Rows(0)(2))
        ' A text sort would put '01-Apr-2027' first; reading the column as dates gives the
        ' calendar order asserted next.
        Dim order = getSQLResult("select Dated from tblCashBook order by Dated", False).Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0)).ToString("dd-MMM-yy")).ToArray()
        Assert.Equal({"15-Dec-26", "20-Dec-26", "02-Jan-27", "01-Apr-27"}, order)
        Assert.Equal(1, getSQLResult("select * from tblCashBook where Dated='20-Dec-26'", False).Rows.Count)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub YesNoTakesTrueLiteralsAndTrueText()
        FreshCompany()
        ' Concatenating True puts the bare literal True into the SQL, while the next insert passes
        ' the quoted text 'True'; both rows must count as Yes.
        getSQLResult("insert into tblCashBook (AcNo,Credit,Debit,ChequeReturn) values('A1','10','0'," & True & ")", False)
        getSQLResult("insert into tblCashBook (AcNo,Credit,Debit,ChequeReturn) values('A1','20','0','True')", False)
        getSQLResult("insert into tblCashBook (AcNo,Credit,Debit,ChequeReturn) values('A1','30','0'," & False & ")", False)
        ' Only the 10 and 20 rows are Yes, so Sum(Credit) is 30; the False row's 30 is left out.
        Dim t = getSQLResult("select Sum(Credit),Sum(Debit) from tblCashBook where AcNo ='A1' and ChequeReturn=True  ", False)
        Assert.Equal(30.0, t.Rows(0)(0))
        Assert.IsType(Of Boolean)(getSQLResult("select ChequeReturn from tblCashBook", False).Rows(0)(0))
        ' The settings tables keep the check boxes as the text 'True'/'False' and are read back with CBool.
        getSQLResult1("Update tblSalesControl set AccountName='" & False & "' where Desc='Show' ", False)
        Assert.False(CBool(getSQLResult1("select * from tblSalesControl where Desc='Show'", False).Rows(0)("AccountName").ToString))
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub QuotedNumbersAreSummedAsNumbers()
        FreshCompany()
        ' CDr and CCr are written as quoted text, but Sum must add them as numbers: 12.50 + 7.25 =
        ' 19.75 for CDr and 0 + 100 = 100 for CCr.
        getSQLResult("insert into tblAccountMaster (AccountNo,AccountName,CDr,CCr,DeleteMode) values('1','Ram','12.50','0','N')", False)
        getSQLResult("insert into tblAccountMaster (AccountNo,AccountName,CDr,CCr,DeleteMode) values('2','Shyam','7.25','0','N')", False)
        getSQLResult("update tblAccountMaster set CCr='100' where AccountNo='2'", False)
        Dim t = getSQLResult("select Sum(CDR),Sum(CCR) from tblAccountMaster ", False)
        Assert.Equal(19.75, t.Rows(0)(0))
        Assert.Equal(100.0, t.Rows(0)(1))
    End Sub

    <Fact>
    Public Sub StockOnDateAddsUnionAllSubqueriesUpToTheDate()
        FreshCompany()
        getSQLResult("insert into tblStockMaster (ProductId,BatchId,OpeningQty,DeleteMode) values('P1','B1','10','N')", False)
        getSQLResult("insert into tblPurchaseDetails (ProductId,Qty,Free,Dated,Transfer,DeleteMode) values('P1','5','1','01-Apr-26','N','N')", False)
        getSQLResult("insert into tblSalesDetails (ProductId,Qty,Free,Dated,Transfer,DeleteMode) values('P1','3','0','02-Apr-26','N','N')", False)
        getSQLResult("insert into tblSalesDetails2 (ProductId,Qty,Free,Dated,Transfer,DeleteMode) values('P1','2','0','03-Apr-26','N','N')", False)
        getSQLResult("insert into tblSalesDetails2 (ProductId,Qty,Free,Dated,Transfer,DeleteMode) values('P1','4','0','05-Apr-26','N','N')", False)
        ' With CalculateSales2Stock set to "True", tblSalesDetails2 is subtracted too; the empty
        ' CalculateSales3Stock leaves that source out.
        ProductId = "P1" : CalculateSales2Stock = "True" : CalculateSales3Stock = ""
        StockOnDate = " and Dated<=#04-Apr-26#"
        ' Up to 04-Apr-26 the stock is opening 10 + purchase 5 + free 1 − sales 3 − sales2 2 = 11,
        ' returned as text with two decimals.
        CurrentQtyNew()
        Assert.Equal("11.00", CurrQty)
        StockOnDate = ""
        ' With no date limit, the 05-Apr-26 sale of 4 is also subtracted: 11 − 4 = 7.
        CurrentQtyNew()
        Assert.Equal("7.00", CurrQty)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub ReportsJoinTheCompanyAndNameColumnsWithSpaces()
        FreshCompany()
        getSQLResult("update tblCompany set FirmName='Valrador Traders'", False)
        ' The reports database keeps its own tblCompany, so the firm name has to be written
        ' through both helpers before the join below can show it.
        getSQLResultReports("update tblCompany set FirmName='Valrador Traders'", False)
        getSQLResultReports("Delete * from tblReports", False)
        getSQLResultReports("Insert into tblReports(T1,T2,C1) values('Invoices for outward supply','INV1','10')", False)
        Dim t = getSQLResultReports("Select T1 as [Nature of Document],T2 as [Sr No From] from tblReports", False)
        Assert.Equal("INV1", t.Rows(0)("Sr No From"))
        ' A comma join without a condition pairs the single company row with each report row, and
        ' C1, written as the text '10', comes back as the number 10.
        Dim q = getSQLResultReports("SELECT * FROM tblCompany, tblReports order by T1", False)
        Assert.Equal("Valrador Traders", q.Rows(0)("FirmName"))
        Assert.Equal(10.0, q.Rows(0)("C1"))
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub ParametersAreBoundByPosition()
        FreshCompany()
        ' The program's own parameter helpers (frmProduct, frmAccountMaster...) add every value under "?".
        Dim cmd As Object = conSoft.CreateCommand()
        ' Both '?' parameters share the same name, so values can only reach the right placeholder
        ' by their position.
        cmd.CommandText = "insert into tblBackup(BackupDateTime,BackUpName) values(?,?)"
        cmd.Parameters.AddWithValue("?", "15-Dec-26 10:30:00 AM")
        cmd.Parameters.AddWithValue("?", "Soft1 2627 15-Dec-26")
        cmd.ExecuteNonQuery()
        Dim upd As Object = conSoft.CreateCommand()
        ' Named @ placeholders are bound in the order the parameters are added, like the '?' ones.
        upd.CommandText = "Update tblCompany set Logo1= @Logo where FirmId=@FirmId"
        upd.Parameters.AddWithValue("@Logo", New Byte() {1, 2, 3})
        upd.Parameters.AddWithValue("@FirmId", Scalar("select FirmId from tblCompany"))
        Assert.Equal(1, upd.ExecuteNonQuery())
        ' The backup time was passed as text and must come back as a Date; Sl 1 is the first
        ' autonumber in the fresh copy.
        Assert.Equal(New Date(2026, 12, 15, 10, 30, 0), Scalar("select BackupDateTime from tblBackup where Sl=1"))
        Assert.Equal(New Byte() {1, 2, 3}, CType(Scalar("select Logo1 from tblCompany"), Byte()))
    End Sub

    <Fact>
    Public Sub DeleteStarRemovesTheRowAndIsidexistCounts()
        FreshCompany()
        getSQLResult("insert into tblBackup(BackupName) values('a')", False)
        getSQLResult("insert into tblBackup(BackupName) values('b')", False)
        ' isidexist is true when the count is above zero; 'B' finds the 'b' row, so text
        ' comparison ignores case.
        Assert.True(isidexist("select count(Sl) from tblBackup where BackupName='B'"))
        ' Jet's 'Delete *' form must delete the row with Sl 2, the second insert; afterwards
        ' Max(Sl) is 1.
        getSQLResult("Delete * from tblBackup where Sl= 2 ", False)
        Assert.False(isidexist("select count(Sl) from tblBackup where BackupName='b'"))
        Assert.Equal(1, Scalar("Select max(sl) from tblBackup "))
    End Sub

    <Fact>
    Public Sub FillComboListsRowsAndLeavesTheConnectionAsFound()
        FreshCompany()
        getSQLResult("insert into tblAccountMaster (AccountNo,AccountName,DeleteMode) values('1','shyam','N')", False)
        getSQLResult("insert into tblAccountMaster (AccountNo,AccountName,DeleteMode) values('2','Ram','N')", False)
        ' The connection is closed on purpose so the test can check that FillCombo opens it and
        ' closes it again, leaving it as it was.
        conSoft.Close()
        Dim cbo As New ComboBox
        Dim f As New Form : f.Controls.Add(cbo) : f.Show()
        FillCombo(cbo, conSoft, "select AccountName from tblAccountMaster where DeleteMode='N' order by AccountName", "AccountName")
        Assert.Equal(2, cbo.Items.Count)
        Assert.Equal("Ram", cbo.GetItemText(cbo.Items(0)))
        Assert.Equal(ConnectionState.Closed, conSoft.State)
        f.Close()
    End Sub

    <Fact>
    Public Sub MissingFinancialYearTableIsBuiltByCreateFinancialYear()
        FirstStart()
        ' The company file is named in the "Soft1 1819" pattern, from which the rebuilt row below
        ' takes the year 1 April 2018 to 31 March 2019.
        File.Copy(Path.Combine(BinDir, "Database", "Database.Accdb"), Path.Combine(BinDir, "Database", "Soft1 1819.Accdb"))
        ' The Start database is opened directly and tblFinancialYear is dropped, so that the
        ' program finds the table missing.
        Using c As New SqliteConnection("Data Source=" & Path.Combine(BinDir, "Database", "Start.Accdb"))
            c.Open()
            Using cmd As New SqliteCommand("DROP TABLE tblFinancialYear", c) : cmd.ExecuteNonQuery() : End Using
        End Using
        StartingConnection()
        ' This first query meets the missing table and is expected to lead to CreateFinancialYear;
        ' only the second query's rows are checked.
        getSQLResultStart("Select * from tblFinancialYear", False)
        Dim t = getSQLResultStart("Select * from tblFinancialYear", False)
        Assert.Equal("Soft1 1819", t.Rows(0)("DBName"))
        Assert.Equal(New Date(2018, 4, 1), t.Rows(0)("FYear1"))
        Assert.Equal(New Date(2019, 3, 31), t.Rows(0)("FYear2"))
        ' tblUser already has Status, so re-adding it only shows Jet's message.
        Assert.Equal({"Field 'Status' already exists in table 'tblUser'."}, Seen.ToArray())
    End Sub

    <Fact>
    Public Sub ErrorsTheHelpersKnowByJetsText()
        FreshCompany()
        ' Only the second create of tblCashCopy fails; the new tblCash and the Alter of tblReports
        ' add nothing to Seen.
        getSQLResult("Create Table tblCashCopy (AcNo Varchar(50), Dated Date, SL AUTOINCREMENT)", False)
        getSQLResult("Create Table tblCashCopy (AcNo Varchar(50))", False)
        getSQLResult("Create Table tblCash (AcNo Varchar(50))", False)
        getSQLResultReports("Alter Table tblReports Add T10 Varchar(255)", False)
        Assert.Equal({"Table 'tblCashCopy' already exists."}, Seen.ToArray())
        Seen.Clear()
        ' Pointing Datasource at the company's own file lets the import helpers run against a
        ' database known to hold tblBackup.
        Datasource = Path.Combine(BinDir, "Database", "Soft1 2627.Accdb")
        StartingConnectionImport()
        getSQLResultImport("insert into tblBackup(Sl,BackupName) values(5,'a')", False)
        ' Reusing Sl 5 breaks the key; the import helper reports it with its own text and not
        ' Jet's.
        getSQLResultImport("insert into tblBackup(Sl,BackupName) values(5,'b')", False)
        Assert.Equal({"Name is already exits."}, Seen.ToArray())
        ConSoftImport.Close()
    End Sub

    <Fact>
    Public Sub SelectIntoMakesTheTableTheImportLacks()
        FreshCompany()
        Dim old = Path.Combine(BinDir, "Database", "Old.Accdb")
        File.Copy(Path.Combine(BinDir, "Database", "Database.Accdb"), old)
        Using c As New SqliteConnection("Data Source=" & old)
            c.Open()
            ' The old copy loses tblSalesMaster2 so that Select Into has to create it from
            ' tblSalesMaster.
            Using cmd As New SqliteCommand("DROP TABLE tblSalesMaster2", c) : cmd.ExecuteNonQuery() : End Using
        End Using
        Datasource = old
        StartingConnectionImport()
        getSQLResultImport("insert into tblSalesMaster (InvNo,Dated) values('7','15-Dec-26')", False)
        getSQLResultImport("Select * Into tblSalesMaster2 FROM tblSalesMaster", False)
        Dim t = getSQLResultImport("select * from tblSalesMaster2", False)
        ' The date inserted as text keeps its Date type in the table made by Select Into.
        Assert.Equal(New Date(2026, 12, 15), t.Rows(0)("Dated"))
        Assert.Empty(Seen)
        ConSoftImport.Close()
    End Sub

    <Fact>
    Public Sub FeeHeadMarksTheColumnTheSchemaNames()
        FreshCompany()
        getSQLResult("Insert into tblFeeStatus(AdmNo,Name,PaidApr,PaidMay) values('A1','Asha','','')", False)
        Dim f As New frmFeeCollection
        CType(f.Controls.Find("txtAdmNo", True)(0), TextBox).Text = "A1"
        ' MarkFeeStatusPaid is private and is reached through reflection; it acts on the admission
        ' number in txtAdmNo.
        Dim mark = GetType(frmFeeCollection).GetMethod("MarkFeeStatusPaid", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The lowercase head "apr" must still find the PaidApr column.
        mark.Invoke(f, New Object() {"apr"})
        ' "Exam" matches no Paid column, so PaidMay stays empty and no message is collected.
        mark.Invoke(f, New Object() {"Exam"})
        Dim row = getSQLResult("select PaidApr,PaidMay from tblFeeStatus where AdmNo='A1'", False).Rows(0)
        Assert.Equal("Paid", row("PaidApr"))
        Assert.Equal("", row("PaidMay"))
        Assert.Empty(Seen)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TheDatabaseFileIsCopiedLiveAndOpensElsewhere()
        FreshCompany()
        getSQLResult("insert into tblBackup(BackupName) values('before backup')", False)
        Dim backup = Path.Combine(BinDir, "Database", "BackUp", dbname & " 15-Dec-26 10-30-00.Accdb")
        Directory.CreateDirectory(Path.GetDirectoryName(backup))
        ' The file is copied while the program's connection is still in use, and the copy must
        ' still open and show the row written just before.
        FileCopy(DBLocation & dbname & ".Accdb", backup)
        ' A new connection of the same type as conSoft is built with an ACE connection string; the
        ' path's slashes are turned into backslashes first.
        Using c = CType(Activator.CreateInstance(conSoft.GetType(), "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & backup.Replace("/", "\")), DbConnection)
            c.Open()
            Dim cmd = c.CreateCommand()
            cmd.CommandText = "select BackupName from tblBackup"
            Assert.Equal("before backup", cmd.ExecuteScalar())
        End Using
        Dim missing = CType(Activator.CreateInstance(conSoft.GetType(), "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(BinDir, "Database", "Soft9 9999.Accdb")), DbConnection)
        ' Opening a file that does not exist must throw an OleDbException whose message starts
        ' with "Could not find file", and must not create the file.
        Dim ex = Record.Exception(Sub() missing.Open())
        Assert.Equal("OleDbException", ex.GetType().Name)
        Assert.StartsWith("Could not find file", ex.Message)
        Assert.False(File.Exists(Path.Combine(BinDir, "Database", "Soft9 9999.Accdb")))
    End Sub

End Class
