' Stand-in for the Jet/Access engine behind System.Data.OleDb (see OleDbConnection.vb): Jet's
' conversions of values. A value written into a column takes the column's type, as Jet converts
' it: date text in any of the forms the program writes becomes a date, 'True' and True become
' Yes, quoted numbers become numbers. Dates are kept in the SQLite file as text
' "yyyy-MM-dd HH:mm:ss", so they compare, sort and take Max/Min as dates.
Imports System.Globalization

Namespace Global.System.Data.OleDb

    ''' <summary>The Jet type of a column, from its declared type in the SQLite file.</summary>
    Friend Enum JetKind
        None
        Text
        DateTime
        YesNo
        [Long]
        [Double]
        Currency
        Binary
    End Enum

    Friend Module JetValues

        Friend Const DateStore As String = "yyyy-MM-dd HH:mm:ss"
        Friend Const TypeMismatch As String = "Data type mismatch in criteria expression."

        Private ReadOnly Culture As CultureInfo = MakeCulture()

        ' Two-digit years as Windows reads them: 30-99 are 1930-1999, 00-29 are 2000-2029.
        Private Function MakeCulture() As CultureInfo
            Dim c As CultureInfo = CType(CultureInfo.InvariantCulture.Clone(), CultureInfo)
            c.DateTimeFormat.Calendar.TwoDigitYearMax = 2029
            Return c
        End Function

        ' The text forms of dates: the pickers' custom formats (dd-MMM-yy, dd-MMM-yyyy, dd/MM/yy,
        ' MMM-yyyy, dd/MM/yyyy), Format(Now, "dd-MMM-yy hh:mm:ss tt"), the invariant culture's
        ' Date.ToString() (MM/dd/yyyy HH:mm:ss) and the stored form. A #...# literal is read the
        ' way Jet reads it, month first.
        Private ReadOnly TextForms As String() = {
            DateStore, "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF",
            "d-MMM-yy", "d-MMM-yyyy", "d-MMMM-yy", "d-MMMM-yyyy", "d-MMM-yy h:mm:ss tt", "d-MMM-yy H:mm:ss",
            "d-MMM-yyyy h:mm:ss tt", "d-MMM-yyyy H:mm:ss", "d-MMM-yy h:mm tt", "d MMM yyyy", "d MMMM yyyy",
            "MM/dd/yyyy HH:mm:ss", "M/d/yyyy h:mm:ss tt", "M/d/yyyy H:mm:ss",
            "d/M/yy", "d/M/yyyy", "d-M-yy", "d-M-yyyy", "d.M.yyyy", "d.M.yy",
            "MMM-yyyy", "MMM-yy", "MMMM-yyyy", "MMMM-yy", "MMM yyyy", "yyyy/M/d"}
        Private ReadOnly HashForms As String() = {"M/d/yyyy", "M/d/yy", "M/d/yyyy H:mm:ss", "M/d/yyyy h:mm:ss tt", "M/d/yyyy h:mm tt", "M-d-yyyy"}

        ''' <summary>Reads date text as Jet does; Nothing when it is not a date.</summary>
        Friend Function ParseDate(ByVal s As String, Optional ByVal hashLiteral As Boolean = False) As DateTime?
            If s Is Nothing Then Return Nothing
            s = s.Trim()
            If s = "" Then Return Nothing
            Dim d As DateTime
            Const st As DateTimeStyles = DateTimeStyles.AllowWhiteSpaces
            If hashLiteral AndAlso DateTime.TryParseExact(s, HashForms, Culture, st, d) Then Return d
            If DateTime.TryParseExact(s, TextForms, Culture, st, d) Then Return d
            If DateTime.TryParse(s, Culture, st, d) Then Return d
            If DateTime.TryParse(s, CultureInfo.CurrentCulture, st, d) Then Return d
            Return Nothing
        End Function

        Friend Function StoreDate(ByVal d As DateTime) As String
            Return d.ToString(DateStore, CultureInfo.InvariantCulture)
        End Function

        Friend Function KindOf(ByVal declared As String) As JetKind
            If String.IsNullOrEmpty(declared) Then Return JetKind.None
            Dim t As String = declared.Trim().ToUpperInvariant()
            For Each p As String In {"DATE", "TIME", "SMALLDATE"}
                If t.StartsWith(p) Then Return JetKind.DateTime
            Next
            For Each p As String In {"BIT", "YESNO", "BOOL", "LOGICAL"}
                If t.StartsWith(p) Then Return JetKind.YesNo
            Next
            For Each p As String In {"INT", "LONG", "COUNTER", "AUTOINCREMENT", "SMALLINT", "TINYINT", "BYTE", "BIGINT"}
                If t.StartsWith(p) AndAlso Not t.StartsWith("LONGTEXT") AndAlso Not t.StartsWith("LONGBINARY") AndAlso Not t.StartsWith("LONGCHAR") Then Return JetKind.Long
            Next
            For Each p As String In {"DOUBLE", "FLOAT", "REAL", "SINGLE", "NUMBER"}
                If t.StartsWith(p) Then Return JetKind.Double
            Next
            For Each p As String In {"CURRENCY", "MONEY", "DECIMAL", "NUMERIC"}
                If t.StartsWith(p) Then Return JetKind.Currency
            Next
            For Each p As String In {"BLOB", "OLEOBJECT", "LONGBINARY", "IMAGE", "BINARY", "VARBINARY", "GENERAL"}
                If t.StartsWith(p) Then Return JetKind.Binary
            Next
            Return JetKind.Text
        End Function

        Friend Function ClrType(ByVal k As JetKind) As Type
            Select Case k
                Case JetKind.Text : Return GetType(String)
                Case JetKind.DateTime : Return GetType(DateTime)
                Case JetKind.YesNo : Return GetType(Boolean)
                Case JetKind.Long : Return GetType(Integer)
                Case JetKind.Double : Return GetType(Double)
                Case JetKind.Currency : Return GetType(Decimal)
                Case JetKind.Binary : Return GetType(Byte())
            End Select
            Return GetType(Object)
        End Function

        Private Function TryNumber(ByVal v As Object, ByRef n As Double) As Boolean
            If TypeOf v Is String Then
                Return Double.TryParse(CStr(v).Trim(), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.InvariantCulture, n)
            End If
            If TypeOf v Is Boolean Then n = If(CBool(v), -1, 0) : Return True
            If TypeOf v Is DateTime Then n = CDate(v).ToOADate() : Return True
            If TypeOf v Is IConvertible Then
                Try
                    n = Convert.ToDouble(v, CultureInfo.InvariantCulture) : Return True
                Catch
                End Try
            End If
            Return False
        End Function

        ''' <summary>
        ''' The value as the SQLite file keeps it for a column of kind k (a write or a comparison);
        ''' DBNull for Null or empty text into a non-text column. Throws Jet's type-mismatch error
        ''' for a value the column can't take.
        ''' </summary>
        Friend Function ToStore(ByVal v As Object, ByVal k As JetKind) As Object
            If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
            Dim n As Double
            Select Case k
                Case JetKind.DateTime
                    If TypeOf v Is DateTime Then Return StoreDate(CDate(v))
                    If TypeOf v Is String Then
                        If CStr(v).Trim() = "" Then Return DBNull.Value
                        Dim d As DateTime? = ParseDate(CStr(v))
                        If d.HasValue Then Return StoreDate(d.Value)
                        If TryNumber(v, n) Then Return StoreDate(DateTime.FromOADate(n))
                        Throw New OleDbException(TypeMismatch)
                    End If
                    If TryNumber(v, n) Then Return StoreDate(DateTime.FromOADate(n))
                    Throw New OleDbException(TypeMismatch)
                Case JetKind.YesNo
                    If TypeOf v Is String Then
                        Select Case CStr(v).Trim().ToUpperInvariant()
                            Case "TRUE", "YES", "ON" : Return -1L
                            Case "FALSE", "NO", "OFF", "" : Return 0L
                        End Select
                    End If
                    If TryNumber(v, n) Then Return If(n <> 0, -1L, 0L)
                    Throw New OleDbException(TypeMismatch)
                Case JetKind.Long, JetKind.Double, JetKind.Currency
                    If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
                    If Not TryNumber(v, n) Then Throw New OleDbException(TypeMismatch)
                    If k = JetKind.Long Then Return CLng(Math.Round(n, MidpointRounding.ToEven))
                    Return n
                Case JetKind.Text
                    If TypeOf v Is DateTime Then Return CDate(v).ToString(CultureInfo.CurrentCulture)
                    If TypeOf v Is Boolean Then Return If(CBool(v), "True", "False")
            End Select
            Return Plain(v)
        End Function

        ''' <summary>A parameter value in a form SQLite takes, when no column type is known.</summary>
        Friend Function Plain(ByVal v As Object) As Object
            If v Is Nothing Then Return DBNull.Value
            If TypeOf v Is DateTime Then Return StoreDate(CDate(v))
            If TypeOf v Is Boolean Then Return If(CBool(v), -1L, 0L)
            If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
            Return v
        End Function

        ''' <summary>A stored value as Jet gives it back for a column of kind k.</summary>
        Friend Function FromStore(ByVal v As Object, ByVal k As JetKind) As Object
            If v Is Nothing OrElse v Is DBNull.Value Then
                If k = JetKind.YesNo Then Return False
                Return DBNull.Value
            End If
            Dim n As Double
            Select Case k
                Case JetKind.None
                    If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(CLng(v))
                    Return v
                Case JetKind.Text
                    If TypeOf v Is Byte() Then Return Text.Encoding.UTF8.GetString(CType(v, Byte()))
                    Return Convert.ToString(v, CultureInfo.InvariantCulture)
                Case JetKind.DateTime
                    If TypeOf v Is String Then
                        Dim d As DateTime
                        If DateTime.TryParseExact(CStr(v), DateStore, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
                        Dim p As DateTime? = ParseDate(CStr(v))
                        If p.HasValue Then Return p.Value
                        Return DBNull.Value
                    End If
                    If TryNumber(v, n) Then Return DateTime.FromOADate(n)
                    Return DBNull.Value
                Case JetKind.YesNo
                    If TypeOf v Is String Then
                        Select Case CStr(v).Trim().ToUpperInvariant()
                            Case "TRUE", "YES", "ON" : Return True
                        End Select
                    End If
                    Return TryNumber(v, n) AndAlso n <> 0
                Case JetKind.Long, JetKind.Double, JetKind.Currency
                    If Not TryNumber(v, n) Then Return DBNull.Value
                    If k = JetKind.Long Then Return CInt(Math.Round(n, MidpointRounding.ToEven))
                    If k = JetKind.Currency Then Return CDec(n)
                    Return n
                Case JetKind.Binary
                    If TypeOf v Is String Then Return Text.Encoding.UTF8.GetBytes(CStr(v))
                    Return v
            End Select
            Return v
        End Function

    End Module

End Namespace
