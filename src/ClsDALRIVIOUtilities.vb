' Gathers shared helpers: a group-based permission check, country lookups and trade direction,
' chargeable-weight arithmetic, a service-desk alert mail, a JSON call to the licence server, and
' Azure file share upload and download. The database lookups each build a two-column name/value
' parameter table and pass it with a stored procedure name to clsDALRIVIOData.SelectData on the
' live connection string. The lookups and the mail sender catch failures and fall back to a preset
' value or a message box. The Azure and API methods let exceptions reach the caller.
Imports System.Drawing
Imports System.IO
Imports BELTARA.ClsLocations
Imports Azure
Imports Azure.Storage.Files.Shares.Models
Imports Azure.Storage
Imports Azure.Storage.Files.Shares
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Mail
Imports Newtonsoft.Json


Public Class ClsDALRIVIOUtilities

#Region "Security"

    ''' <summary>
    ''' Grants access by module number: module 0 needs the admin flag, module 1 admin or booking,
    ''' module 2 admin, booking or transport, and any other number is refused. GroupKey 1, 3 and 8
    ''' in the user's group rows set the admin, transport and booking flags, and a user may hold
    ''' several. Any error, such as a failed query, returns False, so a database outage denies
    ''' access rather than granting it.
    ''' </summary>
    Public Function AuthoriseUser(ByVal UserKey As Integer, ByVal DALRIVIOModule As Integer) As Boolean
        Dim Authorised As Boolean = False

        Try
            Dim dtParams As New DataTable
            dtParams.Columns.Add("Name", GetType(String))
            dtParams.Columns.Add("Value", GetType(Object))

            dtParams.Rows.Add("@UserKey", UserKey)

            Dim objData As New clsDALRIVIOData

            Dim dtUserGroups As DataTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_UsersGroups_List", dtParams)

            Dim IsAdminUser As Boolean = False
            Dim IsBookingUser As Boolean = False
            Dim IsTransportUser As Boolean = False
            Dim IsDistributionUser As Boolean = False

            For Each Rowin As Object In dtUserGroups.Rows
                If Rowin("GroupKey") = 1 Then
                    IsAdminUser = True
                End If
                If Rowin("GroupKey") = 3 Then
                    IsTransportUser = True
                End If
                If Rowin("GroupKey") = 8 Then
                    IsBookingUser = True
                End If
            Next

            Select Case DALRIVIOModule
                Case 0
                    If IsAdminUser Then
                        Authorised = True
                    End If

                Case 1
                    If IsAdminUser Or IsBookingUser Then
                        Authorised = True
                    End If

                Case 2
                    If IsAdminUser Or IsBookingUser Or IsTransportUser Then
                        Authorised = True
                    End If

                Case Else
                    Authorised = False
            End Select


            Return Authorised
        Catch ex As Exception
            Return Authorised
        End Try
    End Function

#End Region

#Region "Country"

    ''' <summary>
    ''' Reads CountryKey from the first row returned. When no row matches, Rows(0) throws and the
    ''' catch returns the preset key. A failed query does the same, so callers cannot tell either
    ''' case from a real match on that key.
    ''' </summary>
    Public Function SelectCountryKeyFromCustomsCode(ByVal CustomsCode As String) As Integer

        'Default if no country found - United Kingdom
        Dim CountryKey As Integer = 1

        Dim dtParams As DataTable

        Try
            dtParams = New DataTable
            dtParams.Columns.Add("Name", GetType(String))
            dtParams.Columns.Add("Value", GetType(Object))

            dtParams.Rows.Add("@CustomsCode", CustomsCode)

            Dim objData As New clsDALRIVIOData

            Dim dt As DataTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Country_List", dtParams)

            CountryKey = dt.Rows(0)("CountryKey")

            Return CountryKey

        Catch ex As Exception
            Return CountryKey
        End Try

    End Function

    ''' <summary>
    ''' Same lookup, reading CountryName; no match or any error gives "N/A".
    ''' </summary>
    Public Function SelectCountryNameFromCustomsCode(ByVal CustomsCode As String) As String

        Dim CountryName As String = "N/A"

        Dim dtParams As DataTable

        Try
            dtParams = New DataTable
            dtParams.Columns.Add("Name", GetType(String))
            dtParams.Columns.Add("Value", GetType(Object))

            dtParams.Rows.Add("@CustomsCode", CustomsCode)

            Dim objData As New clsDALRIVIOData

            Dim dt As DataTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Country_List", dtParams)

            CountryName = dt.Rows(0)("CountryName")

            Return CountryName

        Catch ex As Exception
            Return CountryName
        End Try

    End Function

    ''' <summary>
    ''' Reverse lookup by key through the same procedure; no match or any error gives an empty
    ''' string.
    ''' </summary>
    Public Function SelectCustomsCodeFromCountryKey(ByVal CountryKey As Integer) As String

        Dim CustomsCode As String = ""

        Dim dtParams As DataTable

        Try
            dtParams = New DataTable
            dtParams.Columns.Add("Name", GetType(String))
            dtParams.Columns.Add("Value", GetType(Object))

            dtParams.Rows.Add("@CountryKey", CountryKey)

            Dim objData As New clsDALRIVIOData

            Dim dt As DataTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Country_List", dtParams)

            CustomsCode = dt.Rows(0)("CustomsCode")

            Return CustomsCode

        Catch ex As Exception
            Return CustomsCode
        End Try

    End Function

    ''' <summary>
    ''' Compares both ends with the configured MyCountryCustomsCode: both equal gives DOMESTIC, only
    ''' origin equal EXPORT, only destination equal IMPORT, neither XTRADE. The four tests cover
    ''' every combination, so one label is always set.
    ''' </summary>
    Public Function GetDirection(ByVal OriginCountry As String, DestinationCountry As String) As String

        Dim Direction As String = ""

        If OriginCountry = My.Settings.MyCountryCustomsCode And DestinationCountry = My.Settings.MyCountryCustomsCode Then
            Direction = "DOMESTIC"
        ElseIf OriginCountry = My.Settings.MyCountryCustomsCode And DestinationCountry <> My.Settings.MyCountryCustomsCode Then
            Direction = "EXPORT"
        ElseIf OriginCountry <> My.Settings.MyCountryCustomsCode And DestinationCountry = My.Settings.MyCountryCustomsCode Then
            Direction = "IMPORT"
        ElseIf OriginCountry <> My.Settings.MyCountryCustomsCode And DestinationCountry <> My.Settings.MyCountryCustomsCode Then
            Direction = "XTRADE"
        End If

        Return Direction

    End Function

