' Stands in for the outside services the program calls, each on 127.0.0.1 with a fixed port:
'   10001  licence server (ClsDALRIVIOUtilities.SendAPIRequest, FLogin.Login) - always refuses   Licence.vb
'   10002  HERE geocoder (ClsLocations.GeocodeFromPostcodeLookup)                                  Here.vb
'   10003  HERE truck router (ClsLocations.DistanceLookup)                                         Here.vb
'   10004  Azure Files share (Azure.Storage.Files.Shares, ClsDALRIVIOUtilities)                    AzureFiles.vb
'   10005  DVLA vehicle enquiry (FVehicle.VESRequest)                                              Vehicles.vb
'   10006  DVSA MOT history and annual tests (FVehicle.DVLALookup / DVSALookup)                    Vehicles.vb
'   587    SMTP with STARTTLS (ClsDALRIVIOUtilities.SendErrorEmail, haulage-note e-mails)          MailSink.vb
' Folders and files (environment variable, default):
'   BELTARA_VEHICLES  /tmp/beltara/vehicles.json  vehicle records the DVLA/DVSA stand-ins answer from
'   BELTARA_SHARE     /tmp/beltara/share          the file share's folder (one subfolder per share)
'   BELTARA_MAIL      /tmp/beltara/mail           one .eml file per message received
'   BELTARA_CERT      /tmp/beltara/cert           smtp.pem/smtp.key made by make-cert
'   BELTARA_SMTP_PORT 587
' Started by stubs/up as "dotnet stubs/Services/bin/run/Services.dll"; logs each request to stdout.
Imports System.IO
Imports System.Net
Imports System.Threading.Tasks
Imports Microsoft.AspNetCore.Builder
Imports Microsoft.AspNetCore.Hosting
Imports Microsoft.AspNetCore.Http
Imports Microsoft.Extensions.Logging

Public Module Program

    Public Const LicencePort As Integer = 10001
    Public Const GeocoderPort As Integer = 10002
    Public Const RouterPort As Integer = 10003
    Public Const FileSharePort As Integer = 10004
    Public Const VehicleEnquiryPort As Integer = 10005
    Public Const MotPort As Integer = 10006

    Public Function Setting(name As String, fallback As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(value), fallback, value)
    End Function

    <Runtime.InteropServices.DllImport("libc", CharSet:=Runtime.InteropServices.CharSet.Ansi)>
    Private Function setenv(name As String, value As String, overwrite As Integer) As Integer
    End Function

    Public Sub Main(args As String())
        ' The mail sink's TLS takes its OpenSSL settings from openssl.cnf (see there): OpenSSL reads
        ' OPENSSL_CONF when .NET first starts it, which is after this line.
        setenv("OPENSSL_CONF", Path.Combine(AppContext.BaseDirectory, "openssl.cnf"), 1)
        Dim smtpPort = Integer.Parse(Setting("BELTARA_SMTP_PORT", "587"))
        Dim sink As New MailSink(smtpPort, Setting("BELTARA_MAIL", "/tmp/beltara/mail"), Setting("BELTARA_CERT", "/tmp/beltara/cert"))
        sink.Start()

        Dim builder = WebApplication.CreateBuilder(args)
        builder.Logging.SetMinimumLevel(LogLevel.Warning)
        builder.WebHost.ConfigureKestrel(
            Sub(options)
                For Each port In {LicencePort, GeocoderPort, RouterPort, FileSharePort, VehicleEnquiryPort, MotPort}
                    options.Listen(IPAddress.Loopback, port)
                Next
                options.Limits.MaxRequestBodySize = 64L * 1024 * 1024
            End Sub)
        Dim app = builder.Build()
        RunExtensions.Run(app, AddressOf Dispatch)
        System.Console.WriteLine("Services stand-ins listening on 127.0.0.1 ports 10001-10006 and " & smtpPort)
        app.Run()
    End Sub

    Private Async Function Dispatch(context As HttpContext) As Task
        System.Console.WriteLine("{0:HH:mm:ss} {1} {2} {3}{4}", Date.Now, context.Connection.LocalPort, context.Request.Method, context.Request.Path, context.Request.QueryString)
        Try
            Select Case context.Connection.LocalPort
                Case LicencePort : Await Licence.Handle(context)
                Case GeocoderPort : Await Here.Geocode(context)
                Case RouterPort : Await Here.Route(context)
                Case FileSharePort : Await AzureFiles.Handle(context)
                Case VehicleEnquiryPort : Await Vehicles.Enquiry(context)
                Case MotPort : Await Vehicles.MotService(context)
                Case Else : context.Response.StatusCode = 404
            End Select
        Catch ex As Exception
            System.Console.WriteLine(ex.ToString())
            If Not context.Response.HasStarted Then context.Response.StatusCode = 500
        End Try
        System.Console.WriteLine("    -> {0}", context.Response.StatusCode)
    End Function

    ''' <summary>Reads the whole request body as text (UTF-8).</summary>
    Public Async Function ReadBody(context As HttpContext) As Task(Of String)
        Using reader As New StreamReader(context.Request.Body, Text.Encoding.UTF8)
            Return Await reader.ReadToEndAsync()
        End Using
    End Function

    ''' <summary>Writes a JSON answer with the given status.</summary>
    Public Async Function WriteJson(context As HttpContext, status As Integer, value As Object) As Task
        context.Response.StatusCode = status
        context.Response.ContentType = "application/json"
        Await context.Response.WriteAsync(Text.Json.JsonSerializer.Serialize(value))
    End Function

End Module
