' Stands in for the DVLA Vehicle Enquiry Service (POST /vehicle-enquiry/v1/vehicles, FVehicle.VESRequest)
' and the DVSA MOT history trade API (GET /trade/vehicles/mot-tests?registration=, FVehicle.DVLALookup;
' GET /trade/vehicles/annual-tests?registrations=, FVehicle.DVSALookup). It answers from the vehicle
' records a run or test gives it: a JSON array in the file named by BELTARA_VEHICLES (default
' /tmp/beltara/vehicles.json), read again on every request, each record like
'   {"registrationNumber": "AB12CDE", "make": "DAF", "model": "XF 480", "colour": "WHITE",
'    "fuelType": "DIESEL", "yearOfManufacture": 2019}
' Registrations compare without spaces and case. Any other registration gets the service's 404 answer.
' Each service answers the fields FVehicle reads, under that service's own names.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text.Json
Imports System.Threading.Tasks
Imports Microsoft.AspNetCore.Http

Public Module Vehicles

    Private Function RecordsFile() As String
        Return Setting("BELTARA_VEHICLES", "/tmp/beltara/vehicles.json")
    End Function

    Private Function Normalise(registration As String) As String
        Return If(registration, "").Replace(" ", "").Trim().ToUpperInvariant()
    End Function

    ''' <summary>The record for a registration, or Nothing.</summary>
    Private Function FindRecord(registration As String) As Dictionary(Of String, JsonElement)
        Dim wanted = Normalise(registration)
        If wanted = "" OrElse Not File.Exists(RecordsFile()) Then Return Nothing
        Using doc = JsonDocument.Parse(File.ReadAllText(RecordsFile()))
            For Each item In doc.RootElement.EnumerateArray()
                Dim reg As JsonElement
                If item.TryGetProperty("registrationNumber", reg) AndAlso Normalise(reg.GetString()) = wanted Then
                    Dim record As New Dictionary(Of String, JsonElement)
                    For Each p In item.EnumerateObject()
                        record(p.Name) = p.Value.Clone()
                    Next
                    Return record
                End If
            Next
        End Using
        Return Nothing
    End Function

    ''' <summary>Copies the record's field named from, if it has one, into answer under the name to.</summary>
    Private Sub CopyField(record As Dictionary(Of String, JsonElement), answer As Dictionary(Of String, Object), from As String, [to] As String)
        If record.ContainsKey(from) Then answer([to]) = record(from)
    End Sub

    ''' <summary>POST /vehicle-enquiry/v1/vehicles with {"registrationNumber": "..."} and an x-api-key header.</summary>
    Public Async Function Enquiry(context As HttpContext) As Task
        If context.Request.Path.Value <> "/vehicle-enquiry/v1/vehicles" Then
            context.Response.StatusCode = 404
            Return
        End If
        If context.Request.Method <> "POST" Then
            context.Response.StatusCode = 405
            Return
        End If
        If String.IsNullOrEmpty(context.Request.Headers("x-api-key")) Then
            Await WriteJson(context, 403, New With {.message = "Forbidden"})
            Return
        End If
        Dim registration As String = Nothing
        Try
            Using doc = JsonDocument.Parse(Await ReadBody(context))
                Dim value As JsonElement
                If doc.RootElement.TryGetProperty("registrationNumber", value) Then registration = value.GetString()
            End Using
        Catch ex As JsonException
        End Try
        If String.IsNullOrWhiteSpace(registration) Then
            Await WriteJson(context, 400, New With {.errors = {New With {.status = "400", .code = "105", .title = "Bad Request",
                            .detail = "Invalid format for field - vehicle registration number"}}})
            Return
        End If
        Dim record = FindRecord(registration)
        If record Is Nothing Then
            Await WriteJson(context, 404, New With {.errors = {New With {.status = "404", .code = "404", .title = "Vehicle Not Found",
                            .detail = "Record for vehicle not found"}}})
            Return
        End If
        Dim answer As New Dictionary(Of String, Object) From {{"registrationNumber", Normalise(registration)}}
        CopyField(record, answer, "make", "make")
        CopyField(record, answer, "colour", "colour")
        CopyField(record, answer, "fuelType", "fuelType")
        CopyField(record, answer, "yearOfManufacture", "yearOfManufacture")
        Await WriteJson(context, 200, answer)
    End Function

    ''' <summary>
    ''' GET /trade/vehicles/mot-tests?registration=REG (FVehicle writes "mot-tests\?registration", which
    ''' the URI class turns into "mot-tests/?registration") and GET /trade/vehicles/annual-tests?registrations=REG,
    ''' each with an x-api-key header. Both answer a JSON array with one vehicle.
    ''' </summary>
    Public Async Function MotService(context As HttpContext) As Task
        Dim path = context.Request.Path.Value.TrimEnd("/"c)
        Dim registration As String
        Dim annual As Boolean
        Select Case path
            Case "/trade/vehicles/mot-tests"
                registration = context.Request.Query("registration")
            Case "/trade/vehicles/annual-tests"
                registration = context.Request.Query("registrations")
                annual = True
            Case Else
                context.Response.StatusCode = 404
                Return
        End Select
        If context.Request.Method <> "GET" Then
            context.Response.StatusCode = 405
            Return
        End If
        If String.IsNullOrEmpty(context.Request.Headers("x-api-key")) Then
            Await WriteJson(context, 403, New With {.message = "Forbidden"})
            Return
        End If
        Dim record = FindRecord(registration)
        If record Is Nothing Then
            Await WriteJson(context, 404, New With {.httpStatus = "404",
                            .errorMessage = If(annual, "No annual tests found with vehicle registration : ", "No MOT Tests found with vehicle registration : ") & Normalise(registration)})
            Return
        End If
        Dim answer As New Dictionary(Of String, Object) From {{"registration", Normalise(registration)}}
        CopyField(record, answer, "make", "make")
        CopyField(record, answer, "model", "model")
        If Not annual Then
            CopyField(record, answer, "yearOfManufacture", "manufactureYear")
            CopyField(record, answer, "colour", "primaryColour")
            CopyField(record, answer, "fuelType", "fuelType")
        End If
        Await WriteJson(context, 200, {answer})
    End Function

End Module
