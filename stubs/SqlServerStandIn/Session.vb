' Part of the SQL Server stand-in (see Program.vb): one client connection, from PRELOGIN to its end.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Class Session
    Private ReadOnly Client As TcpClient
    Private ReadOnly Tds As TdsStream
    Private Database As Database

    Public Sub New(client As TcpClient)
        Me.Client = client
        Tds = New TdsStream(client.GetStream)
    End Sub

    Public Sub Run()
        Try
            Do
                ' The reset-connection flag that ReadMessage records is never read in this stub,
                ' so the open database and other session state carry over to the next message,
                ' unlike SQL Server, which resets the session's state when a message carries that
                ' flag.
                Dim message = Tds.ReadMessage()
                If message Is Nothing Then Exit Do
                Select Case message.Type
                    Case &H12 : Tds.Send(PreLoginAnswer())
                    Case &H10 : If Not DoLogin(message.Data) Then Exit Do
                    Case &H1 : Tds.Send(RunBatch(Encoding.Unicode.GetString(message.Data, SkipHeaders(message.Data), message.Data.Length - SkipHeaders(message.Data)), New Dictionary(Of String, Object), False))
                    Case &H3 : Tds.Send(RunRpc(message.Data))
                    Case &H6
                        Dim t As New TokenWriter
                        t.Done(&HFD, TokenWriter.DoneAttention, 0, 0)
                        Tds.Send(t.ToArray)
                    Case Else
                        Dim t As New TokenWriter
                        t.Error(40000, 16, "The SQL Server stand-in does not serve this request.")
                        t.Done(&HFD, TokenWriter.DoneError, 0, 0)
                        Tds.Send(t.ToArray)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Finally
            Database?.Dispose()
            Client.Close()
        End Try
    End Sub

    ''' <summary>VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS (off).</summary>
    Private Shared Function PreLoginAnswer() As Byte()
        Dim options() As Byte = {0, 1, 2, 3, 4}
        ' ENCRYPTION is answered as not supported, so the client sends LOGIN7 unencrypted, unlike
        ' SQL Server, which always holds at least a self-signed certificate and offers encryption
        ' at least for the login.
        Dim values()() As Byte = {New Byte() {11, 0, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim result As New MemoryStream
        Dim offset = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            result.Write(New Byte() {options(i), CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(values(i).Length)}, 0, 5)
            offset += values(i).Length
        Next
        result.WriteByte(&HFF)
        For Each v In values
            result.Write(v, 0, v.Length)
        Next
        Return result.ToArray
    End Function

    ''' <summary>LOGIN7: user, password and database; refuses as SQL Server does (18456, 4060).</summary>
    Private Function DoLogin(data As Byte()) As Boolean
        Dim field = Function(at As Integer) Encoding.Unicode.GetString(data, BitConverter.ToUInt16(data, at), 2 * BitConverter.ToUInt16(data, at + 2))
        Dim requestedSize = BitConverter.ToInt32(data, 8)
        Dim user = field(40)
        Dim passwordBytes(2 * BitConverter.ToUInt16(data, 46) - 1) As Byte
        For i As Integer = 0 To passwordBytes.Length - 1
            Dim b = data(BitConverter.ToUInt16(data, 44) + i) Xor &HA5
            passwordBytes(i) = CByte(((b And &HF) << 4) Or (b >> 4))
        Next
        Dim password = Encoding.Unicode.GetString(passwordBytes)
        Dim catalog = field(68)
        If catalog = "" Then catalog = "master"

        Dim t As New TokenWriter
        If user <> Program.Login OrElse password <> Program.Password Then
            t.Error(18456, 14, "Login failed for user '" & user & "'.")
        ElseIf Not Databases.Exists(catalog) Then
            t.Error(4060, 11, "Cannot open database """ & catalog & """ requested by the login. The login failed.")
        Else
            Database = Databases.Open(catalog)
            t.EnvChange(1, Database.Name, "master")
            t.EnvChangeCollation()
            t.LoginAck("Microsoft SQL Server")
            Dim size = If(requestedSize >= 512 AndAlso requestedSize <= 32767, requestedSize, 4096)
            t.EnvChange(4, size.ToString, "4096")
            t.Done(&HFD, 0, 0, 0)
            Tds.Send(t.ToArray)
            Tds.PacketSize = size
            Return True
        End If
        t.Done(&HFD, TokenWriter.DoneError, 0, 0)
        Tds.Send(t.ToArray)
        Return False
    End Function

    ''' <summary>ALL_HEADERS lead SQL batches and RPC requests; their total length comes first.</summary>
    Private Shared Function SkipHeaders(data As Byte()) As Integer
        Return BitConverter.ToInt32(data, 0)
    End Function

    ''' <summary>RPC: sp_executesql, with the statement, its declarations and its parameters.</summary>
    Private Function RunRpc(data As Byte()) As Byte()
        Dim r As New ParamReader(data, SkipHeaders(data))
        Dim nameLength = r.UInt16()
        Dim procedure As String
        If nameLength = &HFFFF Then
            ' Of the procedure ids a client may send in place of a name, only 10 (sp_executesql)
            ' is known here, and every other procedure is refused below with 2812, whereas SQL
            ' Server runs each procedure it has.
            procedure = If(r.UInt16() = 10, "sp_executesql", "?")
        Else
            procedure = r.Chars(nameLength)
        End If
        r.UInt16()
        If Not procedure.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim t As New TokenWriter
            t.Error(2812, 16, "Could not find stored procedure '" & procedure & "'.")
            t.Done(&HFE, TokenWriter.DoneError, 0, 0)
            Return t.ToArray
        End If
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While Not r.AtEnd
            Dim name = r.Chars(r.Byte1())
            r.Byte1()
            values.Add(New KeyValuePair(Of String, Object)(name, r.Value()))
        End While
        Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ' The second value, the parameter declarations, is skipped, so each parameter keeps the
        ' type it arrived with, unlike SQL Server, which converts each one to the type declared
        ' for it.
        For Each p In values.Skip(2)
            parameters(p.Key) = p.Value
        Next
        Return RunBatch(CStr(values(0).Value), parameters, True)
    End Function

    ''' <summary>Runs the statements in turn; the first error ends the batch.</summary>
    Private Function RunBatch(sql As String, parameters As Dictionary(Of String, Object), isRpc As Boolean) As Byte()
        Dim t As New TokenWriter
        Dim doneToken As Byte = If(isRpc, CByte(&HFF), CByte(&HFD))
        Dim failed As Boolean = False
        Dim statements = SqlText.Split(sql)
        For i As Integer = 0 To statements.Count - 1
            Dim isLast = i = statements.Count - 1
            Try
                Dim outcome = Database.Execute(statements(i), parameters)
                Dim more As Short = If(isLast AndAlso Not isRpc, 0S, TokenWriter.DoneMore)
                If outcome.Result IsNot Nothing Then
                    t.ResultSet(outcome.Result)
                    t.Done(doneToken, more Or TokenWriter.DoneCount, &HC1, outcome.Result.Rows.Count)
                ElseIf outcome.RowsAffected >= 0 Then
                    t.Done(doneToken, more Or TokenWriter.DoneCount, &HC3, outcome.RowsAffected)
                Else
                    t.Done(doneToken, more, 0, 0)
                End If
            Catch ex As SqlError
                t.Error(ex.Number, 16, ex.Message)
                t.Done(doneToken, If(isRpc, TokenWriter.DoneMore, 0S) Or TokenWriter.DoneError, 0, 0)
                failed = True
                Exit For
            End Try
        Next
        If statements.Count = 0 AndAlso Not isRpc Then t.Done(&HFD, 0, 0, 0)
        If isRpc Then
            t.ReturnStatus(If(failed, -6, 0))
            t.Done(&HFE, If(failed, TokenWriter.DoneError, 0S), &HE0, 0)
        End If
        Return t.ToArray
    End Function
End Class

''' <summary>Reads RPC parameter values: TYPE_INFO, then the value.</summary>
Public Class ParamReader
    Private ReadOnly Data As Byte()
    Private Pos As Integer

    Public Sub New(data As Byte(), start As Integer)
        Me.Data = data
        Pos = start
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property

    Public Function Byte1() As Integer
        Pos += 1
        Return Data(Pos - 1)
    End Function

    Public Function UInt16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function

    Private Function Bytes(count As Integer) As Byte()
        Dim result(count - 1) As Byte
        Array.Copy(Data, Pos, result, 0, count)
        Pos += count
        Return result
    End Function

    Public Function Chars(count As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(2 * count))
    End Function

    ''' <summary>A partially length-prefixed value: chunks up to a zero length; Nothing for NULL.</summary>
    Private Function Plp() As Byte()
        If BitConverter.ToUInt64(Data, Pos) = ULong.MaxValue Then Pos += 8 : Return Nothing
        Pos += 8
        Dim result As New MemoryStream
        Do
            Dim chunk = BitConverter.ToInt32(Data, Pos)
            Pos += 4
            If chunk = 0 Then Exit Do
            result.Write(Data, Pos, chunk)
            Pos += chunk
        Loop
        Return result.ToArray
    End Function

    Public Function Value() As Object
        Dim type = Byte1()
        Dim raw As Byte()
        Select Case type
            Case &H26, &H68, &H6D, &H6F ' INTN, BITN, FLTN, DATETIMN
                Byte1()
                Dim length = Byte1()
                If length = 0 Then Return DBNull.Value
                raw = Bytes(length)
                Select Case type
                    Case &H6D : Return If(length = 4, CDbl(BitConverter.ToSingle(raw, 0)), BitConverter.ToDouble(raw, 0))
                    Case &H6F
                        If length = 4 Then Return SqlValues.FromDate(SqlValues.Epoch.AddDays(BitConverter.ToUInt16(raw, 0)).AddMinutes(BitConverter.ToUInt16(raw, 2)))
                        Return SqlValues.FromDate(SqlValues.Epoch.AddDays(BitConverter.ToInt32(raw, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(raw, 4) / 0.3)))
                    Case Else
                        Dim n As Long = 0
                        For i As Integer = length - 1 To 0 Step -1
                            n = (n << 8) Or raw(i)
                        Next
                        If length < 8 AndAlso (raw(length - 1) And &H80) <> 0 AndAlso type = &H26 Then n -= 1L << (8 * length)
                        Return n
                End Select
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD ' n/var/char, var/binary
                Dim maxLength = UInt16()
                Dim isText = type <> &HA5 AndAlso type <> &HAD
                If isText Then Bytes(5)
                If maxLength = &HFFFF Then
                    raw = Plp()
                Else
                    Dim length = UInt16()
                    raw = If(length = &HFFFF, Nothing, Bytes(length))
                End If
                Return Decode(raw, type)
            Case &H63, &H23, &H22 ' ntext, text, image
                Pos += 4
                If type <> &H22 Then Bytes(5)
                Dim length = BitConverter.ToInt32(Data, Pos)
                Pos += 4
                Return Decode(If(length = -1, Nothing, Bytes(length)), type)
            Case Else
                Throw New SqlError(8016, "The SQL Server stand-in does not take parameters of TDS type " & type & ".")
        End Select
    End Function

    Private Shared Function Decode(raw As Byte(), type As Integer) As Object
        If raw Is Nothing Then Return DBNull.Value
        Select Case type
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(raw)
            Case &HA7, &HAF, &H23 : Return Encoding.Latin1.GetString(raw)
            Case Else : Return raw
        End Select
    End Function
End Class