#End Region

#Region "Business Logic"

    ''' <summary>
    ''' Uses 2000 kilos per deck unit, so 1.5 gives 3000; narrowing the Double to Integer rounds to
    ''' the nearest whole number, halves to even.
    ''' </summary>
    Public Function CalculateDeckChargeableKilos(ByVal Deck As Decimal) As Integer
        Dim DeckKilos As Integer = 2000.0 * Val(Deck)

        Return DeckKilos

    End Function

    ''' <summary>
    ''' Uses 1000 kilos per 3 cube units: 1.5 gives 500, and 2 gives 666.67, stored as 667.
    ''' </summary>
    Public Function CalculateCubeChargeableKilos(ByVal Cube As Decimal) As Integer
        Dim CubeKilos As Integer = (Cube / 3) * 1000

        Return CubeKilos

    End Function

    ''' <summary>
    ''' Returns the largest of the three figures. Weight 800, DeckKilos 1000 and CubeKilos 667 give
    ''' 1000; raising Weight to 1200 gives 1200. The Decimal inputs are rounded when assigned to the
    ''' Integer result.
    ''' </summary>
    Public Function CalculateChargeKilos(ByVal Weight As Integer, ByVal DeckKilos As Decimal, ByVal CubeKilos As Decimal) As Integer
        Dim ChargeKilos As Integer

        If DeckKilos > CubeKilos Then
            ChargeKilos = DeckKilos
        Else
            ChargeKilos = CubeKilos
        End If

        If Weight > ChargeKilos Then
            ChargeKilos = Weight
        End If

        Return ChargeKilos

    End Function

    ''' <summary>
    ''' Does both conversions and the maximum rule in one call: Deck 0.5, Cube 2 and Weight 800
    ''' become 1000, 667 and 800, so 1000 is returned.
    ''' </summary>
    Public Function CalculateChargeableKilos(ByVal Weight As Integer, ByVal Deck As Decimal, ByVal Cube As Decimal) As Integer

        Dim DeckKilos As Integer = 2000 * Deck
        Dim CubeKilos As Integer = (Cube / 3) * 1000
        Dim ChargeableKilos As Integer

        If DeckKilos > CubeKilos Then
            ChargeableKilos = DeckKilos
        Else
            ChargeableKilos = CubeKilos
        End If

        If Weight > ChargeableKilos Then
            ChargeableKilos = Weight
        End If

        Return ChargeableKilos

    End Function

    ''' <summary>
    ''' Mails an HTML alert to the service desk with the time, the error text, the file name, the
    ''' customer reference and contact, and the exception message, one paragraph each. Any failure
    ''' is shown in a message box and not rethrown, so callers carry on as if the alert was sent.
    ''' </summary>
    Public Sub SendErrorEmail(ByVal ErrorText As String, ByVal FileName As String, ByVal CustomerReference As String, ByVal CustomerContact As String, ByVal ErrorMessage As String)

        Try

            ' Setup new SMTP client to use
            Dim SMTP As New SmtpClient(My.Settings.SmtpHost)
            SMTP.UseDefaultCredentials = False

            ' Setup new credentials
            SMTP.Credentials = New Net.NetworkCredential("servicedesk@support.example", "SMTP_PASSWORD_PLACEHOLDER")

            ' set the port to 587
            SMTP.Port = 587

            ' Set SMTP delivery method as network
            SMTP.DeliveryMethod = SmtpDeliveryMethod.Network


            ' With EnableSsl on port 587 the client upgrades the plain connection through
            ' STARTTLS. TargetName sets the service principal name used when authenticating.
            SMTP.TargetName = "STARTTLS/" & My.Settings.SmtpHost
            SMTP.EnableSsl = True
            ' Timeout is in milliseconds, so a send that runs past 60 seconds throws and ends in
            ' the message box.
            SMTP.Timeout = 60000

            'Set the email with details of sender details.
            Dim Email As New MailMessage() With {.From = New MailAddress("servicedesk@support.example", "DALRIVIO Service Desk")}

            'Set the email body which also contains the html
            Dim EmailBody As String = "<p>" & Date.Now.ToString & "</p>

                               <p>" & ErrorText & "</p>

                               <p>" & FileName & "</p>

                               <p>Customer Reference: " & CustomerReference & "</p>

                               <p>Customer Contact: " & CustomerContact & "</p>
                               
                               <P>Error Message: " & ErrorMessage & "</p>"

            'Set the email subject and the to address
            Email.Subject = "DALRIVIO TMS Alert"
            Email.To.Add("servicedesk@support.example")

            'Set the email body with the text from above
            Email.Body = EmailBody

            'Set html to true as without this line of code the email will not display any of the html correctly - it will just display in plain text with the html tags in place
            Email.IsBodyHtml = True

            'Send the email
            SMTP.Send(Email)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
#End Region

#Region "API"

Partial Public Class ClsDALRIVIOUtilities

    ''' <summary>
    ''' Posts the dictionary as JSON to the licence server and returns the raw response text. All
    ''' three Endpoint branches resolve to LicenseServerUrl, and Method becomes the HTTP verb.
    ''' Network failures and error statuses, which HttpWebRequest raises as WebException, reach the
    ''' caller.
    ''' </summary>
    Public Function SendAPIRequest(ByVal Endpoint As String, ByVal Data As Dictionary(Of String, String), ByVal Method As String) As String

        Dim Result As String

        Dim URL As String
        Select Case Endpoint

            Case "AuthenticateTMSLicense"
                URL = My.Settings.LicenseServerUrl

            Case "SomethingElse"
                URL = My.Settings.LicenseServerUrl

            Case Else
                URL = My.Settings.LicenseServerUrl

        End Select

        ' This setting applies to the whole process and replaces any other enabled protocol
        ' versions for later connections.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

        Dim Body As String = JsonConvert.SerializeObject(Data, Formatting.Indented)

        Dim ByteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(Body)

        Dim Request = System.Net.WebRequest.Create(URL)

        ' ContentLength must be the UTF-8 byte count, not the character count, because non-ASCII
        ' characters take several bytes.
        Request.ContentLength = ByteArray.Length
        Request.ContentType = "application/json"
        Request.Method = Method

        ' The body is fully written before GetResponse sends the request and waits for the reply.
        Using Datastream = Request.GetRequestStream()
            Datastream.Write(ByteArray, 0, ByteArray.Length)
            Datastream.Close()

            Using Response = Request.GetResponse.GetResponseStream
                Using reader As New StreamReader(Response)
                    Result = reader.ReadToEnd()

                End Using
            End Using
        End Using

        Return Result

    End Function

End Class
#End Region

#Region "Documents"

Partial Public Class ClsDALRIVIOUtilities

    ''' <summary>
    ''' Gives the monthly folder name as a zero-padded four-digit year followed by a two-digit
    ''' month, so month 3 ends in "03".
    ''' </summary>
    Public Function GetAzureDocumentDirectoryName(ByVal DateBookingCreated As DateTime) As String

        Dim ShareDirectory As String = ""

        Try

            ShareDirectory = String.Format("{0:D4}{1:D2}", DateBookingCreated.Year, DateBookingCreated.Month)

            Return ShareDirectory


        Catch ex As Exception

            Return ShareDirectory

        End Try

    End Function

    ''' <summary>
    ''' Uploads a local file into a directory of an Azure file share under the same file name, with
    ''' AzureAccount passed to ShareClient as its connection string. Only the single named directory
    ''' level is created when missing. Create replaces any existing file of that name at the local
    ''' file's length.
    ''' </summary>
    Public Sub CopyFileToAzureFileshare(ByVal FileToUpload As String, AzureAccount As String, AzureShareName As String, ByVal AzureShareDirectory As String)

        Dim File As New FileInfo(FileToUpload)
        Dim FileName As String = File.Name

        Dim Share As New ShareClient(AzureAccount, AzureShareName)

        Dim DirectoryExists As Boolean = Share.GetDirectoryClient(AzureShareDirectory).Exists()

        If DirectoryExists = False Then
            Share.GetDirectoryClient(AzureShareDirectory).Create()
        End If

        Dim Directory As ShareDirectoryClient = Share.GetDirectoryClient(AzureShareDirectory)

        Dim CloudFile As ShareFileClient = Directory.GetFileClient(FileName)

        Try
            ' Copy file
            Using Stream As FileStream = File.OpenRead
                ' An Azure file has to be created at its full size first; the loop then fills that
                ' space range by range.
                CloudFile.Create(Stream.Length)
                Dim offset As Long = 0
                Dim reader = New BinaryReader(Stream)

                ' Each call sends at most 2,048,000 bytes. A 5,000,000-byte file goes up as ranges
                ' starting at 0, 2,048,000 and 4,096,000, and the last range holds 904,000 bytes.
                Dim chunkSize As Integer = 2048 * 1000
                While True

                    Dim buffer = reader.ReadBytes(chunkSize)

                    ' ReadBytes returns an empty array only at end of stream, and a shorter
                    ' non-empty array is the final chunk.
                    If buffer.Length = 0 Then Exit While
                    Dim ChunkStream = New MemoryStream()

                    ChunkStream.Write(buffer, 0, buffer.Length)

                    ' Rewinds after writing so UploadRange reads the chunk from its start.
                    ChunkStream.Position = 0
                    CloudFile.UploadRange(New HttpRange(offset, buffer.Length), ChunkStream)

                    offset += buffer.Length

                End While
                reader.Close()
            End Using
        Catch ex As Exception
            Throw (ex)
        End Try

    End Sub

    ''' <summary>
    ''' Decodes the Base64 CompanyLogo setting into an Image, returned typed as Object. The
    ''' MemoryStream is left open because an image from Image.FromStream needs its stream for its
    ''' whole lifetime. Invalid Base64 throws FormatException to the caller.
    ''' </summary>
    Public Function GetCompanyImage()

        Dim logo As String = My.Settings.CompanyLogo
        Dim binaryData = Convert.FromBase64String(logo)
        Dim ms As New MemoryStream(binaryData)

        Return Image.FromStream(ms)

    End Function

    ''' <summary>
    ''' Blanks the connection, company, user, technical contact, logo and developer settings in
    ''' memory. After this, data calls that use LiveConnectionString cannot open a connection.
    ''' </summary>
    Public Sub TerminateApp()

        My.Settings.LiveConnectionString = ""
        My.Settings.MyCompanyName = ""
        My.Settings.CompanyCreatedDate = ""
        My.Settings.FirstName = ""
        My.Settings.LastName = ""
        My.Settings.TechnicalContactFirstName = ""
        My.Settings.TechnicalContactLastName = ""
        My.Settings.TechnicalContactEmail = ""
        My.Settings.CompanyReferenceNumber = ""
        My.Settings.CompanyLogo = ""
        My.Settings.Developer = ""

    End Sub

    ''' <summary>
    ''' Downloads one file from the share directory into Documents\DALRIVIO TMS\Documents,
    ''' overwriting any local copy. That folder must already exist, because File.Create does not
    ''' create directories. As an Async Sub it cannot be awaited, so a rethrown exception surfaces
    ''' outside the caller's Try blocks.
    ''' </summary>
    Public Async Sub CopyFileFromAzureFileshare(ByVal FileToDownload As String, AzureAccount As String, AzureShareName As String, ByVal AzureShareDirectory As String)

        Dim DestinationDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & "DALRIVIO TMS\Documents\"

        Dim Share As ShareClient = New ShareClient(AzureAccount, AzureShareName)
        Dim Directory As ShareDirectoryClient = Share.GetDirectoryClient(AzureShareDirectory)

        Dim File As ShareFileClient = Directory.GetFileClient(FileToDownload)
        Dim DownloadFileInfo As ShareFileDownloadInfo
        Dim DownloadedFile As FileStream

        Dim ExceptionToThrow As System.Exception = Nothing

        Try
            DownloadFileInfo = Await File.DownloadAsync()
            DownloadedFile = IO.File.Create(DestinationDirectory & FileToDownload)
            Await DownloadFileInfo.Content.CopyToAsync(DownloadedFile)
            Await DownloadedFile.FlushAsync()

            DownloadedFile.Close()

        Catch ex As Exception
            ExceptionToThrow = ex
            Throw (ExceptionToThrow)
        End Try

    End Sub

End Class
#End Region
