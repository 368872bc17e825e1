' Stands in for the SMTP server the program sends mail through (ClsDALRIVIOUtilities.SendErrorEmail and
' the haulage-note e-mails: System.Net.Mail.SmtpClient, port 587, EnableSsl = STARTTLS, credentials).
' A mail sink: it speaks ESMTP on 127.0.0.1, offers STARTTLS with the certificate that make-cert made
' (smtp.pem/smtp.key in BELTARA_CERT, default /tmp/beltara/cert; read again at each STARTTLS), takes
' AUTH LOGIN or PLAIN only inside TLS (any user and password), and stores each message it receives, as
' sent, in BELTARA_MAIL (default /tmp/beltara/mail) as <time>-<id>.eml, with the envelope in X-Envelope-*
' header lines at the top. It relays nothing.
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading.Tasks

''' <summary>
''' Runs one SMTP session for each connection accepted on the loopback port. Start opens the
''' listener and hands each client to Serve, which reads lines through LineReader. Serve keeps
''' per-session state: whether TLS is on, the authenticated user, and the envelope sender and
''' recipients. It passes each completed DATA message to Store, and STARTTLS replaces both the
''' stream and the LineReader with ones over the TLS stream.
''' </summary>
Public Class MailSink

    Private ReadOnly Port As Integer
    Private ReadOnly MailFolder As String
    Private ReadOnly CertFolder As String

    Public Sub New(port As Integer, mailFolder As String, certFolder As String)
        Me.Port = port
        Me.MailFolder = mailFolder
        Me.CertFolder = certFolder
    End Sub

    Public Sub Start()
        Directory.CreateDirectory(MailFolder)
        If LoadCertificate() Is Nothing Then
            Console.WriteLine("Mail sink: no certificate in " & CertFolder & " (run stubs/Services/make-cert): STARTTLS is not offered")
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, Port)
        Try
            listener.Start()
        Catch ex As SocketException
            ' The web stand-ins go on without the mail sink.
            Console.WriteLine("Mail sink: cannot listen on 127.0.0.1:" & Port & ": " & ex.Message)
            Return
        End Try
        Task.Run(Async Function()
                     Do
                         Dim client = Await listener.AcceptTcpClientAsync()
                         Dim session = Task.Run(Function() Serve(client))
                     Loop
                 End Function)
    End Sub

    Private Function LoadCertificate() As X509Certificate2
        Dim certFile = Path.Combine(CertFolder, "smtp.pem")
        Dim keyFile = Path.Combine(CertFolder, "smtp.key")
        If Not File.Exists(certFile) OrElse Not File.Exists(keyFile) Then Return Nothing
        Return X509Certificate2.CreateFromPemFile(certFile, keyFile)
    End Function

    ''' <summary>Reads CRLF-ended lines from a stream, keeping their bytes as sent.</summary>
    Private Class LineReader
        Private ReadOnly Source As Stream
        Private ReadOnly Buffer(16383) As Byte
        Private Start, Count As Integer

        Public Sub New(source As Stream)
            Me.Source = source
        End Sub

        ''' <summary>The next line without its CRLF, or Nothing at the end of the stream.</summary>
        Public Async Function ReadLineAsync() As Task(Of Byte())
            Dim line As New MemoryStream()
            Do
                If Start >= Count Then
                    Count = Await Source.ReadAsync(Buffer, 0, Buffer.Length)
                    Start = 0
                    If Count = 0 Then Return If(line.Length > 0, line.ToArray(), Nothing)
                End If
                Dim i = Array.IndexOf(Buffer, CByte(10), Start, Count - Start)
                If i < 0 Then
                    line.Write(Buffer, Start, Count - Start)
                    Start = Count
                Else
                    line.Write(Buffer, Start, i - Start)
                    Start = i + 1
                    Dim bytes = line.ToArray()
                    If bytes.Length > 0 AndAlso bytes(bytes.Length - 1) = 13 Then Array.Resize(bytes, bytes.Length - 1)
                    Return bytes
                End If
            Loop
        End Function
    End Class

    Private Shared Async Function Reply(stream As Stream, ParamArray lines As String()) As Task
        Dim bytes = Encoding.ASCII.GetBytes(String.Join(vbCrLf, lines) & vbCrLf)
        Await stream.WriteAsync(bytes, 0, bytes.Length)
        Await stream.FlushAsync()
    End Function

    Private Shared Function Decode64(text As String) As String
        Try
            Return Encoding.UTF8.GetString(Convert.FromBase64String(text.Trim()))
        Catch ex As FormatException
            Return Nothing
        End Try
    End Function

    ''' <summary>The address inside "FROM:&lt;a@b&gt; ..." or "TO:&lt;a@b&gt;".</summary>
    Private Shared Function EnvelopeAddress(argument As String, prefix As String) As String
        If Not argument.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) Then Return Nothing
        Dim rest = argument.Substring(prefix.Length).Trim()
        Dim open = rest.IndexOf("<"c)
        Dim close = rest.IndexOf(">"c)
        If open <> 0 OrElse close < 0 Then Return Nothing
        Return rest.Substring(1, close - 1)
    End Function

    Private Async Function Serve(client As TcpClient) As Task
        Using client
            Try
                Dim stream As Stream = client.GetStream()
                Dim reader As New LineReader(stream)
                Dim secure As Boolean = False
                Dim user As String = Nothing
                Dim sender As String = Nothing
                Dim recipients As New List(Of String)
                Await Reply(stream, "220 127.0.0.1 ESMTP BELTARA mail sink ready")
                Do
                    Dim raw = Await reader.ReadLineAsync()
                    If raw Is Nothing Then Exit Do
                    ' Commands are decoded as ASCII even though SMTPUTF8 is announced, so any
                    ' non-ASCII byte in a MAIL or RCPT address becomes '?' and the address is not
                    ' kept as sent; message bodies are kept as bytes.
                    Dim line = Encoding.ASCII.GetString(raw)
                    Dim space = line.IndexOf(" "c)
                    Dim verb = If(space < 0, line, line.Substring(0, space)).ToUpperInvariant()
                    Dim argument = If(space < 0, "", line.Substring(space + 1).Trim())
                    Select Case verb
                        Case "EHLO"
                            sender = Nothing : recipients.Clear()
                            ' SIZE 52428800 is announced, but no size is ever checked. A SIZE=
                            ' parameter on MAIL FROM is ignored by EnvelopeAddress, and DATA
                            ' accepts a message of any length, where a server announcing SIZE
                            ' refuses larger ones.
                            Dim lines As New List(Of String) From {"250-127.0.0.1 Hello " & argument, "250-SIZE 52428800", "250-8BITMIME"}
                            If Not secure AndAlso File.Exists(Path.Combine(CertFolder, "smtp.pem")) Then lines.Add("250-STARTTLS")
                            If secure Then lines.Add("250-AUTH LOGIN PLAIN")
                            lines.Add("250 SMTPUTF8")
                            Await Reply(stream, lines.ToArray())
                        Case "HELO"
                            sender = Nothing : recipients.Clear()
                            Await Reply(stream, "250 127.0.0.1 Hello " & argument)
                        Case "STARTTLS"
                            Dim certificate = If(secure, Nothing, LoadCertificate())
                            If certificate Is Nothing Then
                                Await Reply(stream, "454 4.7.0 TLS not available")
                            Else
                                Await Reply(stream, "220 2.0.0 SMTP server ready")
                                Dim ssl As New SslStream(stream, False)
                                Await ssl.AuthenticateAsServerAsync(certificate, False, SslProtocols.None, False)
                                stream = ssl
                                reader = New LineReader(ssl)
                                secure = True
                                user = Nothing : sender = Nothing : recipients.Clear()
                            End If
                        Case "AUTH"
                            If Not secure Then
                                Await Reply(stream, "538 5.7.11 Encryption required for requested authentication mechanism")
                                Continue Do
                            End If
                            Dim parts = argument.Split(" "c, StringSplitOptions.RemoveEmptyEntries)
                            Dim mechanism = If(parts.Length > 0, parts(0).ToUpperInvariant(), "")
                            Dim name As String = Nothing
                            Dim password As String = Nothing
                            If mechanism = "LOGIN" Then
                                If parts.Length > 1 Then
                                    name = Decode64(parts(1))
                                Else
                                    Await Reply(stream, "334 VXNlcm5hbWU6")
                                    name = Decode64(Encoding.ASCII.GetString(If(Await reader.ReadLineAsync(), {})))
                                End If
                                Await Reply(stream, "334 UGFzc3dvcmQ6")
                                password = Decode64(Encoding.ASCII.GetString(If(Await reader.ReadLineAsync(), {})))
                            ElseIf mechanism = "PLAIN" Then
                                Dim response As String
                                If parts.Length > 1 Then
                                    response = parts(1)
                                Else
                                    Await Reply(stream, "334 ")
                                    response = Encoding.ASCII.GetString(If(Await reader.ReadLineAsync(), {}))
                                End If
                                Dim fields = If(Decode64(response), "").Split(ChrW(0))
                                If fields.Length = 3 Then name = fields(1) : password = fields(2)
                            Else
                                Await Reply(stream, "504 5.7.4 Unrecognized authentication type")
                                Continue Do
                            End If
                            If String.IsNullOrEmpty(name) OrElse password Is Nothing Then
                                Await Reply(stream, "535 5.7.8 Authentication unsuccessful")
                            Else
                                user = name
                                Await Reply(stream, "235 2.7.0 Authentication successful")
                            End If
                        Case "MAIL"
                            If user Is Nothing Then
                                Await Reply(stream, "530 5.7.57 Client not authenticated to send mail")
                                Continue Do
                            End If
                            sender = EnvelopeAddress(argument, "FROM:")
                            recipients.Clear()
                            Await Reply(stream, If(sender Is Nothing, "501 5.5.4 Invalid arguments", "250 2.1.0 Sender OK"))
                        Case "RCPT"
                            If sender Is Nothing Then
                                Await Reply(stream, "503 5.5.1 Bad sequence of commands")
                                Continue Do
                            End If
                            Dim recipient = EnvelopeAddress(argument, "TO:")
                            If recipient Is Nothing Then
                                Await Reply(stream, "501 5.5.4 Invalid arguments")
                            Else
                                recipients.Add(recipient)
                                Await Reply(stream, "250 2.1.5 Recipient OK")
                            End If
                        Case "DATA"
                            If recipients.Count = 0 Then
                                Await Reply(stream, "503 5.5.1 Bad sequence of commands")
                                Continue Do
                            End If
                            Await Reply(stream, "354 Start mail input; end with <CRLF>.<CRLF>")
                            Dim message As New MemoryStream()
                            Do
                                Dim dataLine = Await reader.ReadLineAsync()
                                If dataLine Is Nothing Then Return
                                If dataLine.Length = 1 AndAlso dataLine(0) = AscW("."c) Then Exit Do
                                Dim skip = If(dataLine.Length > 0 AndAlso dataLine(0) = AscW("."c), 1, 0)
                                message.Write(dataLine, skip, dataLine.Length - skip)
                                message.Write({13, 10}, 0, 2)
                            Loop
                            Dim id = Store(user, sender, recipients, message.ToArray())
                            sender = Nothing : recipients.Clear()
                            Await Reply(stream, "250 2.0.0 OK queued as " & id)
                        Case "RSET"
                            sender = Nothing : recipients.Clear()
                            Await Reply(stream, "250 2.0.0 OK")
                        Case "NOOP"
                            Await Reply(stream, "250 2.0.0 OK")
                        Case "QUIT"
                            Await Reply(stream, "221 2.0.0 Service closing transmission channel")
                            Exit Do
                        Case Else
                            Await Reply(stream, "502 5.3.3 Command not implemented")
                    End Select
                Loop
            Catch ex As Exception
                Console.WriteLine("Mail sink: " & ex.ToString())
            End Try
        End Using
    End Function

    ''' <summary>Writes the message to a new .eml file (whole, through a rename) and returns its id.</summary>
    Private Function Store(user As String, sender As String, recipients As List(Of String), message As Byte()) As String
        Dim id = Guid.NewGuid().ToString("N").Substring(0, 12)
        Dim name = Date.UtcNow.ToString("yyyyMMdd-HHmmss-fff") & "-" & id & ".eml"
        Directory.CreateDirectory(MailFolder)
        Dim temporary = Path.Combine(MailFolder, name & ".part")
        Using output As New FileStream(temporary, FileMode.CreateNew)
            Dim envelope = Encoding.UTF8.GetBytes("X-Envelope-From: <" & sender & ">" & vbCrLf &
                                                  "X-Envelope-To: " & String.Join(", ", recipients.ConvertAll(Function(r) "<" & r & ">")) & vbCrLf &
                                                  "X-Authenticated-User: " & user & vbCrLf)
            output.Write(envelope, 0, envelope.Length)
            output.Write(message, 0, message.Length)
        End Using
        File.Move(temporary, Path.Combine(MailFolder, name))
        Console.WriteLine("Mail sink: stored " & name & " from " & sender & " to " & String.Join(", ", recipients))
        Return id
    End Function

End Class
