' Stand-in for Microsoft SQL Server, for running quadeNia on this machine:
' a small TDS 7.4 server in front of PostgreSQL. It is not the real SQL Server.
' Every SQL batch and RPC the client sends is run on PostgreSQL through Npgsql.
'   dotnet run --project stubs/SqlServer -- [port] [postgres-connection-string]
' Port defaults to 1433; the connection string to $QUADENIA_PG or the one below.
Imports System.Data
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Npgsql

Module Program
    Const DefaultPg = "Host=127.0.0.1;Port=5432;Username=postgres;Database=quadenia"

    Function Main(args As String()) As Integer
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Dim port = If(args.Length > 0, Integer.Parse(args(0)), 1433)
        Dim pg = If(args.Length > 1, args(1), If(Environment.GetEnvironmentVariable("QUADENIA_PG"), DefaultPg))
        ' Only loopback connections are accepted; SQL Server can also listen on other interfaces.
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine($"SQL Server stand-in (TDS -> PostgreSQL) listening on 127.0.0.1:{port}")
        Do
            Dim client = listener.AcceptTcpClient()
            Dim session As New Session(client, pg)
            Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module

''' <summary>One client connection: its own thread and its own NpgsqlConnection.</summary>
Class Session
    Const DONE As Byte = &HFD, DONEPROC As Byte = &HFE, DONEINPROC As Byte = &HFF
    Const DoneMore = &H1, DoneError = &H2, DoneCount = &H10, DoneAttn = &H20, CmdSelect = &HC1
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' Latin1_General_CI_AS, code page 1252

    Private ReadOnly client As TcpClient, pgConnString As String
    Private w As TdsWriter, pg As NpgsqlConnection

    Sub New(client As TcpClient, pgConnString As String)
        Me.client = client
        Me.pgConnString = pgConnString
    End Sub

    Sub Run()
        Try
            Using client
                Dim s = client.GetStream()
                w = New TdsWriter(s)
                Do
                    Dim m = TdsMessage.Read(s)       ' reset-connection flags (status 0x08/0x10) are ignored
                    If m Is Nothing Then Exit Do
                    Select Case m.Type
                        Case 18 : PreLogin()
                        Case 16 : If Not Login(m) Then Exit Do
                        Case 1 : Batch(m)
                        Case 3 : Rpc(m)
                        Case 6 : w.Done(DONE, DoneAttn, 0, 0)   ' attention (cancel)
                        Case 14 : w.Done(DONE, 0, 0, 0)          ' transaction manager request: accepted, nothing done
                        Case Else : Exit Do
                    End Select
                    w.Send(True)
                Loop
            End Using
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine($"connection dropped: {ex}")
        Finally
            pg?.Dispose()
        End Try
    End Sub

    Private Sub PreLogin()
        w.Write(New Byte() {
            0, 0, 26, 0, 6,     ' VERSION
            1, 0, 32, 0, 1,     ' ENCRYPTION
            2, 0, 33, 0, 1,     ' INSTOPT
            3, 0, 34, 0, 4,     ' THREADID
            4, 0, 38, 0, 1,     ' MARS
            &HFF,
            16, 0, &HF, &HA0, 0, 0,   ' 16.0.4000
            2,                  ' ENCRYPT_NOT_SUP: no TLS at all
            0, 0, 0, 0, 0, 0})
    End Sub

    Private Function Login(m As TdsMessage) As Boolean
        ' User name and password in the LOGIN7 record are never read, so any login succeeds once
        ' PostgreSQL opens; SQL Server checks them.
        Dim packetSize = BitConverter.ToInt32(m.Data, 8)
        m.Pos = BitConverter.ToUInt16(m.Data, 68)
        Dim db = m.Str(BitConverter.ToUInt16(m.Data, 70))
        Try
            pg = New NpgsqlConnection(pgConnString)
            pg.Open()
        Catch ex As Exception
            w.Error($"Login failed: cannot open PostgreSQL ({ex.Message})", "", 18456, 14)
            w.Done(DONE, DoneError, 0, 0)
            w.Send(True)
            Return False
        End Try
        ' The requested database only sets the name echoed in the ENVCHANGE. Queries still run on
        ' the database of the PostgreSQL connection string, where SQL Server would switch
        ' databases or refuse the login.
        If db = "" Then db = pg.Database
        If packetSize < 512 OrElse packetSize > 32767 Then packetSize = 4096
        w.EnvChange(1, db, "master")
        w.Token(&HE3, Sub(t)
                          t.Write(CByte(7))
                          t.Write(CByte(5))
                          t.Write(Collation)
                          t.Write(CByte(0))
                      End Sub)
        w.Token(&HAD, Sub(t)                  ' LOGINACK
                          t.Write(CByte(1))
                          t.Write(New Byte() {&H74, 0, 0, 4})
                          t.BStr("quadeNia SQL Server stand-in")
                          t.Write(New Byte() {16, 0, &HF, &HA0})
                      End Sub)
        w.EnvChange(4, packetSize.ToString(), "4096")
        w.Done(DONE, 0, 0, 0)
        w.Send(True)
        w.PacketSize = packetSize
        Return True
    End Function

    Private Sub Batch(m As TdsMessage)
        m.SkipAllHeaders()
        ' The batch text goes to PostgreSQL unchanged, so it must be PostgreSQL SQL; no T-SQL is
        ' translated.
        Dim sql = m.Str((m.Data.Length - m.Pos) \ 2)
        If sql.Trim() = "" Then w.Done(DONE, 0, 0, 0) : Return
        Run(DONE, "", Sub()
                          Using cmd As New NpgsqlCommand(sql, pg)
                              FinalDone(DONE, SendAll(cmd, DONE))
                          End Using
                      End Sub)
    End Sub

    Private Sub Rpc(m As TdsMessage)
        m.SkipAllHeaders()
        Do
            Dim nameLen = m.U16(), name As String
            If nameLen = &HFFFF Then
                Dim id = m.U16()
                ' Of the well-known procedure ids only sp_executesql (10) is recognised; any other
                ' id gets a name that is later called as a PostgreSQL function.
                name = If(id = 10, "sp_executesql", $"procid {id}")
            Else
                name = m.Str(nameLen)
            End If
            m.U16()                                                  ' option flags
            Dim ok = Run(DONEPROC, name, Sub()
                                             Dim ps As New List(Of RpcParam)
                                             While Not m.AtEnd AndAlso m.Data(m.Pos) <> &H80 AndAlso m.Data(m.Pos) < &HFE
                                                 ps.Add(ReadParam(m, ps.Count))
                                             End While
                                             Execute(name, ps)
                                         End Sub)
            If Not ok OrElse m.AtEnd Then Exit Do
            m.U8()                                                   ' batch separator of batched RPCs
        Loop Until m.AtEnd
    End Sub

    Private Sub Execute(name As String, ps As List(Of RpcParam))
        Dim affected = -1
        If name.ToLowerInvariant().EndsWith("sp_executesql") Then
            Using cmd As New NpgsqlCommand(CStr(ps(0).Value), pg)
                For Each p In ps.Skip(2)
                    cmd.Parameters.Add(New NpgsqlParameter(p.Name.TrimStart("@"c), p.Type) With {.Value = p.Value})
                Next
                affected = SendAll(cmd, DONEINPROC)
            End Using
        Else
            Dim parts = name.Split("."c).Select(Function(x) x.Trim("["c, "]"c, """"c).ToLowerInvariant()).ToArray()
            Dim schema = If(parts.Length > 1, parts(parts.Length - 2), "")
            If schema = "" OrElse schema = "dbo" Then schema = "public"
            Dim inputs = ps.Where(Function(p) Not p.Output).ToList()
            Dim args = inputs.Select(Function(p, i) $"{Quote(p.Name.TrimStart("@"c).ToLowerInvariant())} => @p{i}")
            ' A procedure becomes a PostgreSQL function call with named arguments. Output
            ' parameters are left out, so values a procedure would assign to them never reach the
            ' client.
            Dim sql = $"SELECT * FROM {Quote(schema)}.{Quote(parts.Last())}({String.Join(", ", args)})"
            Using tx = pg.BeginTransaction(), cmd As New NpgsqlCommand(sql, pg, tx)
                For i = 0 To inputs.Count - 1
                    cmd.Parameters.Add(New NpgsqlParameter($"p{i}", inputs(i).Type) With {.Value = inputs(i).Value})
                Next
                Dim cursors As New List(Of String)
                Using r = cmd.ExecuteReader()
                    Dim types = Enumerable.Range(0, r.FieldCount).Select(Function(i) r.GetDataTypeName(i)).ToList()
                    If types.Count > 0 AndAlso types.All(Function(t) t = "refcursor") Then
                        While r.Read()
                            For i = 0 To r.FieldCount - 1
                                If Not r.IsDBNull(i) Then cursors.Add(r.GetString(i))
                            Next
                        End While
                    ElseIf types.Count > 0 AndAlso types.All(Function(t) t = "void") Then
                        affected = -1                            ' RETURNS void: no result set
                    Else
                        SendResults(r, DONEINPROC)
                        affected = r.RecordsAffected
                    End If
                End Using
                For Each c In cursors                            ' one result set per refcursor, in order
                    Using fetch As New NpgsqlCommand($"FETCH ALL FROM {Quote(c)}", pg, tx), r = fetch.ExecuteReader()
                        SendResults(r, DONEINPROC)
                    End Using
                Next
                tx.Commit()
            End Using
        End If
        w.Write(CByte(&H79))                                         ' RETURNSTATUS 0
        w.Write(0)
        For Each p In ps.Where(Function(x) x.Output)                 ' output params come back as sent (see ReadParam)
            w.Write(CByte(&HAC))
            w.Write(CUShort(p.Ordinal))
            w.BStr(p.Name)
            w.Write(CByte(1))
            w.Write(0UI)                                             ' user type
            w.Write(CUShort(0))                                      ' flags
            w.Write(p.Raw)
        Next
        FinalDone(DONEPROC, affected)
    End Sub

    Private Shared Function Quote(id As String) As String
        Return """" & id.Replace("""", """""") & """"
    End Function

    ''' <summary>Runs a request; a failure becomes an ERROR token plus DONE/DONEPROC with the error bit.</summary>
    Private Function Run(doneToken As Byte, proc As String, body As Action) As Boolean
        Try
            If pg.State <> ConnectionState.Open Then pg.Close() : pg.Open()
            body()
            Return True
        Catch ex As Exception When Not TypeOf ex Is IOException
            Dim msg = If(TryCast(ex, PostgresException)?.MessageText, ex.Message)
            Console.Error.WriteLine($"error in {If(proc = "", "batch", proc)}: {msg}")
            ' Every failure is reported with error number 50000 and class 16, whatever PostgreSQL
            ' returned, unlike the specific numbers SQL Server sends.
            w.Error(msg, proc)
            w.Done(doneToken, DoneError, 0, 0)
            Return False
        End Try
    End Function

    Private Function SendAll(cmd As NpgsqlCommand, doneToken As Byte) As Integer
        Using r = cmd.ExecuteReader()
            SendResults(r, doneToken)
            Return r.RecordsAffected
        End Using
    End Function

    Private Sub FinalDone(token As Byte, affected As Integer)
        w.Done(token, If(affected >= 0, DoneCount, 0), 0, Math.Max(affected, 0))
    End Sub

    ''' <summary>Each result set of the reader as COLMETADATA, ROWs and a DONE with the row count.</summary>
    Private Sub SendResults(r As NpgsqlDataReader, doneToken As Byte)
        Do
            If r.FieldCount > 0 Then
                Dim kinds = ColMetadata(r)
                Dim rows = 0L
                While r.Read()
                    Row(r, kinds)
                    rows += 1
                    w.Send(False)
                End While
                w.Done(doneToken, DoneMore Or DoneCount, CmdSelect, rows)
            End If
        Loop While r.NextResult()
    End Sub

    Private Enum Kind
        Int4
        Int8
        Float
        Bit
        DateTime
        Text
    End Enum

    Private Function ColMetadata(r As NpgsqlDataReader) As Kind()
        Dim kinds(r.FieldCount - 1) As Kind
        w.Write(CByte(&H81))
        w.Write(CUShort(r.FieldCount))
        For i = 0 To r.FieldCount - 1
            Dim t = r.GetFieldType(i)
            ' decimal and numeric columns go out as float (FLTN 8), so digits beyond a double's
            ' precision are rounded; SQL Server sends them as decimal.
            kinds(i) = If(t Is GetType(Short) OrElse t Is GetType(Integer), Kind.Int4,
                       If(t Is GetType(Long), Kind.Int8,
                       If(t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single), Kind.Float,
                       If(t Is GetType(Boolean), Kind.Bit,
                       If(t Is GetType(Date) OrElse t Is GetType(DateOnly) OrElse t Is GetType(DateTimeOffset), Kind.DateTime, Kind.Text)))))
            w.Write(0UI)                     ' user type
            w.Write(CUShort(1))              ' flags: nullable
            Select Case kinds(i)
                Case Kind.Int4 : w.Write(New Byte() {&H26, 4})
                Case Kind.Int8 : w.Write(New Byte() {&H26, 8})
                Case Kind.Float : w.Write(New Byte() {&H6D, 8})
                Case Kind.Bit : w.Write(New Byte() {&H68, 1})
                ' Every date and time column, including date and timestamptz, is sent as datetime
                ' in 1/300-second ticks; SQL Server sends date, datetime2 or datetimeoffset for
                ' those.
                Case Kind.DateTime : w.Write(New Byte() {&H6F, 8})
                Case Else                    ' nvarchar(max), sent as PLP
                    w.Write(CByte(&HE7))
                    w.Write(UShort.MaxValue)
                    w.Write(Collation)
            End Select
            w.BStr(r.GetName(i))
        Next
        Return kinds
    End Function

    Private Sub Row(r As NpgsqlDataReader, kinds As Kind())
        w.Write(CByte(&HD1))
        For i = 0 To kinds.Length - 1
            Dim v = If(r.IsDBNull(i), Nothing, r.GetValue(i))
            If v Is Nothing Then
                If kinds(i) = Kind.Text Then w.Write(ULong.MaxValue) Else w.Write(CByte(0))
                Continue For
            End If
            Select Case kinds(i)
                Case Kind.Int4 : w.Write(CByte(4)) : w.Write(Convert.ToInt32(v))
                Case Kind.Int8 : w.Write(CByte(8)) : w.Write(Convert.ToInt64(v))
                Case Kind.Float : w.Write(CByte(8)) : w.Write(Convert.ToDouble(v))
                Case Kind.Bit : w.Write(CByte(1)) : w.Write(CByte(If(CBool(v), 1, 0)))
                Case Kind.DateTime
                    Dim d = If(TypeOf v Is DateOnly, CType(v, DateOnly).ToDateTime(TimeOnly.MinValue),
                            If(TypeOf v Is DateTimeOffset, CType(v, DateTimeOffset).LocalDateTime, CDate(v)))
                    If d.Kind = DateTimeKind.Utc Then d = d.ToLocalTime()   ' timestamptz
                    Dim days = (d.Date - Base1900).Days
                    Dim ticks = CInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                    If ticks >= 25920000 Then days += 1 : ticks = 0
                    w.Write(CByte(8)) : w.Write(days) : w.Write(ticks)
                Case Else
                    Dim b = Encoding.Unicode.GetBytes(AsText(v))
                    w.Write(CULng(b.Length))
                    If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
                    w.Write(0)                                            ' PLP terminator
            End Select
        Next
    End Sub
End Class
