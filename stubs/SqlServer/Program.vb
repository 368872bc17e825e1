' Stands in for SQL Server: listens on 127.0.0.1, speaks the part of TDS that System.Data.SqlClient uses for
' stored procedure calls, and runs each stored procedure as the PostgreSQL function of the same name.
'
'   dotnet SqlServerStandIn.dll [--port N] [--postgres "Npgsql connection string"]
'
' The port and the PostgreSQL connection string can also come from SQLSERVER_STANDIN_PORT and
' SQLSERVER_STANDIN_POSTGRES (the arguments win). One line per request goes to stdout.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Npgsql

Module Program

    Public Const DefaultPort As Integer = 14330
    Public Const DefaultPostgres As String = "Host=127.0.0.1;Port=5432;Database=dalrivio;Username=dalrivio;Password=dalrivio"

    ''' <summary>Pooled PostgreSQL connections, shared by all client sessions.</summary>
    Public Postgres As NpgsqlDataSource

    Function Main(args As String()) As Integer
        Dim port As Integer = DefaultPort
        Dim postgresText As String = DefaultPostgres
        Dim fromEnv = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT")
        If Not String.IsNullOrWhiteSpace(fromEnv) Then port = Integer.Parse(fromEnv)
        fromEnv = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_POSTGRES")
        If Not String.IsNullOrWhiteSpace(fromEnv) Then postgresText = fromEnv

        Dim i As Integer = 0
        While i < args.Length
            If args(i) = "--port" AndAlso i + 1 < args.Length Then
                port = Integer.Parse(args(i + 1))
            ElseIf args(i) = "--postgres" AndAlso i + 1 < args.Length Then
                postgresText = args(i + 1)
            Else
                Console.Error.WriteLine("usage: SqlServerStandIn [--port N] [--postgres CONNECTIONSTRING]")
                Return 2
            End If
            i += 2
        End While

        ' The program is British: dates sent as text are day-first, as they were for its SQL Server login.
        Dim builder As New NpgsqlConnectionStringBuilder(postgresText)
        If builder.Options Is Nothing OrElse builder.Options.IndexOf("DateStyle", StringComparison.OrdinalIgnoreCase) < 0 Then
            builder.Options = (builder.Options & " -c DateStyle=ISO,DMY").Trim()
        End If
        Postgres = NpgsqlDataSource.Create(builder.ConnectionString)

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Log(0, $"listening on 127.0.0.1:{port}; PostgreSQL {builder.Host}:{builder.Port} database {builder.Database}")

        Dim sessionId As Integer = 0
        Do
            Dim client = listener.AcceptTcpClient()
            sessionId += 1
            Dim session As New TdsSession(client, sessionId)
            Dim worker As New Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Function

    Public Sub Log(sessionId As Integer, text As String)
        Console.WriteLine($"{DateTime.Now:HH:mm:ss.fff} #{sessionId} {text}")
    End Sub

End Module
