' Part of the SQL Server stand-in (see Program.vb): TDS packets, and the tokens the server sends.
Imports System.IO
Imports System.Text

''' <summary>One client message: the packets up to end-of-message, joined.</summary>
Public Class TdsMessage
    Public Type As Byte
    Public ResetConnection As Boolean
    Public Data As Byte()
End Class

Public Class TdsStream
    Private ReadOnly Net As Stream
    Public PacketSize As Integer = 4096

    Public Sub New(net As Stream)
        Me.Net = net
    End Sub

    ''' <summary>Reads packets up to the one flagged end-of-message; Nothing when the client has gone.</summary>
    Public Function ReadMessage() As TdsMessage
        Dim message As New TdsMessage
        Dim body As New MemoryStream
        Dim first As Boolean = True
        Do
            Dim header = ReadExactly(8)
            If header Is Nothing Then Return Nothing
            Dim length = header(2) * 256 + header(3)
            Dim payload = ReadExactly(length - 8)
            If payload Is Nothing Then Return Nothing
            If first Then message.Type = header(0) : message.ResetConnection = (header(1) And &H8) <> 0
            first = False
            body.Write(payload, 0, payload.Length)
            If (header(1) And 1) <> 0 Then Exit Do
        Loop
        message.Data = body.ToArray
        Return message
    End Function

    Private Function ReadExactly(count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done As Integer = 0
        While done < count
            Dim n = Net.Read(buffer, done, count - done)
            If n <= 0 Then Return Nothing
            done += n
        End While
        Return buffer
    End Function

    ''' <summary>Sends a token stream as a tabular-result message, cut at the packet size.</summary>
    Public Sub Send(tokens As Byte(), Optional type As Byte = 4)
        Dim room = PacketSize - 8
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim size = Math.Min(room, tokens.Length - offset)
            Dim last = offset + size >= tokens.Length
            ' Bytes 4 and 5 of the header, the SPID, are 51 for every session in this stub,
            ' whereas SQL Server puts each session's own id there.
            Dim header As Byte() = {type, CByte(If(last, 1, 0)), CByte((size + 8) >> 8), CByte((size + 8) And &HFF), 0, 51, packetId, 0}
            Net.Write(header, 0, 8)
            Net.Write(tokens, offset, size)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
        Net.Flush()
    End Sub
End Class

''' <summary>Builds the server's token stream.</summary>
Public Class TokenWriter
    Public ReadOnly Buffer As New MemoryStream
    Private ReadOnly W As New BinaryWriter(Buffer, Encoding.Unicode)
    ''' <summary>Latin1_General_CI_AS, code page 1252.</summary>
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Const DoneMore As Short = 1, DoneError As Short = 2, DoneCount As Short = &H10, DoneAttention As Short = &H20

    Public Sub WriteByte(b As Byte)
        W.Write(b)
    End Sub

    Public Sub WriteBVarChar(s As String)
        W.Write(CByte(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub WriteUSVarChar(s As String)
        W.Write(CUShort(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>ENVCHANGE with string values (database, packet size).</summary>
    Public Sub EnvChange(kind As Byte, newValue As String, oldValue As String)
        W.Write(CByte(&HE3))
        W.Write(CUShort(3 + 2 * (newValue.Length + oldValue.Length)))
        W.Write(kind)
        WriteBVarChar(newValue)
        WriteBVarChar(oldValue)
    End Sub

    Public Sub EnvChangeCollation()
        W.Write(CByte(&HE3))
        W.Write(CUShort(3 + Collation.Length))
        W.Write(CByte(7))
        W.Write(CByte(Collation.Length))
        W.Write(Collation)
        W.Write(CByte(0))
    End Sub

    Public Sub LoginAck(programName As String)
        W.Write(CByte(&HAD))
        W.Write(CUShort(1 + 4 + 1 + 2 * programName.Length + 4))
        W.Write(CByte(1))
        W.Write(New Byte() {&H74, 0, 0, 4})
        WriteBVarChar(programName)
        W.Write(New Byte() {11, 0, 0, 0})
    End Sub

    Public Sub [Error](number As Integer, severity As Byte, message As String)
        Dim server = "STANDIN"
        W.Write(CByte(&HAA))
        W.Write(CUShort(4 + 1 + 1 + 2 + 2 * message.Length + 1 + 2 * server.Length + 1 + 4))
        W.Write(number)
        W.Write(CByte(1))
        W.Write(severity)
        WriteUSVarChar(message)
        WriteBVarChar(server)
        WriteBVarChar("")
        W.Write(1)
    End Sub

    ''' <summary>DONE (&amp;HFD), DONEPROC (&amp;HFE) or DONEINPROC (&amp;HFF).</summary>
    Public Sub Done(token As Byte, status As Short, command As Short, rows As Long)
        W.Write(token)
        W.Write(status)
        W.Write(command)
        W.Write(rows)
    End Sub

    Public Sub ReturnStatus(value As Integer)
        W.Write(CByte(&H79))
        W.Write(value)
    End Sub

    ''' <summary>COLMETADATA, then one ROW a row; each column is int, bigint, float, datetime,
    ''' nvarchar(max) or varbinary(max).</summary>
    Public Sub ResultSet(result As ResultTable)
        W.Write(CByte(&H81))
        W.Write(CUShort(result.Names.Count))
        For c As Integer = 0 To result.Names.Count - 1
            W.Write(0)
            W.Write(CShort(1))
            ' Only six column kinds are described, and text and binary columns always go out as
            ' nvarchar(max) and varbinary(max), unlike SQL Server, which describes each column
            ' with its declared type and length.
            Select Case result.Types(c)
                Case ColumnKind.Int : W.Write(New Byte() {&H26, 4})
                Case ColumnKind.BigInt : W.Write(New Byte() {&H26, 8})
                Case ColumnKind.Float : W.Write(New Byte() {&H6D, 8})
                Case ColumnKind.DateTime : W.Write(New Byte() {&H6F, 8})
                Case ColumnKind.Text : W.Write(New Byte() {&HE7, &HFF, &HFF}) : W.Write(Collation)
                Case ColumnKind.Binary : W.Write(New Byte() {&HA5, &HFF, &HFF})
            End Select
            WriteBVarChar(result.Names(c))
        Next
        For Each row In result.Rows
            W.Write(CByte(&HD1))
            For c As Integer = 0 To row.Length - 1
                WriteValue(result.Types(c), row(c))
            Next
        Next
    End Sub

    Private Sub WriteValue(kind As ColumnKind, value As Object)
        Dim isNull = value Is Nothing OrElse TypeOf value Is DBNull
        Select Case kind
            Case ColumnKind.Int, ColumnKind.BigInt, ColumnKind.Float, ColumnKind.DateTime
                If isNull Then W.Write(CByte(0)) : Return
                Select Case kind
                    Case ColumnKind.Int : W.Write(CByte(4)) : W.Write(Convert.ToInt32(value))
                    Case ColumnKind.BigInt : W.Write(CByte(8)) : W.Write(Convert.ToInt64(value))
                    Case ColumnKind.Float : W.Write(CByte(8)) : W.Write(Convert.ToDouble(value))
                    Case ColumnKind.DateTime
                        Dim d = SqlValues.ToDate(value)
                        W.Write(CByte(8))
                        W.Write(CInt((d.Date - SqlValues.Epoch).TotalDays))
                        W.Write(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
                End Select
            Case Else
                If isNull Then W.Write(ULong.MaxValue) : Return
                Dim bytes As Byte()
                If kind = ColumnKind.Text Then
                    bytes = Encoding.Unicode.GetBytes(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
                ElseIf TypeOf value Is Byte() Then
                    bytes = DirectCast(value, Byte())
                Else
                    bytes = Encoding.UTF8.GetBytes(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
                End If
                W.Write(CULng(bytes.Length))
                If bytes.Length > 0 Then W.Write(bytes.Length) : W.Write(bytes)
                W.Write(0)
        End Select
    End Sub

    Public Function ToArray() As Byte()
        W.Flush()
        Return Buffer.ToArray
    End Function
End Class
