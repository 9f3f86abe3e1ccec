' Stand-in for the vendor's SQL Server (see TdsServer.vb): writing TDS tokens and reading RPC
' parameter values.
Namespace SqlServer

    ''' <summary>Builds the token stream of a reply (little-endian, as TDS has it).</summary>
    Friend Class TokenWriter
        Private ReadOnly _ms As New MemoryStream

        Public Sub U8(ByVal v As Byte)
            _ms.WriteByte(v)
        End Sub
        Public Sub U16(ByVal v As Integer)
            _ms.WriteByte(CByte(v And &HFF)) : _ms.WriteByte(CByte((v >> 8) And &HFF))
        End Sub
        Public Sub U16BE(ByVal v As Integer)
            _ms.WriteByte(CByte((v >> 8) And &HFF)) : _ms.WriteByte(CByte(v And &HFF))
        End Sub
        Public Sub U32(ByVal v As UInteger)
            Bytes(BitConverter.GetBytes(v))
        End Sub
        Public Sub I32(ByVal v As Integer)
            Bytes(BitConverter.GetBytes(v))
        End Sub
        Public Sub U64(ByVal v As ULong)
            Bytes(BitConverter.GetBytes(v))
        End Sub
        Public Sub Bytes(ByVal b As Byte())
            _ms.Write(b, 0, b.Length)
        End Sub
        ''' <summary>Byte count of characters, then UCS-2.</summary>
        Public Sub BVarChar(ByVal s As String)
            U8(CByte(s.Length)) : Bytes(Encoding.Unicode.GetBytes(s))
        End Sub
        ''' <summary>UShort count of characters, then UCS-2.</summary>
        Public Sub UsVarChar(ByVal s As String)
            U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
        End Sub
        ''' <summary>A (MAX) value: total length, one chunk, terminator; all ones for NULL.</summary>
        Public Sub Plp(ByVal b As Byte())
            If b Is Nothing Then
                U64(ULong.MaxValue)
                Return
            End If
            U64(CULng(b.Length))
            If b.Length > 0 Then
                ' The value always goes out as a single chunk, whereas SQL Server may split a PLP
                ' value into several chunks.
                U32(CUInt(b.Length)) : Bytes(b)
            End If
            U32(0)
        End Sub
        Public Sub EnvChange(ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
            U8(&HE3) : U16(1 + 1 + newValue.Length * 2 + 1 + oldValue.Length * 2)
            U8(type) : BVarChar(newValue) : BVarChar(oldValue)
        End Sub
        Public Sub Done(ByVal token As Byte, ByVal status As UShort, ByVal curCmd As UShort, ByVal count As Long)
            U8(token) : U16(status) : U16(curCmd) : U64(CULng(Math.Max(count, 0)))
        End Sub
        Public Sub ErrorToken(ByVal number As Integer, ByVal message As String, Optional ByVal severity As Byte = 16)
            ' The server name is fixed, the state and line number are always 1 and the procedure
            ' name is empty, whereas SQL Server reports its own instance name and the real state,
            ' procedure and line.
            Dim server = "VeldeTra"
            U8(&HAA)
            U16(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4)
            I32(number) : U8(1) : U8(severity)
            UsVarChar(message) : BVarChar(server) : BVarChar("") : I32(1)
        End Sub
        Public Function ToArray() As Byte()
            Return _ms.ToArray()
        End Function
    End Class

    ''' <summary>Reads an RPC request: names, TYPE_INFO and values of the parameters SqlClient sends.</summary>
    Friend Class TdsReader
        Private ReadOnly _p As Byte()
        Public Pos As Integer

        Public Sub New(ByVal p As Byte(), ByVal start As Integer)
            _p = p
            Pos = start
        End Sub

        Public Function U8() As Byte
            Pos += 1
            Return _p(Pos - 1)
        End Function
        Public Function U16() As Integer
            Pos += 2
            Return BitConverter.ToUInt16(_p, Pos - 2)
        End Function
        Public Function I32() As Integer
            Pos += 4
            Return BitConverter.ToInt32(_p, Pos - 4)
        End Function
        Public Function Take(ByVal n As Integer) As Byte()
            Dim b(n - 1) As Byte
            Buffer.BlockCopy(_p, Pos, b, 0, n)
            Pos += n
            Return b
        End Function
        Public Function Chars(ByVal n As Integer) As String
            Dim s = Encoding.Unicode.GetString(_p, Pos, n * 2)
            Pos += n * 2
            Return s
        End Function

        ''' <summary>A (MAX) value: chunks up to the terminator; Nothing for NULL.</summary>
        Private Function Plp() As Byte()
            Dim total = BitConverter.ToUInt64(_p, Pos)
            Pos += 8
            If total = ULong.MaxValue Then Return Nothing
            Dim ms As New MemoryStream
            Do
                Dim n = I32()
                If n = 0 Then Exit Do
                ms.Write(_p, Pos, n)
                Pos += n
            Loop
            Return ms.ToArray()
        End Function

        ''' <summary>TYPE_INFO, then the value: text as String, whole numbers as Long, others as Double; dates as text.</summary>
        Public Function Value() As Object
            Dim type = U8()
            Select Case type
                Case &HE7, &HEF, &HA7, &HAF ' nvarchar, nchar, varchar, char
                    Dim max = U16()
                    Take(5)
                    Dim b = If(max = &HFFFF, Plp(), ShortBytes())
                    If b Is Nothing Then Return Nothing
                    ' Single-byte text is decoded with Encoding.Default and the five collation
                    ' bytes skipped above are ignored, whereas SQL Server uses the code page of
                    ' that collation.
                    Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(b), Encoding.Default.GetString(b))
                Case &HA5, &HAD ' varbinary, binary
                    Dim max = U16()
                    Return If(max = &HFFFF, Plp(), ShortBytes())
                Case &H63, &H23, &H22 ' ntext, text, image
                    I32()
                    If type <> &H22 Then Take(5)
                    Dim n = U8() ' table name parts
                    For k = 1 To n
                        Chars(U16())
                    Next
                    Dim tp = U8()
                    If tp = 0 Then Return Nothing
                    Take(tp) : Take(8)
                    Dim b = Take(I32())
                    If type = &H22 Then Return b
                    Return If(type = &H63, Encoding.Unicode.GetString(b), Encoding.Default.GetString(b))
                Case &H26 ' intN
                    U8()
                    Dim n = U8()
                    Select Case n
                        Case 0 : Return Nothing
                        Case 1 : Return CLng(U8())
                        Case 2 : Return CLng(BitConverter.ToInt16(Take(2), 0))
                        Case 4 : Return CLng(I32())
                        Case Else : Return BitConverter.ToInt64(Take(8), 0)
                    End Select
                Case &H6D ' floatN
                    U8()
                    Dim n = U8()
                    If n = 0 Then Return Nothing
                    If n = 4 Then Return CDbl(BitConverter.ToSingle(Take(4), 0))
                    Return BitConverter.ToDouble(Take(8), 0)
                Case &H68 ' bitN
                    U8()
                    Dim n = U8()
                    If n = 0 Then Return Nothing
                    Return CLng(U8())
                Case &H6E ' moneyN
                    U8()
                    Dim n = U8()
                    If n = 0 Then Return Nothing
                    If n = 4 Then Return I32() / 10000.0
                    Dim hi = CLng(I32())
                    Dim lo = CLng(CUInt(I32() And &HFFFFFFFFL))
                    Return ((hi << 32) Or lo) / 10000.0
                Case &H6A, &H6C ' decimalN, numericN
                    U8()
                    U8()
                    Dim scale = U8()
                    Dim n = U8()
                    If n = 0 Then Return Nothing
                    Dim sign = U8()
                    Dim mag = Take(n - 1)
                    Dim parts(3) As Integer
                    For k = 0 To Math.Min(mag.Length, 12) - 1
                        parts(k \ 4) = parts(k \ 4) Or (CInt(mag(k)) << (8 * (k Mod 4)))
                    Next
                    ' Decimal and numeric values come back as Double, and only the low 12
                    ' magnitude bytes are read, whereas SQL Server keeps them exact up to 38
                    ' digits.
                    Return CDbl(New Decimal(parts(0), parts(1), parts(2), sign = 0, scale))
                Case &H6F ' datetimeN
                    U8()
                    Dim n = U8()
                    If n = 0 Then Return Nothing
                    If n = 4 Then
                        Dim days = U16(), mins = U16()
                        Return DateText(New DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins))
                    End If
                    Dim d = I32()
                    Dim ticks = CLng(CUInt(I32() And &HFFFFFFFFL))
                    ' Date and time values are returned as yyyy-MM-dd HH:mm:ss text, dropping
                    ' fractions of a second and any offset, whereas SQL Server treats them as date
                    ' values.
                    Return DateText(New DateTime(1900, 1, 1).AddDays(d).AddMilliseconds(ticks * 10 / 3))
                Case &H28 ' dateN
                    Dim n = U8()
                    If n = 0 Then Return Nothing
                    Dim b = Take(3)
                    Return DateText(New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)))
                Case &H29, &H2A, &H2B ' timeN, datetime2N, datetimeoffsetN
                    Dim scale = U8()
                    Dim n = U8()
                    If n = 0 Then Return Nothing
                    Dim b = Take(n)
                    Dim tlen = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                    Dim t As Long = 0
                    For k = tlen - 1 To 0 Step -1
                        t = (t << 8) Or b(k)
                    Next
                    Dim time = TimeSpan.FromTicks(CLng(t * Math.Pow(10, 7 - scale)))
                    If type = &H29 Then Return time.ToString()
                    Dim days = b(tlen) Or (CInt(b(tlen + 1)) << 8) Or (CInt(b(tlen + 2)) << 16)
                    Return DateText(New DateTime(1, 1, 1).AddDays(days).Add(time))
                Case &H24 ' uniqueidentifier
                    U8()
                    Dim n = U8()
                    If n = 0 Then Return Nothing
                    Return New Guid(Take(16)).ToString()
                Case Else
                    ' Any type not listed, such as xml, sql_variant or a table-valued parameter,
                    ' throws here, though SQL Server accepts them.
                    Throw New NotSupportedException("The SQL Server stand-in does not read parameters of type " & type & ".")
            End Select
        End Function

        Private Function ShortBytes() As Byte()
            Dim n = U16()
            If n = &HFFFF Then Return Nothing
            Return Take(n)
        End Function

        Private Shared Function DateText(ByVal d As DateTime) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
