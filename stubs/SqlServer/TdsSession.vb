' Stands in for SQL Server: one client connection. Reads TDS messages (PRELOGIN, LOGIN7, RPC, SQL batch,
' attention) and answers each one; RPCs run as PostgreSQL functions (PostgresProcedure).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading.Tasks

Friend Class TdsSession
    Private Const SqlBatch As Byte = &H1, Rpc As Byte = &H3, Attention As Byte = &H6
    Private Const Login7 As Byte = &H10, Prelogin As Byte = &H12, TabularResult As Byte = &H4
    Private Const DoneToken As Byte = &HFD, DoneProcToken As Byte = &HFE, DoneInProcToken As Byte = &HFF

    Private ReadOnly _client As TcpClient
    Private ReadOnly _stream As NetworkStream
    Private ReadOnly _id As Integer
    Private _packetSize As Integer = 4096
    Private ReadOnly _procedure As New PostgresProcedure()

    Public Sub New(client As TcpClient, id As Integer)
        _client = client
        _client.NoDelay = True
        _stream = client.GetStream()
        _id = id
    End Sub

    Public Sub Run()
        Try
            Do
                Dim status As Byte
                Dim type As Byte
                Dim data = ReadMessage(type, status)
                If data Is Nothing Then Exit Do
                ' Status 0x08 / 0x10: SqlClient's pool reuses the connection and asks for a reset first.
                Dim reset = (status And &H18) <> 0
                Select Case type
                    Case Prelogin : AnswerPrelogin(data)
                    Case Login7 : AnswerLogin(data)
                    Case Rpc : AnswerRpc(data, reset)
                    Case SqlBatch : AnswerBatch(data, reset)
                    Case Attention
                        Dim w As New TokenWriter()
                        w.Done(DoneToken, TokenWriter.DoneAttention, 0, 0)
                        Send(w.ToArray())
                        Log("ATTENTION -> acknowledged")
                    Case Else
                        Dim w As New TokenWriter()
                        w.Error(50000, $"The SQL Server stand-in does not handle TDS messages of type 0x{type:X2}.", "")
                        w.Done(DoneToken, TokenWriter.DoneError, 0, 0)
                        Send(w.ToArray())
                        Log($"message type 0x{type:X2} -> error")
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Log("session failed: " & ex.ToString())
        Finally
            _client.Close()
        End Try
    End Sub

    Private Sub Log(text As String)
        Program.Log(_id, text)
    End Sub

    ''' <summary>Reads packets up to the end-of-message bit. Nothing when the client has gone.</summary>
    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim message As New MemoryStream()
        Dim header(7) As Byte
        Dim first = True
        Do
            If Not ReadFully(header, 8) Then Return Nothing
            If first Then
                type = header(0)
                status = header(1)
                first = False
            End If
            Dim length = (CInt(header(2)) << 8) Or header(3)
            Dim body(Math.Max(0, length - 8) - 1) As Byte
            If body.Length > 0 AndAlso Not ReadFully(body, body.Length) Then Return Nothing
            message.Write(body, 0, body.Length)
            If (header(1) And &H1) <> 0 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadFully(buffer As Byte(), count As Integer) As Boolean
        Dim done = 0
        While done < count
            Dim n = _stream.Read(buffer, done, count - done)
            If n <= 0 Then Return False
            done += n
        End While
        Return True
    End Function

    ''' <summary>Sends one answer as tabular-result packets of at most the agreed packet size.</summary>
    Private Sub Send(payload As Byte())
        Dim room = _packetSize - 8
        Dim output As New MemoryStream()
        Dim offset = 0
        Dim packetId = 1
        Do
            Dim n = Math.Min(room, payload.Length - offset)
            Dim last = offset + n >= payload.Length
            output.Write(New Byte() {TabularResult, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 51, CByte(packetId And &HFF), 0}, 0, 8)
            output.Write(payload, offset, n)
            offset += n
            packetId += 1
            If last Then Exit Do
        Loop
        output.WriteTo(_stream)
    End Sub

    Private Sub AnswerPrelogin(data As Byte())
        ' The client's options: token, offset and length (big-endian) each, up to 0xFF.
        Dim clientEncryption As Integer = -1
        Dim pos = 0
        While pos + 4 < data.Length AndAlso data(pos) <> &HFF
            Dim offset = (CInt(data(pos + 1)) << 8) Or data(pos + 2)
            Dim length = (CInt(data(pos + 3)) << 8) Or data(pos + 4)
            If data(pos) = 1 AndAlso length >= 1 AndAlso offset < data.Length Then clientEncryption = data(offset)
            pos += 5
        End While
        ' VERSION 15.0.2000, ENCRYPTION 2 (not supported), INSTOPT 0 (instance matches), MARS 0 (off).
        Dim answer As Byte() = {
            0, 0, 21, 0, 6,
            1, 0, 27, 0, 1,
            2, 0, 28, 0, 1,
            4, 0, 29, 0, 1,
            &HFF,
            15, 0, &H7, &HD0, 0, 0,
            2,
            0,
            0}
        Send(answer)
        If clientEncryption = 1 OrElse clientEncryption = 3 Then
            Log("PRELOGIN: the client asks for encryption (Encrypt=True); answered 'not supported', so it will give up")
        Else
            Log("PRELOGIN -> no encryption")
        End If
    End Sub

    ''' <summary>
    ''' Any user name and password are accepted here without being checked, unlike SQL Server, which
    ''' authenticates the login and fails it when the requested database does not exist.
    ''' </summary>
    Private Sub AnswerLogin(data As Byte())
        Dim requestedPacketSize = BitConverter.ToInt32(data, 8)
        Dim user = LoginText(data, 40)
        Dim database = LoginText(data, 68)
        ' An empty database falls back to master, whereas SQL Server uses the login's own default
        ' database.
        If database = "" Then database = "master"
        Dim packetSize = If(requestedPacketSize >= 512 AndAlso requestedPacketSize <= 32767, requestedPacketSize, 4096)

        Dim w As New TokenWriter()
        w.EnvChange(1, database, "master")
        w.EnvChangeCollation()
        w.EnvChange(2, "us_english", "")
        w.LoginAck()
        w.EnvChange(4, packetSize.ToString(), "4096")
        w.Done(DoneToken, TokenWriter.DoneFinal, 0, 0)
        Send(w.ToArray())
        _packetSize = packetSize
        Log($"LOGIN7 user={user} database={database} packet size={packetSize} -> accepted")
    End Sub

    ''' <summary>A LOGIN7 string: offset and length in characters at the given place of the fixed part.</summary>
    Private Shared Function LoginText(data As Byte(), at As Integer) As String
        Dim offset = BitConverter.ToUInt16(data, at)
        Dim chars = BitConverter.ToUInt16(data, at + 2)
        If offset + chars * 2 > data.Length Then Return ""
        Return Encoding.Unicode.GetString(data, offset, chars * 2)
    End Function

    ''' <summary>
    ''' The batch text is only logged and never run, and the answer is always a bare DONE with no
    ''' rows, unlike SQL Server, which executes the batch and returns its results and errors.
    ''' </summary>
    Private Sub AnswerBatch(data As Byte(), reset As Boolean)
        Dim reader As New WireReader(data)
        reader.SkipAllHeaders()
        Dim text = Encoding.Unicode.GetString(data, reader.Position, data.Length - reader.Position)
        Dim w As New TokenWriter()
        If reset Then w.EnvChangeResetAck()
        w.Done(DoneToken, TokenWriter.DoneFinal, 0, 0)
        Send(w.ToArray())
        Log($"SQL batch{If(reset, " (reset)", "")} '{Shorten(text, 80)}' -> ignored, answered DONE")
    End Sub

    Private Sub AnswerRpc(data As Byte(), reset As Boolean)
        Dim answer As New MemoryStream()
        ' Only the acknowledgement is written here and no session state is actually reset, unlike
        ' SQL Server, which restores the pooled session to its login state before running the
        ' request.
        If reset Then
            Dim ack As New TokenWriter()
            ack.EnvChangeResetAck()
            answer.Write(ack.ToArray())
        End If
        Dim reader As New WireReader(data)
        reader.SkipAllHeaders()
        Do
            Dim started = DateTime.UtcNow
            Dim parameters As New List(Of RpcParameter)
            Dim name As String
            Dim w As New TokenWriter()
            Try
                name = reader.ReadRpc(parameters)
            Catch ex As Exception
                w.Error(50000, ex.Message, "")
                w.Done(DoneProcToken, TokenWriter.DoneError, 0, 0)
                answer.Write(w.ToArray())
                Log("RPC could not be read: " & ex.Message)
                Exit Do
            End Try
            Dim result = RunWatchingForAttention(name, parameters)
            Dim more = If(reader.AtEnd, 0, TokenWriter.DoneMore)
            Try
                WriteResult(w, name, result, more)
            Catch ex As Exception
                ' A value that the answer's types can't carry: the call answers an error instead.
                w = New TokenWriter()
                result.ErrorNumber = 50000
                result.ErrorMessage = ex.Message
                result.Summary = "error: " & ex.Message
                WriteResult(w, name, result, more)
            End Try
            answer.Write(w.ToArray())
            Dim shown = String.Join(", ", parameters.Select(Function(p) p.Name & If(p.IsDefault, " (default)", "=" & If(p.Value Is Nothing, "NULL", Shorten(p.Value, 30)))))
            Log($"RPC{If(reset, " (reset)", "")} {name}({shown}) -> {result.Summary} [{(DateTime.UtcNow - started).TotalMilliseconds:0} ms]")
            If reader.AtEnd Then Exit Do
        Loop
        Send(answer.ToArray())
    End Sub

    ''' <summary>Runs the call. If the client sends an attention meanwhile (SqlCommand.Cancel) or goes away, the
    ''' PostgreSQL statement is cancelled; the attention itself is read and acknowledged after the answer.</summary>
    Private Function RunWatchingForAttention(name As String, parameters As List(Of RpcParameter)) As ProcedureResult
        Dim work = Task.Run(Function() _procedure.Run(name, parameters))
        Dim cancelled = False
        Dim peek(0) As Byte
        Do Until work.Wait(50)
            If cancelled Then Continue Do
            Try
                Dim socket = _client.Client
                If socket.Poll(0, SelectMode.SelectRead) Then
                    If socket.Available = 0 OrElse (socket.Receive(peek, 0, 1, SocketFlags.Peek) = 1 AndAlso peek(0) = Attention) Then
                        _procedure.Cancel()
                        cancelled = True
                    End If
                End If
            Catch ex As Exception
                _procedure.Cancel()
                cancelled = True
            End Try
        Loop
        Return work.Result
    End Function

    Private Shared Sub WriteResult(w As TokenWriter, name As String, result As ProcedureResult, more As Integer)
        If result.ErrorMessage IsNot Nothing Then
            w.Error(result.ErrorNumber, result.ErrorMessage, name)
            w.Done(DoneProcToken, TokenWriter.DoneError Or more, &HE0, 0)
            Return
        End If
        If result.Columns IsNot Nothing Then
            w.ColumnMetadata(result.Columns)
            For Each row In result.Rows
                w.Row(result.Columns, row)
            Next
            w.Done(DoneInProcToken, TokenWriter.DoneMore Or TokenWriter.DoneCount, &HC1, result.Rows.Count)
        End If
        ' Like SQL Server, every procedure answers a RETURN status; 0 unless the function returns an integer.
        w.ReturnStatus(result.ReturnValue)
        w.Done(DoneProcToken, TokenWriter.DoneFinal Or more, &HE0, 0)
    End Sub

    Private Shared Function Shorten(text As String, max As Integer) As String
        text = text.Replace(vbCr, " ").Replace(vbLf, " ")
        Return If(text.Length <= max, text, text.Substring(0, max) & "...")
    End Function
End Class
