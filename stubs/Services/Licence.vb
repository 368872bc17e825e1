' Stands in for the licence server that ClsDALRIVIOUtilities.SendAPIRequest posts to when FLogin.Login
' signs in. It ALWAYS refuses: whatever is sent, the answer is the XML that FLogin reads, with State 0
' and a Message naming the e-mail address and version that were sent. No request, key or setting gets
' any other State. A GET gets a plain page: the vendor's web pages that the program opens.
Imports System.Threading.Tasks
Imports System.Xml.Linq
Imports Microsoft.AspNetCore.Http

Public Module Licence

    Public Async Function Handle(context As HttpContext) As Task
        If context.Request.Method = "GET" Then
            ' The vendor's web pages (password reset, announcements) that the program opens: a plain page.
            context.Response.ContentType = "text/html; charset=utf-8"
            Await context.Response.WriteAsync("<html><body><p>Stand-in for the vendor's page " &
                                              Net.WebUtility.HtmlEncode(context.Request.Path.Value) & ".</p></body></html>")
            Return
        End If
        If context.Request.Method <> "POST" Then
            context.Response.StatusCode = 405
            Return
        End If

        ' The body is {"EmailAddress": "...", "Version": "..."} (Newtonsoft, indented).
        Dim email As String = ""
        Dim version As String = ""
        Try
            Using doc = Text.Json.JsonDocument.Parse(Await ReadBody(context))
                Dim value As Text.Json.JsonElement
                If doc.RootElement.TryGetProperty("EmailAddress", value) Then email = value.GetString()
                If doc.RootElement.TryGetProperty("Version", value) Then version = value.GetString()
            End Using
        Catch ex As Text.Json.JsonException
            context.Response.StatusCode = 400
            Return
        End Try

        Dim message As String
        If String.IsNullOrWhiteSpace(email) Then
            message = "No e-mail address was given: the licence cannot be checked."
        Else
            message = "No licence is held for " & email & If(version = "", "", " (DALRIVIO TMS " & version & ")") &
                      ". Please contact your administrator."
        End If

        Dim reply As New XElement("LicenseResponse",
                                  New XElement("State", 0),
                                  New XElement("Message", message))
        context.Response.ContentType = "application/xml; charset=utf-8"
        Await context.Response.WriteAsync(reply.ToString())
    End Function

End Module
