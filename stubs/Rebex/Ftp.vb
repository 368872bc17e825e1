' Stands in for Rebex.Net.Ftp (the Rebex FTP component, paid licence) with the members FTools calls,
' handing on to the FluentFTP package. Connect only notes the server: FluentFTP connects and logs in
' together, so the connection is made by Login. CommandSent and ResponseRead are raised from FluentFTP's
' log of the commands it sends and the responses it reads.
Imports System.Text.RegularExpressions
Imports FluentFTP

Namespace Rebex.Net

    Public Enum FtpTransferType
        Ascii = 0
        Binary = 1
    End Enum

    Public Class FtpCommandSentEventArgs
        Inherits EventArgs
        Public Sub New(command As String)
            Me.Command = command
        End Sub
        Public ReadOnly Property Command As String
    End Class

    Public Class FtpResponseReadEventArgs
        Inherits EventArgs
        Public Sub New(response As String)
            Me.Response = response
        End Sub
        Public ReadOnly Property Response As String
    End Class

    Public Class Ftp
        Implements IDisposable

        Public Const DefaultPort As Integer = 21

        Private Client As FtpClient
        Private ServerName As String

        Public Event CommandSent As EventHandler(Of FtpCommandSentEventArgs)
        Public Event ResponseRead As EventHandler(Of FtpResponseReadEventArgs)

        ''' <summary>How files are sent: Binary copies the bytes unchanged, Ascii converts line ends.</summary>
        Public Property TransferType As FtpTransferType = FtpTransferType.Binary

        Public Sub Connect(serverName As String)
            If String.IsNullOrEmpty(serverName) Then Throw New ArgumentNullException(NameOf(serverName))
            If Client IsNot Nothing Then Throw New InvalidOperationException("Already connected.")
            Me.ServerName = serverName
        End Sub

        Public Sub Login(userName As String, password As String)
            If ServerName Is Nothing Then Throw New InvalidOperationException("Not connected.")
            Client = New FtpClient(ServerName, userName, password, DefaultPort)
            Client.LegacyLogger = AddressOf OnLog
            Try
                Client.Connect()
            Catch
                Client.Dispose()
                Client = Nothing
                Throw
            End Try
        End Sub

        Private Sub OnLog(level As FtpTraceLevel, message As String)
            If message Is Nothing Then Return
            If message.StartsWith("Command:") Then
                RaiseEvent CommandSent(Me, New FtpCommandSentEventArgs(message.Substring(8).Trim()))
            ElseIf message.StartsWith("Response:") Then
                ' FluentFTP writes each line of a response with the "Response:" prefix and ends the last
                ' one with the time it took, in brackets; the event gets the server's lines alone.
                Dim text = Regex.Replace(message, "(^|\n)Response:\s?", "$1").Trim()
                text = Regex.Replace(text, "\s*\[[^\]]*\]$", "")
                RaiseEvent ResponseRead(Me, New FtpResponseReadEventArgs(text))
            End If
        End Sub

        Private Function LoggedIn() As FtpClient
            If Client Is Nothing Then Throw New InvalidOperationException("Not logged in.")
            Return Client
        End Function

        Public Sub ChangeDirectory(remotePath As String)
            LoggedIn().SetWorkingDirectory(remotePath)
        End Sub

        ''' <summary>The names in the current directory (NLST).</summary>
        Public Function GetNameList() As String()
            Return LoggedIn().GetNameListing()
        End Function

        ''' <summary>Downloads a remote file to a local file (replaced if there) and returns its length.</summary>
        Public Function GetFile(remotePath As String, localPath As String) As Long
            Dim client = LoggedIn()
            client.Config.DownloadDataType = If(TransferType = FtpTransferType.Ascii, FtpDataType.ASCII, FtpDataType.Binary)
            Dim status = client.DownloadFile(localPath, remotePath, FtpLocalExists.Overwrite, FtpVerify.None)
            If status <> FtpStatus.Success Then Throw New IO.IOException("Could not download " & remotePath & ".")
            Return New IO.FileInfo(localPath).Length
        End Function

        Public Sub DeleteFile(remotePath As String)
            LoggedIn().DeleteFile(remotePath)
        End Sub

        Public Sub Disconnect()
            If Client IsNot Nothing Then
                Try
                    Client.Disconnect()
                Finally
                    Client.Dispose()
                    Client = Nothing
                    ServerName = Nothing
                End Try
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Disconnect()
        End Sub

    End Class

End Namespace
