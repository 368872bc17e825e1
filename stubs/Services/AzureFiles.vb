' Stands in for the Azure Files share service, for the REST calls that the real Azure.Storage.Files.Shares
' package makes for ClsDALRIVIOUtilities.CopyFileToAzureFileshare and CopyFileFromAzureFileshare:
'   GET    /{account}/{share}/{dir}?restype=directory     directory properties (ShareDirectoryClient.Exists)
'   PUT    /{account}/{share}/{dir}?restype=directory     create a directory
'   PUT    /{account}/{share}/{dir}/{file}                 create a file of x-ms-content-length zero bytes
'   PUT    /{account}/{share}/{dir}/{file}?comp=range      write (x-ms-write: update) or clear a byte range
'   GET    /{account}/{share}/{dir}/{file}                 download, whole or an x-ms-range/Range part
'   HEAD   /{account}/{share}/{dir}/{file}                 file properties
' Files live in the folder BELTARA_SHARE (default /tmp/beltara/share), one subfolder per share; a share
' is made on first use. Requests must carry a SharedKey authorization for the account in the path (or a
' SAS signature); the signature itself is not checked.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks
Imports Microsoft.AspNetCore.Http

''' <summary>
''' Serves a file share over HTTP from local folders. Handle checks the path and the SharedKey or
''' SAS prefix, then maps account, share and path onto a folder under Root. It passes directory
''' requests to its own branch and file requests to CreateFile, PutRange or Download. Each of these
''' sets headers through Properties or answers with the service's XML error body through WriteError.
''' Listing, leases, metadata and every other comp or restype value get a 400 here, where the
''' service would serve them.
''' </summary>
Public Module AzureFiles

    Private Function Root() As String
        Return Setting("BELTARA_SHARE", "/tmp/beltara/share")
    End Function

    Public Async Function Handle(context As HttpContext) As Task
        Dim request = context.Request
        Dim segments = request.Path.Value.Trim("/"c).Split("/"c)
        If segments.Length < 2 OrElse Array.Exists(segments, Function(s) s = "" OrElse s = "." OrElse s = "..") Then
            Await WriteError(context, 400, "InvalidUri", "The requested URI does not represent any resource on the server.")
            Return
        End If
        Dim account = segments(0)
        Dim auth As String = request.Headers("Authorization")
        If Not (If(auth, "").StartsWith("SharedKey " & account & ":") OrElse request.Query.ContainsKey("sig")) Then
            Await WriteError(context, 403, "AuthenticationFailed", "Server failed to authenticate the request.")
            Return
        End If
        context.Response.Headers("x-ms-request-id") = Guid.NewGuid().ToString()
        context.Response.Headers("x-ms-version") = If(CStr(request.Headers("x-ms-version")), "2025-11-05")

        Dim share = segments(1)
        Dim shareFolder = Path.Combine(Root(), share)
        Directory.CreateDirectory(shareFolder)
        Dim target = Path.Combine(shareFolder, String.Join("/", segments, 2, segments.Length - 2))
        Dim restype As String = request.Query("restype")
        Dim comp As String = request.Query("comp")

        If restype = "directory" AndAlso String.IsNullOrEmpty(comp) Then
            Select Case request.Method
                Case "GET", "HEAD"
                    If Not Directory.Exists(target) Then
                        Await WriteError(context, 404, "ResourceNotFound", "The specified resource does not exist.")
                    Else
                        Properties(context, target, True)
                    End If
                Case "PUT"
                    If Directory.Exists(target) OrElse File.Exists(target) Then
                        Await WriteError(context, 409, "ResourceAlreadyExists", "The specified resource already exists.")
                    ElseIf Not Directory.Exists(Path.GetDirectoryName(target)) Then
                        Await WriteError(context, 404, "ParentNotFound", "The specified parent path does not exist.")
                    Else
                        Directory.CreateDirectory(target)
                        Properties(context, target, True)
                        context.Response.Headers("x-ms-request-server-encrypted") = "false"
                        context.Response.StatusCode = 201
                    End If
                Case Else
                    Await WriteError(context, 405, "UnsupportedHttpVerb", "The resource doesn't support the specified HTTP verb.")
            End Select
            Return
        End If

        If segments.Length < 3 OrElse Not String.IsNullOrEmpty(restype) Then
            Await WriteError(context, 400, "UnsupportedQueryParameter", "This stand-in serves directories and files only.")
            Return
        End If

        If request.Method = "PUT" AndAlso String.IsNullOrEmpty(comp) Then
            Await CreateFile(context, target)
        ElseIf request.Method = "PUT" AndAlso comp = "range" Then
            Await PutRange(context, target)
        ElseIf (request.Method = "GET" OrElse request.Method = "HEAD") AndAlso String.IsNullOrEmpty(comp) Then
            Await Download(context, target)
        Else
            Await WriteError(context, 400, "UnsupportedQueryParameter", "This stand-in does not serve that operation.")
        End If
    End Function

    Private Async Function CreateFile(context As HttpContext, target As String) As Task
        Dim length As Long
        ' Only x-ms-type and x-ms-content-length are read. The x-ms-meta-* values, content headers
        ' and x-ms-file-* times that the service stores with a new file are ignored, so Properties
        ' later reports the local file system's times instead.
        If Not String.Equals(CStr(context.Request.Headers("x-ms-type")), "file", StringComparison.OrdinalIgnoreCase) OrElse
           Not Long.TryParse(context.Request.Headers("x-ms-content-length"), length) OrElse length < 0 Then
            Await WriteError(context, 400, "MissingRequiredHeader", "x-ms-type: file and x-ms-content-length are required.")
            Return
        End If
        If Not Directory.Exists(Path.GetDirectoryName(target)) Then
            Await WriteError(context, 404, "ParentNotFound", "The specified parent path does not exist.")
            Return
        End If
        If Directory.Exists(target) Then
            Await WriteError(context, 409, "ResourceTypeMismatch", "The specified resource type does not match the type of the resource.")
            Return
        End If
        ' Like the service, Create replaces an existing file with one of the given size, all zero bytes.
        Using stream As New FileStream(target, FileMode.Create, FileAccess.Write)
            stream.SetLength(length)
        End Using
        Properties(context, target, False)
        context.Response.Headers("x-ms-request-server-encrypted") = "false"
        context.Response.StatusCode = 201
    End Function

    Private Async Function PutRange(context As HttpContext, target As String) As Task
        If Not File.Exists(target) Then
            Await WriteError(context, 404, "ResourceNotFound", "The specified resource does not exist.")
            Return
        End If
        Dim size = New FileInfo(target).Length
        Dim range = ParseRange(If(CStr(context.Request.Headers("x-ms-range")), CStr(context.Request.Headers("Range"))), Long.MaxValue)
        If range Is Nothing OrElse range(1) >= size Then
            Await WriteError(context, 416, "InvalidRange", "The range specified is invalid for the current size of the resource.")
            Return
        End If
        Dim count = range(1) - range(0) + 1
        Dim body As New MemoryStream()
        Await context.Request.Body.CopyToAsync(body)
        ' The service requires x-ms-write, limits one Put Range to 4 MiB and, for clear, requires
        ' an empty body. Here a missing x-ms-write counts as update, any range length is taken,
        ' and a body sent with clear is read and ignored.
        Dim write As String = If(CStr(context.Request.Headers("x-ms-write")), "update").ToLowerInvariant()
        Dim bytes = If(write = "clear", New Byte(CInt(count) - 1) {}, body.ToArray())
        If bytes.LongLength <> count Then
            Await WriteError(context, 400, "InvalidHeaderValue", "The length of the body does not match the range.")
            Return
        End If
        Using stream As New FileStream(target, FileMode.Open, FileAccess.Write)
            stream.Position = range(0)
            Await stream.WriteAsync(bytes, 0, bytes.Length)
        End Using
        Properties(context, target, False)
        If write <> "clear" Then context.Response.Headers("Content-MD5") = Convert.ToBase64String(MD5.HashData(bytes))
        context.Response.Headers("x-ms-request-server-encrypted") = "false"
        context.Response.StatusCode = 201
    End Function

    Private Async Function Download(context As HttpContext, target As String) As Task
        If Not File.Exists(target) Then
            Await WriteError(context, 404, "ResourceNotFound", "The specified resource does not exist.")
            Return
        End If
        Dim size = New FileInfo(target).Length
        Dim first As Long = 0
        Dim last As Long = size - 1
        Dim rangeText = If(CStr(context.Request.Headers("x-ms-range")), CStr(context.Request.Headers("Range")))
        Properties(context, target, False)
        context.Response.ContentType = "application/octet-stream"
        context.Response.Headers("Accept-Ranges") = "bytes"
        context.Response.Headers("x-ms-server-encrypted") = "false"
        If Not String.IsNullOrEmpty(rangeText) Then
            Dim range = ParseRange(rangeText, size - 1)
            If range Is Nothing OrElse range(0) >= size Then
                Await WriteError(context, 416, "InvalidRange", "The range specified is invalid for the current size of the resource.")
                Return
            End If
            first = range(0)
            last = Math.Min(range(1), size - 1)
            context.Response.StatusCode = 206
            context.Response.Headers("Content-Range") = String.Format("bytes {0}-{1}/{2}", first, last, size)
        Else
            context.Response.StatusCode = 200
        End If
        context.Response.ContentLength = Math.Max(0, last - first + 1)
        If context.Request.Method = "HEAD" OrElse last < first Then Return
        Using stream As New FileStream(target, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            stream.Position = first
            Dim remaining = last - first + 1
            Dim buffer(81919) As Byte
            While remaining > 0
                Dim n = Await stream.ReadAsync(buffer, 0, CInt(Math.Min(buffer.Length, remaining)))
                If n = 0 Then Exit While
                Await context.Response.Body.WriteAsync(buffer, 0, n)
                remaining -= n
            End While
        End Using
    End Function

    ''' <summary>"bytes=first-last" (last may be left out) as {first, last}, or Nothing.</summary>
    Private Function ParseRange(text As String, openEnd As Long) As Long()
        If String.IsNullOrEmpty(text) Then Return Nothing
        Dim m = Regex.Match(text.Trim(), "^bytes=(\d+)-(\d*)$")
        If Not m.Success Then Return Nothing
        Dim first = Long.Parse(m.Groups(1).Value)
        Dim last = If(m.Groups(2).Value = "", openEnd, Long.Parse(m.Groups(2).Value))
        If last < first Then Return Nothing
        Return {first, last}
    End Function

    ''' <summary>The headers the service sends with a directory's or file's properties.</summary>
    Private Sub Properties(context As HttpContext, target As String, isDirectory As Boolean)
        Dim info As FileSystemInfo = If(isDirectory, CType(New DirectoryInfo(target), FileSystemInfo), New FileInfo(target))
        Dim written = info.LastWriteTimeUtc
        Dim headers = context.Response.Headers
        headers("ETag") = """0x" & written.Ticks.ToString("X") & """"
        headers("Last-Modified") = written.ToString("R")
        headers("x-ms-file-attributes") = If(isDirectory, "Directory", "Archive")
        headers("x-ms-file-creation-time") = info.CreationTimeUtc.ToString("yyyy-MM-ddTHH:mm:ss.fffffffZ")
        headers("x-ms-file-last-write-time") = written.ToString("yyyy-MM-ddTHH:mm:ss.fffffffZ")
        headers("x-ms-file-change-time") = written.ToString("yyyy-MM-ddTHH:mm:ss.fffffffZ")
        If Not isDirectory Then headers("x-ms-type") = "File"
    End Sub

    Private Async Function WriteError(context As HttpContext, status As Integer, code As String, message As String) As Task
        context.Response.StatusCode = status
        context.Response.Headers("x-ms-error-code") = code
        If context.Request.Method = "HEAD" Then Return
        context.Response.ContentType = "application/xml"
        Await context.Response.WriteAsync("<?xml version=""1.0"" encoding=""utf-8""?><Error><Code>" & code & "</Code><Message>" &
                                          message & vbLf & "RequestId:" & CStr(context.Response.Headers("x-ms-request-id")) & vbLf &
                                          "Time:" & Date.UtcNow.ToString("o") & "</Message></Error>")
    End Function

End Module
