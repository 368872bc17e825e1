' Gets a truck road distance and drive time between two postcodes from two HTTP services whose
' base URLs come from settings. RoadMilageBetweenPostcodes geocodes each postcode and joins
' latitude and longitude as "lat,long" text for DistanceLookup. Each JSON response is converted to
' XML, saved, reloaded and read by element path. A missing element makes .Value throw, and all
' errors reach the caller.
Imports Newtonsoft.Json
Imports System.IO
''' <summary>
''' Wraps the geocoding and truck routing lookups. Each call overwrites its XML file under
''' MyDocuments\DALRIVIO TMS\Distances.
''' </summary>
Public Class ClsLocations
    ''' <summary>
    ''' Reads length and duration from the first section's summary, since Element returns the first
    ''' match. The third array slot stays Nothing.
    ''' </summary>
    Public Function DistanceLookup(ByVal StartPoint As String, ByVal Destination As String) As String()
        Dim Route(2) As String
        Dim Distance As Decimal
        Dim Time As String

        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
        ' Origin and destination are appended as given, so they must already be valid query text
        ' such as "lat,long".
        Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create(My.Settings.HereRouterUrl & "?apiKey=YOUR_HERE_ROUTING_API_KEY&transportMode=truck&origin=" & StartPoint & "&destination=" & Destination & "&return=summary")

        Dim response As System.Net.HttpWebResponse = request.GetResponse()

        Dim sr As System.IO.StreamReader = New System.IO.StreamReader(response.GetResponseStream())

        Dim strjson As String = sr.ReadToEnd()

        Dim JsonXml As System.Xml.XmlDocument = JsonConvert.DeserializeXmlNode(strjson)

        If Not System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Distances") Then
            System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Distances")
        End If

        Dim FileName As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Distances\Distance.xml"

        JsonXml.Save(FileName)

        Dim XMLDoc As System.Xml.Linq.XDocument = System.Xml.Linq.XDocument.Load(FileName)

        Dim rootXML As System.Xml.Linq.XElement = XMLDoc.Root

        Dim DistanceXML As String = rootXML.Element("sections").Element("summary").Element("length").Value

        Dim TimeXML As String = rootXML.Element("sections").Element("summary").Element("duration").Value


        ' A length of 16093 times 0.00062137 is about 9.9997, which the "000.0" format below
        ' renders as "010.0".
        Distance = CDec(DistanceXML) * 0.00062137
        Time = GetTimeFromSeconds(TimeXML)

        Route(0) = Distance.ToString("000.0")
        Route(1) = Time

        Return Route

    End Function

    ''' <summary>
    ''' Returns the first result's navigation latitude at index 0 and longitude at index 1, both as
    ''' text; the variable holding the longitude is named XMLDistance.
    ''' </summary>
    Public Function GeocodeFromPostcodeLookup(ByVal PostCode As String) As String()

        Dim Geocode(2) As String
        Dim XMLGeocode As String
        Dim XMLDistance As String
        Try
            System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
            Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create(My.Settings.HereGeocoderUrl & "?apiKey=YOUR_HERE_GEOCODING_API_KEY&searchtext=" & PostCode)

            Dim response As System.Net.HttpWebResponse = request.GetResponse()

            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(response.GetResponseStream())

            Dim strjson As String = sr.ReadToEnd()

            Dim JsonXml As System.Xml.XmlDocument = JsonConvert.DeserializeXmlNode(strjson)

            If Not System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Distances") Then
                System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Distances")
            End If

            Dim FileName As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Distances\GeoCodeLookup.xml"

            JsonXml.Save(FileName)

            Dim XMLDoc As System.Xml.Linq.XDocument = System.Xml.Linq.XDocument.Load(FileName)

            Dim rootXML As System.Xml.Linq.XElement = XMLDoc.Root

            XMLGeocode = rootXML.Element("View").Element("Result").Element("Location").Element("NavigationPosition").Element("Latitude").Value
            XMLDistance = rootXML.Element("View").Element("Result").Element("Location").Element("NavigationPosition").Element("Longitude").Value

            Geocode(0) = XMLGeocode
            Geocode(1) = XMLDistance

            Return Geocode

        Catch ex As Exception
            Throw (ex)
        End Try
    End Function

    Public Function RoadMilageBetweenPostcodes(ByVal PostCodeFrom As String, ByVal PostcodeTo As String) As String()
        Try
            Dim GeoCodeFrom As String()
            Dim GeocodeTo As String()
            Dim StartLocations As String
            Dim DestinationLocations As String
            Dim Route As String()

            ' Spaces are stripped first, so "AB1 2CD" is sent as "AB12CD"; each lookup overwrites
            ' the same XML file.
            GeoCodeFrom = GeocodeFromPostcodeLookup(Replace(PostCodeFrom, " ", ""))
            GeocodeTo = GeocodeFromPostcodeLookup(Replace(PostcodeTo, " ", ""))

            StartLocations = GeoCodeFrom(0) & "," & GeoCodeFrom(1)
            DestinationLocations = GeocodeTo(0) & "," & GeocodeTo(1)

            Route = DistanceLookup(StartLocations, DestinationLocations)

            Return Route

        Catch ex As Exception
            Throw (ex)
        End Try

    End Function


    ''' <summary>
    ''' The duration text is converted implicitly to Integer, so non-numeric text throws. For
    ''' example, 5400 seconds becomes "01:30".
    ''' </summary>
    Private Function GetTimeFromSeconds(ByVal Seconds As Integer) As String
        Dim Duration As TimeSpan = TimeSpan.FromSeconds(Seconds)
        Dim Hours As String = Duration.Hours.ToString("00")
        Dim Minutes As String = Duration.Minutes.ToString("00")
        Dim resultString As String = Hours & ":" & Minutes

        Return resultString
    End Function

End Class
