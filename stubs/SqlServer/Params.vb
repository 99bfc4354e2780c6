' Stand-in for Microsoft SQL Server, for running quadeNia on this machine:
' a small TDS 7.4 server in front of PostgreSQL. It is not the real SQL Server.
' This file: decoding RPC parameters (TYPE_INFO + value, table-valued parameters) into Npgsql values.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports NpgsqlTypes

Public Class RpcParam
    Public Name As String
    Public Ordinal As Integer
    Public Output As Boolean
    Public Type As NpgsqlDbType
    Public Value As Object
    ''' <summary>TYPE_INFO and value exactly as received, echoed back in RETURNVALUE.</summary>
    Public Raw As Byte()
End Class

Public Structure TypeInfo
    Public T As Byte
    Public Len As Integer
    Public Scale As Byte
    Public Fixed As Boolean
    Public Plp As Boolean
End Structure

Public Module Params
    Public ReadOnly Base1900 As New DateTime(1900, 1, 1)

    Public Function ReadParam(m As TdsMessage, ordinal As Integer) As RpcParam
        Dim p As New RpcParam With {.Name = m.BStr(), .Ordinal = ordinal}
        p.Output = (m.U8() And 1) <> 0
        Dim start = m.Pos
        Dim ti = ReadTypeInfo(m), valueStart = m.Pos
        ' A table-valued parameter reaches PostgreSQL as a text array holding only the first
        ' non-default column of each row, whereas SQL Server passes the whole table with all its
        ' columns.
        If ti.T = &HF3 Then
            p.Value = ReadTvp(m)
            p.Type = NpgsqlDbType.Array Or NpgsqlDbType.Text
        Else
            p.Value = ReadValue(m, ti)
            p.Type = PgType(ti)
        End If
        ' SqlClient never sends the value of a Direction=Output parameter (it goes as NULL); so that
        ' callers reading e.g. CInt(@iError) get 0 and "" back, a NULL output comes back as the type's zero.
        Dim zero = If(p.Output AndAlso TypeOf p.Value Is DBNull, ZeroValue(ti), Nothing)
        Dim raw As New List(Of Byte)(m.Data.Skip(start).Take(If(zero Is Nothing, m.Pos, valueStart) - start))
        If zero IsNot Nothing Then raw.AddRange(zero)
        p.Raw = raw.ToArray()
        Return p
    End Function

    Private Function ZeroValue(ti As TypeInfo) As Byte()
        Select Case ti.T
            Case &H26, &H68, &H6D, &H6E                                               ' 0, false, 0.0
                Dim b(ti.Len) As Byte
                b(0) = CByte(ti.Len)
                Return b
            Case &H6A, &H6C : Return {5, 1, 0, 0, 0, 0}                               ' decimal 0
            Case &HE7, &HEF, &HA7, &HAF : Return New Byte(If(ti.Plp, 11, 1)) {}      ' empty string
            Case Else : Return Nothing
        End Select
    End Function

    Public Function ReadTypeInfo(m As TdsMessage) As TypeInfo
        Dim ti As New TypeInfo With {.T = m.U8()}
        Select Case ti.T
            Case &H30, &H32 : ti.Len = 1 : ti.Fixed = True                  ' tinyint, bit
            Case &H34 : ti.Len = 2 : ti.Fixed = True                         ' smallint
            Case &H38, &H3A, &H3B, &H7A : ti.Len = 4 : ti.Fixed = True       ' int, smalldatetime, real, smallmoney
            Case &H3C, &H3D, &H3E, &H7F : ti.Len = 8 : ti.Fixed = True       ' money, datetime, float, bigint
            Case &H26, &H68, &H6D, &H6E, &H6F : ti.Len = m.U8()             ' INTN, BITN, FLTN, MONEYN, DATETIMN
            ' The precision byte is read and dropped, and only length and scale are kept, so
            ' PostgreSQL gets an unconstrained numeric.
            Case &H6A, &H6C : ti.Len = m.U8() : m.U8() : ti.Scale = m.U8()   ' DECIMALN, NUMERICN (len, precision, scale)
            Case &H28                                                         ' DATEN
            Case &H2A : ti.Scale = m.U8()                                     ' DATETIME2N
            Case &HE7, &HEF, &HA7, &HAF                                       ' NVARCHAR, NCHAR, VARCHAR, CHAR
                ti.Len = m.U16() : m.Pos += 5                                 ' max length, collation
                ti.Plp = ti.Len = &HFFFF
            Case &HF3                                                         ' TVP: read by ReadTvp
            ' Any other type, such as uniqueidentifier or varbinary, makes the whole RPC fail with
            ' an error here, whereas SQL Server accepts those types.
            Case Else : Throw New NotSupportedException($"TDS parameter type 0x{ti.T:X2} is not supported by the SQL Server stand-in")
        End Select
        Return ti
    End Function

    Public Function ReadValue(m As TdsMessage, ti As TypeInfo) As Object
        Dim n As Integer
        If ti.Fixed Then
            n = ti.Len
        ElseIf ti.Plp Then
            If m.U64() = ULong.MaxValue Then Return DBNull.Value
            Dim ms As New MemoryStream
            Do
                Dim chunk = CInt(m.U32())
                If chunk = 0 Then Exit Do
                ms.Write(m.Bytes(chunk), 0, chunk)
            Loop
            Return Chars(ti, ms.ToArray())
        ElseIf ti.T >= &HA0 Then
            n = m.U16()
            If n = &HFFFF Then Return DBNull.Value
        Else
            n = m.U8()
            If n = 0 Then Return DBNull.Value
        End If
        Dim b = m.Bytes(n)
        Select Case ti.T
            Case &H30, &H34, &H38, &H7F, &H26
                Select Case n
                    Case 1 : Return CShort(b(0))
                    Case 2 : Return BitConverter.ToInt16(b, 0)
                    Case 4 : Return BitConverter.ToInt32(b, 0)
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case &H32, &H68 : Return b(0) <> 0
            Case &H3B, &H3E, &H6D : Return If(n = 4, BitConverter.ToSingle(b, 0), BitConverter.ToDouble(b, 0))
            Case &H3C, &H7A, &H6E
                If n = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
            Case &H6A, &H6C
                Dim mag(11) As Byte
                Array.Copy(b, 1, mag, 0, Math.Min(12, n - 1))
                Return New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), b(0) = 0, ti.Scale)
            Case &H3A, &H3D, &H6F
                If n = 4 Then Return Base1900.AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return Base1900.AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
            Case &H28 : Return DateTime.MinValue.AddDays(Days(b, 0))
            Case &H2A
                Dim time = 0L
                For i = n - 4 To 0 Step -1
                    time = (time << 8) Or b(i)
                Next
                Return DateTime.MinValue.AddDays(Days(b, n - 3)).AddTicks(time * CLng(10 ^ (7 - ti.Scale)))
            Case Else : Return Chars(ti, b)
        End Select
    End Function

    ''' <summary>3-byte day count since 0001-01-01 (DATEN, DATETIME2N).</summary>
    Private Function Days(b As Byte(), i As Integer) As Integer
        Return b(i) Or (CInt(b(i + 1)) << 8) Or (CInt(b(i + 2)) << 16)
    End Function

    Private Function Chars(ti As TypeInfo, b As Byte()) As String
        ' varchar and char bytes are always decoded as code page 1252 because the collation read
        ' with the type is skipped; SQL Server uses the code page of that collation.
        If ti.T = &HE7 OrElse ti.T = &HEF Then Return Encoding.Unicode.GetString(b)
        Return Encoding.GetEncoding(1252).GetString(b)
    End Function

    Public Function PgType(ti As TypeInfo) As NpgsqlDbType
        Select Case ti.T
            Case &H30, &H34 : Return NpgsqlDbType.Smallint
            Case &H38 : Return NpgsqlDbType.Integer
            Case &H7F : Return NpgsqlDbType.Bigint
            Case &H26 : Return If(ti.Len <= 2, NpgsqlDbType.Smallint, If(ti.Len = 4, NpgsqlDbType.Integer, NpgsqlDbType.Bigint))
            Case &H32, &H68 : Return NpgsqlDbType.Boolean
            Case &H3B, &H3E, &H6D : Return NpgsqlDbType.Double
            Case &H3C, &H7A, &H6E, &H6A, &H6C : Return NpgsqlDbType.Numeric
            Case &H3A, &H3D, &H6F, &H2A : Return NpgsqlDbType.Timestamp
            Case &H28 : Return NpgsqlDbType.Date
            Case Else : Return NpgsqlDbType.Text
        End Select
    End Function

    ''' <summary>Table-valued parameter: returns the first (non-default) column of each row, as text.</summary>
    Private Function ReadTvp(m As TdsMessage) As String()
        m.BStr() : m.BStr() : m.BStr()                 ' database, schema and name of the table type
        Dim cols As New List(Of TypeInfo), useDefault As New List(Of Boolean)
        Dim count = m.U16()
        If count <> &HFFFF Then
            For i = 1 To count
                m.U32()                                 ' user type
                useDefault.Add((m.U16() And &H200) <> 0)
                cols.Add(ReadTypeInfo(m))
                m.BStr()                                ' column name (always empty)
            Next
        End If
        Do                                              ' optional ORDER_UNIQUE (0x10) / COLUMN_ORDERING (0x11)
            Dim tok = m.U8()
            If tok = 0 Then Exit Do
            Dim n = m.U16()
            m.Pos += n * If(tok = &H10, 3, 2)
        Loop
        Dim rows As New List(Of String)
        While m.U8() = 1                                ' TVP_ROW ... TVP_END_TOKEN
            Dim first As Object = Nothing
            For i = 0 To cols.Count - 1
                If useDefault(i) Then Continue For
                Dim v = ReadValue(m, cols(i))
                If first Is Nothing Then first = v
            Next
            rows.Add(AsText(first))
        End While
        Return rows.ToArray()
    End Function

    ''' <summary>Text form of a value as PostgreSQL reads it back (Nothing for NULL).</summary>
    Public Function AsText(v As Object) As String
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", CultureInfo.InvariantCulture)
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function
End Module
