' Stands in for Rebex.Net.Sftp, SshPrivateKey and SftpItemCollection (the Rebex SFTP component, paid
' licence) with the members FTools calls, handing on to the SSH.NET package. Connect only notes the
' server: SSH.NET needs the user and key to connect, so the connection is made by Login.
Imports System.Collections.ObjectModel
Imports Renci.SshNet

Namespace Rebex.Net

    ''' <summary>A private key read from a key file (OpenSSH, PuTTY .ppk, PKCS#8...) with its passphrase.</summary>
    Public Class SshPrivateKey
        Friend ReadOnly Source As PrivateKeyFile

        Public Sub New(path As String, password As String)
            Source = New PrivateKeyFile(path, password)
        End Sub
    End Class

    ''' <summary>One entry of a remote directory.</summary>
    Public Class SftpItem
        Public Property Name As String
        Public Property Path As String
        Public Property IsFile As Boolean
        Public Property IsDirectory As Boolean
        Public Property Length As Long
        Public Property LastWriteTime As Date
    End Class

    Public Class SftpItemCollection
        Inherits Collection(Of SftpItem)
    End Class

    Public Class Sftp
        Implements IDisposable

        Private Client As SftpClient
        Private ServerName As String
        Private ServerPort As Integer

        Public Sub Connect(serverName As String, serverPort As Integer)
            If String.IsNullOrEmpty(serverName) Then Throw New ArgumentNullException(NameOf(serverName))
            If Client IsNot Nothing Then Throw New InvalidOperationException("Already connected.")
            Me.ServerName = serverName
            Me.ServerPort = serverPort
        End Sub

        Public Sub Login(userName As String, privateKey As SshPrivateKey)
            If ServerName Is Nothing Then Throw New InvalidOperationException("Not connected.")
            Client = New SftpClient(ServerName, ServerPort, userName, privateKey.Source)
            Try
                Client.Connect()
            Catch
                Client.Dispose()
                Client = Nothing
                Throw
            End Try
        End Sub

        Private Function LoggedIn() As SftpClient
            If Client Is Nothing Then Throw New InvalidOperationException("Not logged in.")
            Return Client
        End Function

        ''' <summary>The entries of a remote directory, without "." and "..".</summary>
        Public Function GetList(remotePath As String) As SftpItemCollection
            Dim items As New SftpItemCollection()
            For Each entry In LoggedIn().ListDirectory(remotePath)
                If entry.Name = "." OrElse entry.Name = ".." Then Continue For
                items.Add(New SftpItem With {.Name = entry.Name, .Path = entry.FullName, .IsFile = entry.IsRegularFile,
                                             .IsDirectory = entry.IsDirectory, .Length = entry.Length, .LastWriteTime = entry.LastWriteTime})
            Next
            Return items
        End Function

        ''' <summary>The names in a remote directory, without "." and "..".</summary>
        Public Function GetNameList(remotePath As String) As String()
            Return GetList(remotePath).Select(Function(item) item.Name).ToArray()
        End Function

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
