' Stands in for the HERE geocoder (6.2 geocode.json) and the HERE truck router (v8 routes) that
' ClsLocations calls. A geocoder can't be rebuilt: this one derives a position inside Great Britain from
' the postcode's text - the centre of its postcode area (the letters, e.g. "DN" Doncaster) moved by a
' small amount worked out from the rest of the postcode, so the same postcode always gets the same
' position. The router answers the great-circle distance between the two positions it is given and a
' driving time at a lorry's average speed. Both answer only the JSON fields ClsLocations reads.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks
Imports Microsoft.AspNetCore.Http

Public Module Here

    ''' <summary>Average speed of a lorry on the road, used for the driving time (72 km/h).</summary>
    Private Const TruckMetresPerSecond As Double = 20.0

    Private Const EarthRadiusMetres As Double = 6371000.0

    ' Approximate centre (latitude, longitude) of each postcode area of Great Britain.
    Private ReadOnly Areas As New Dictionary(Of String, Double()) From {
        {"AB", {57.15, -2.11}}, {"AL", {51.75, -0.34}}, {"B", {52.48, -1.9}}, {"BA", {51.38, -2.36}},
        {"BB", {53.75, -2.48}}, {"BD", {53.79, -1.75}}, {"BH", {50.72, -1.88}}, {"BL", {53.58, -2.43}},
        {"BN", {50.83, -0.14}}, {"BR", {51.4, 0.02}}, {"BS", {51.45, -2.59}}, {"CA", {54.89, -2.93}},
        {"CB", {52.21, 0.12}}, {"CF", {51.48, -3.18}}, {"CH", {53.19, -2.89}}, {"CM", {51.74, 0.47}},
        {"CO", {51.89, 0.9}}, {"CR", {51.37, -0.1}}, {"CT", {51.28, 1.08}}, {"CV", {52.41, -1.51}},
        {"CW", {53.1, -2.44}}, {"DA", {51.45, 0.22}}, {"DD", {56.46, -2.97}}, {"DE", {52.92, -1.48}},
        {"DG", {55.07, -3.61}}, {"DH", {54.78, -1.58}}, {"DL", {54.52, -1.55}}, {"DN", {53.52, -1.13}},
        {"DT", {50.71, -2.44}}, {"DY", {52.51, -2.09}}, {"E", {51.54, -0.03}}, {"EC", {51.52, -0.09}},
        {"EH", {55.95, -3.19}}, {"EN", {51.65, -0.08}}, {"EX", {50.72, -3.53}}, {"FK", {56.0, -3.78}},
        {"FY", {53.82, -3.05}}, {"G", {55.86, -4.25}}, {"GL", {51.86, -2.24}}, {"GU", {51.24, -0.57}},
        {"HA", {51.58, -0.34}}, {"HD", {53.65, -1.78}}, {"HG", {53.99, -1.54}}, {"HP", {51.75, -0.47}},
        {"HR", {52.06, -2.72}}, {"HS", {58.21, -6.39}}, {"HU", {53.74, -0.33}}, {"HX", {53.72, -1.86}},
        {"IG", {51.56, 0.07}}, {"IP", {52.06, 1.15}}, {"IV", {57.48, -4.22}}, {"KA", {55.61, -4.5}},
        {"KT", {51.41, -0.3}}, {"KW", {58.98, -2.96}}, {"KY", {56.11, -3.16}}, {"L", {53.41, -2.98}},
        {"LA", {54.05, -2.8}}, {"LD", {52.24, -3.38}}, {"LE", {52.64, -1.13}}, {"LL", {53.32, -3.83}},
        {"LN", {53.23, -0.54}}, {"LS", {53.8, -1.55}}, {"LU", {51.88, -0.42}}, {"M", {53.48, -2.24}},
        {"ME", {51.39, 0.5}}, {"MK", {52.04, -0.76}}, {"ML", {55.79, -3.99}}, {"N", {51.57, -0.11}},
        {"NE", {54.97, -1.61}}, {"NG", {52.95, -1.15}}, {"NN", {52.24, -0.9}}, {"NP", {51.59, -3.0}},
        {"NR", {52.63, 1.3}}, {"NW", {51.55, -0.18}}, {"OL", {53.54, -2.12}}, {"OX", {51.75, -1.26}},
        {"PA", {55.85, -4.42}}, {"PE", {52.57, -0.24}}, {"PH", {56.4, -3.43}}, {"PL", {50.38, -4.14}},
        {"PO", {50.82, -1.09}}, {"PR", {53.76, -2.7}}, {"RG", {51.45, -0.97}}, {"RH", {51.24, -0.17}},
        {"RM", {51.58, 0.18}}, {"S", {53.38, -1.47}}, {"SA", {51.62, -3.94}}, {"SE", {51.47, -0.05}},
        {"SG", {51.9, -0.2}}, {"SK", {53.41, -2.15}}, {"SL", {51.51, -0.59}}, {"SM", {51.36, -0.19}},
        {"SN", {51.56, -1.78}}, {"SO", {50.91, -1.4}}, {"SP", {51.07, -1.79}}, {"SR", {54.91, -1.38}},
        {"SS", {51.54, 0.71}}, {"ST", {53.0, -2.18}}, {"SW", {51.46, -0.17}}, {"SY", {52.71, -2.75}},
        {"TA", {51.02, -3.1}}, {"TD", {55.62, -2.81}}, {"TF", {52.68, -2.45}}, {"TN", {51.2, 0.27}},
        {"TQ", {50.46, -3.53}}, {"TR", {50.26, -5.05}}, {"TS", {54.57, -1.23}}, {"TW", {51.45, -0.34}},
        {"UB", {51.53, -0.43}}, {"W", {51.51, -0.2}}, {"WA", {53.39, -2.59}}, {"WC", {51.52, -0.12}},
        {"WD", {51.66, -0.4}}, {"WF", {53.68, -1.5}}, {"WN", {53.55, -2.63}}, {"WR", {52.19, -2.22}},
        {"WS", {52.59, -1.98}}, {"WV", {52.59, -2.13}}, {"YO", {53.96, -1.08}}, {"ZE", {60.15, -1.15}}}

    ' A full postcode (spaces removed by the caller): area letters, district, sector digit, unit letters.
    Private ReadOnly PostcodePattern As New Regex("^([A-Z]{1,2})([0-9][0-9A-Z]?)([0-9][A-Z]{2})$")

    ''' <summary>
    ''' The position of a postcode, or Nothing when the text is no postcode of Great Britain.
    ''' </summary>
    Public Function PositionOf(postcode As String) As Double()
        Dim text = If(postcode, "").Replace(" ", "").ToUpperInvariant()
        Dim m = PostcodePattern.Match(text)
        If Not m.Success OrElse Not Areas.ContainsKey(m.Groups(1).Value) Then Return Nothing
        Dim centre = Areas(m.Groups(1).Value)
        ' A stable number from the district and the inward code (FNV-1a), giving an offset of up to
        ' about 9 km north/south and east/west of the area's centre.
        Dim hash As UInteger = 2166136261UI
        For Each c In m.Groups(2).Value & m.Groups(3).Value
            hash = CUInt((CULng(hash Xor CUInt(AscW(c))) * 16777619UL) And &HFFFFFFFFUL)
        Next
        Dim north = ((hash And &HFFFFUI) / 65535.0 - 0.5) * 0.16
        Dim east = ((hash >> 16) / 65535.0 - 0.5) * 0.26
        Return {Math.Round(centre(0) + north, 5), Math.Round(centre(1) + east, 5)}
    End Function

    ''' <summary>Great-circle distance in metres (haversine).</summary>
    Public Function DistanceMetres(lat1 As Double, lng1 As Double, lat2 As Double, lng2 As Double) As Double
        Dim rad = Math.PI / 180
        Dim dLat = (lat2 - lat1) * rad
        Dim dLng = (lng2 - lng1) * rad
        Dim a = Math.Sin(dLat / 2) ^ 2 + Math.Cos(lat1 * rad) * Math.Cos(lat2 * rad) * Math.Sin(dLng / 2) ^ 2
        Return 2 * EarthRadiusMetres * Math.Asin(Math.Min(1.0, Math.Sqrt(a)))
    End Function

    ''' <summary>GET /6.2/geocode.json?apiKey=...&amp;searchtext=POSTCODE</summary>
    Public Async Function Geocode(context As HttpContext) As Task
        If context.Request.Path.Value <> "/6.2/geocode.json" Then
            context.Response.StatusCode = 404
            Return
        End If
        If String.IsNullOrEmpty(context.Request.Query("apiKey")) Then
            Await WriteJson(context, 401, New With {.error = "Unauthorized", .error_description = "apiKey missing"})
            Return
        End If
        Dim searchText As String = context.Request.Query("searchtext")
        Dim position = PositionOf(searchText)
        ' The geocoder answers an empty View when nothing matches.
        Dim views As New List(Of Object)
        If position IsNot Nothing Then
            Dim point = New With {.Latitude = position(0), .Longitude = position(1)}
            views.Add(New With {
                .Result = {New With {
                    .MatchLevel = "postalCode",
                    .Location = New With {
                        .DisplayPosition = point,
                        .NavigationPosition = {point},
                        .Address = New With {.Country = "GBR", .PostalCode = searchText.ToUpperInvariant()}}}}})
        End If
        Await WriteJson(context, 200, New With {.Response = New With {.View = views}})
    End Function

    ''' <summary>GET /v8/routes?apiKey=...&amp;transportMode=truck&amp;origin=lat,lng&amp;destination=lat,lng&amp;return=summary</summary>
    Public Async Function Route(context As HttpContext) As Task
        If context.Request.Path.Value <> "/v8/routes" Then
            context.Response.StatusCode = 404
            Return
        End If
        If String.IsNullOrEmpty(context.Request.Query("apiKey")) Then
            Await WriteJson(context, 401, New With {.error = "Unauthorized", .error_description = "apiKey missing"})
            Return
        End If
        Dim origin = ParsePoint(context.Request.Query("origin"))
        Dim destination = ParsePoint(context.Request.Query("destination"))
        If origin Is Nothing OrElse destination Is Nothing Then
            Await WriteJson(context, 400, New With {.title = "Malformed request", .status = 400,
                            .cause = "origin and destination must be given as lat,lng"})
            Return
        End If
        Dim length = CLng(Math.Round(DistanceMetres(origin(0), origin(1), destination(0), destination(1))))
        Dim duration = CLng(Math.Round(length / TruckMetresPerSecond))
        Dim section = New With {
            .type = "vehicle",
            .departure = New With {.place = New With {.type = "place", .location = New With {.lat = origin(0), .lng = origin(1)}}},
            .arrival = New With {.place = New With {.type = "place", .location = New With {.lat = destination(0), .lng = destination(1)}}},
            .summary = New With {.duration = duration, .length = length, .baseDuration = duration},
            .transport = New With {.mode = If(CStr(context.Request.Query("transportMode")), "truck")}}
        Await WriteJson(context, 200, New With {.routes = {New With {.sections = {section}}}})
    End Function

    Private Function ParsePoint(text As String) As Double()
        If String.IsNullOrEmpty(text) Then Return Nothing
        Dim parts = text.Split(","c)
        If parts.Length <> 2 Then Return Nothing
        Dim lat, lng As Double
        If Not Double.TryParse(parts(0), NumberStyles.Float, CultureInfo.InvariantCulture, lat) OrElse
           Not Double.TryParse(parts(1), NumberStyles.Float, CultureInfo.InvariantCulture, lng) OrElse
           Math.Abs(lat) > 90 OrElse Math.Abs(lng) > 180 Then Return Nothing
        Return {lat, lng}
    End Function

End Module
