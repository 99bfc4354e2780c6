' Stand-in for Microsoft SQL Server, for running quadeNia on this machine:
' a small TDS 7.4 server in front of PostgreSQL. It is not the real SQL Server.
' This file: TDS packet framing (reading client messages, writing token streams).
Imports System.IO
Imports System.Text

''' <summary>A whole client message (all its packets joined) and a read cursor over it.</summary>
Public Class TdsMessage
    Public Type As Byte
    Public Status As Byte
    Public Data As Byte()
    Public Pos As Integer

    ''' <summary>Reads packets until one has the EOM bit; Nothing when the client has gone.</summary>
    Public Shared Function Read(s As Stream) As TdsMessage
        Dim msg As New TdsMessage, buf As New MemoryStream, hdr(7) As Byte, first = True
        Do
            If Not Fill(s, hdr) Then Return Nothing
            Dim body(((CInt(hdr(2)) << 8) Or hdr(3)) - 9) As Byte
            If Not Fill(s, body) Then Return Nothing
            If first Then msg.Type = hdr(0) : msg.Status = hdr(1) : first = False
            buf.Write(body, 0, body.Length)
            If (hdr(1) And 1) <> 0 Then Exit Do
        Loop
        msg.Data = buf.ToArray()
        Return msg
    End Function

    Private Shared Function Fill(s As Stream, b As Byte()) As Boolean
        Dim got = 0
        While got < b.Length
            Dim n = s.Read(b, got, b.Length - got)
            If n = 0 Then Return False
            got += n
        End While
        Return True
    End Function

    ''' <summary>Skips ALL_HEADERS (transaction descriptor etc.) at the start of batch/RPC messages.</summary>
    Public Sub SkipAllHeaders()
        Dim total = BitConverter.ToUInt32(Data, 0)
        Pos = If(Data.Length >= 4 AndAlso total >= 4 AndAlso total <= Data.Length, CInt(total), 0)
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property

    Public Function U8() As Byte
        Pos += 1
        Return Data(Pos - 1)
    End Function

    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function

    Public Function U32() As UInteger
        Pos += 4
        Return BitConverter.ToUInt32(Data, Pos - 4)
    End Function

    Public Function U64() As ULong
        Pos += 8
        Return BitConverter.ToUInt64(Data, Pos - 8)
    End Function

    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    ''' <summary>UTF-16 string of n characters.</summary>
    Public Function Str(n As Integer) As String
        Pos += n * 2
        Return Encoding.Unicode.GetString(Data, Pos - n * 2, n * 2)
    End Function

    ''' <summary>B_VARCHAR: byte length (in characters), then UTF-16.</summary>
    Public Function BStr() As String
        Return Str(U8())
    End Function
End Class

''' <summary>Buffers response tokens and sends them as type-4 packets no bigger than PacketSize.</summary>
Public Class TdsWriter
    Inherits BinaryWriter
    Public PacketSize As Integer = 4096
    Private ReadOnly net As Stream
    Private ReadOnly buf As MemoryStream
    Private packetId As Byte

    Public Sub New(net As Stream)
        MyBase.New(New MemoryStream())
        Me.net = net
        buf = CType(BaseStream, MemoryStream)
    End Sub

    ''' <summary>Sends every full packet; with eom also the rest, as the message's last packet.</summary>
    Public Sub Send(eom As Boolean)
        Dim data = buf.GetBuffer(), total = CInt(buf.Length), off = 0, max = PacketSize - 8
        If eom AndAlso total = 0 Then Return
        While total - off > max
            Packet(data, off, max, 0)
            off += max
        End While
        If eom Then Packet(data, off, total - off, 1) : off = total : packetId = 0
        Array.Copy(data, off, data, 0, total - off)
        buf.SetLength(total - off)
        buf.Position = total - off
    End Sub

    Private Sub Packet(data As Byte(), off As Integer, len As Integer, status As Byte)
        packetId = CByte((packetId + 1) And &HFF)
        Dim hdr() As Byte = {4, status, CByte((len + 8) >> 8), CByte((len + 8) And &HFF), 0, 0, packetId, 0}
        net.Write(hdr, 0, 8)
        net.Write(data, off, len)
        If status = 1 Then net.Flush()
    End Sub

    ''' <summary>B_VARCHAR (max 255 characters).</summary>
    Public Sub BStr(s As String)
        If s.Length > 255 Then s = s.Substring(0, 255)
        Write(CByte(s.Length))
        Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>A token with a USHORT length before its body.</summary>
    Public Sub Token(type As Byte, body As Action(Of TdsWriter))
        Dim inner As New TdsWriter(Stream.Null)
        body(inner)
        inner.Flush()
        Dim b = CType(inner.BaseStream, MemoryStream).ToArray()
        Write(type)
        Write(CUShort(b.Length))
        Write(b)
    End Sub

    ''' <summary>DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF).</summary>
    Public Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        Write(token)
        Write(CUShort(status))
        Write(CUShort(curCmd))
        Write(count)
    End Sub

    Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        Token(&HE3, Sub(t)
                        t.Write(type)
                        t.BStr(newValue)
                        t.BStr(oldValue)
                    End Sub)
    End Sub

    ''' <summary>ERROR token (0xAA); SqlClient raises a SqlException with msg for class > 10.</summary>
    Public Sub [Error](msg As String, proc As String, Optional number As Integer = 50000, Optional cls As Byte = 16)
        If msg.Length > 30000 Then msg = msg.Substring(0, 30000)
        Token(&HAA, Sub(t)
                        t.Write(number)
                        t.Write(CByte(1))
                        t.Write(cls)
                        t.Write(CUShort(msg.Length))
                        t.Write(Encoding.Unicode.GetBytes(msg))
                        t.BStr("QUADENIA-STANDIN")
                        t.BStr(proc)
                        t.Write(1)
                    End Sub)
    End Sub
End Class
