' The outside services through the program's own classes, against the stand-ins of stubs/Services
' (bash stubs/up starts them): the licence refusal, the HERE geocoder and router, the Azure Files share
' and the SMTP mail sink.
Imports System.IO
Imports System.Threading
Imports System.Xml.Linq

''' <summary>Where the stand-ins of stubs/Services listen, and the settings that point the program at them.</summary>
Public Module StandIns

    Public Const LicenseServerUrl As String = "http://127.0.0.1:10001/tms-authenticate-license"
    Public Const HereGeocoderUrl As String = "http://127.0.0.1:10002/6.2/geocode.json"
    Public Const HereRouterUrl As String = "http://127.0.0.1:10003/v8/routes"
    Public Const VehicleEnquiryUrl As String = "http://127.0.0.1:10005/vehicle-enquiry/v1/vehicles"
    Public Const MotTestsUrl As String = "http://127.0.0.1:10006/trade/vehicles/mot-tests"
    Public Const AnnualTestsUrl As String = "http://127.0.0.1:10006/trade/vehicles/annual-tests"
    Public Const SmtpHost As String = "127.0.0.1"

    ''' <summary>The folder the mail sink stores each message in.</summary>
    Public Function MailFolder() As String
        Return If(Environment.GetEnvironmentVariable("BELTARA_MAIL"), "/tmp/beltara/mail")
    End Function

    ''' <summary>Points every outside address of the program at the stand-ins (the share's connection
    ''' string already does by default).</summary>
    Public Sub UseStandIns()
        With Global.BELTARA.My.Settings
            .LicenseServerUrl = LicenseServerUrl
            .HereGeocoderUrl = HereGeocoderUrl
            .HereRouterUrl = HereRouterUrl
            .VehicleEnquiryUrl = VehicleEnquiryUrl
            .MotTestsUrl = MotTestsUrl
            .AnnualTestsUrl = AnnualTestsUrl
            .SmtpHost = SmtpHost
        End With
    End Sub

End Module

Public Class ServicesTests

    Private ReadOnly Utils As New ClsDALRIVIOUtilities

    <SetUp>
    Public Sub PointAtStandIns()
        UseStandIns()
    End Sub

    <Test>
    Public Sub LicenceServerRefusesWithStateZeroAndAMessage()
        Dim reply = Utils.SendAPIRequest("AuthenticateTMSLicense",
                                         New Dictionary(Of String, String) From {{"EmailAddress", "jo.bloggs@haulier.example"}, {"Version", "1.0.0.0"}},
                                         "POST")
        ' Read as FLogin.Login reads it.
        Dim root = XDocument.Parse(reply).Root
        Dim ns As XNamespace = root.Name.Namespace
        Assert.AreEqual(0, CInt(root.Element(ns + "State").Value))
        StringAssert.Contains("jo.bloggs@haulier.example", root.Element(ns + "Message").Value)
    End Sub

    <Test>
    Public Sub TwoPostcodesAreGeocodedInBritainAndTheirDistanceWorkedOut()
        Dim locations As New ClsLocations
        Dim from = locations.GeocodeFromPostcodeLookup("DN418DD")
        Dim [to] = locations.GeocodeFromPostcodeLookup("LS14AP")
        For Each position In {from, [to]}
            Dim lat = Double.Parse(position(0), Globalization.CultureInfo.InvariantCulture)
            Dim lng = Double.Parse(position(1), Globalization.CultureInfo.InvariantCulture)
            Assert.That(lat, Iz.InRange(49.8, 61.0), "latitude inside Great Britain")
            Assert.That(lng, Iz.InRange(-8.7, 1.8), "longitude inside Great Britain")
        Next
        Assert.AreEqual(from, locations.GeocodeFromPostcodeLookup("DN418DD"), "the same postcode, the same position")

        Dim route = locations.RoadMilageBetweenPostcodes("DN41 8DD", "LS1 4AP")
        Assert.AreEqual(locations.DistanceLookup(from(0) & "," & from(1), [to](0) & "," & [to](1)), route)
        StringAssert.IsMatch("^\d{3,}\.\d$", route(0))
        StringAssert.IsMatch("^\d\d:\d\d$", route(1))
        Assert.That(Double.Parse(route(0), Globalization.CultureInfo.InvariantCulture), Iz.InRange(1.0, 100.0))

        ' London to Manchester, great circle: about 163 miles, about 3 h 38 min at a lorry's 72 km/h.
        Dim londonManchester = locations.DistanceLookup("51.5074,-0.1278", "53.4808,-2.2426")
        Assert.That(Double.Parse(londonManchester(0), Globalization.CultureInfo.InvariantCulture), Iz.InRange(160.0, 166.0))
        StringAssert.StartsWith("03:", londonManchester(1))
    End Sub

    <Test>
    Public Sub FileUploadedToTheShareComesBackTheSame()
        Dim name = "upload-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".bin"
        Dim data(2500000 - 1) As Byte  ' more than one 2,048,000-byte range
        Call New Random(7).NextBytes(data)
        Dim source = Path.Combine(Path.GetTempPath(), name)
        File.WriteAllBytes(source, data)
        Dim directory = Utils.GetAzureDocumentDirectoryName(Date.Today)
        With Global.BELTARA.My.Settings
            Utils.CopyFileToAzureFileshare(source, .AzureStorageAccount, .AzureShareName, directory)

            ' The download lands in the Documents folder FParent makes at start.
            Dim documents = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "DALRIVIO TMS", "Documents")
            IO.Directory.CreateDirectory(documents)
            Dim target = Path.Combine(documents, name)
            File.WriteAllBytes(target, New Byte(data.Length + 999) {}) ' an older, longer file of that name
            ' CopyFileFromAzureFileshare is an Async Sub: the watcher tells when it ends and catches what it throws.
            Dim watcher As New AsyncSubWatcher
            Dim previous = SynchronizationContext.Current
            SynchronizationContext.SetSynchronizationContext(watcher)
            Try
                Utils.CopyFileFromAzureFileshare(name, .AzureStorageAccount, .AzureShareName, directory)
            Finally
                SynchronizationContext.SetSynchronizationContext(previous)
            End Try
            Assert.IsTrue(watcher.Done.Wait(TimeSpan.FromSeconds(60)), "the download did not end")
            Thread.Sleep(200)
            If watcher.Failure IsNot Nothing Then Assert.Fail("the download failed: " & watcher.Failure.ToString())
            Assert.AreEqual(data, File.ReadAllBytes(target))
            File.Delete(target)
        End With
        File.Delete(source)
    End Sub

    <Test>
    Public Sub ErrorEmailReachesTheMailSink()
        Dim marker = "Test alert " & Guid.NewGuid().ToString("N")
        Dim started = Date.UtcNow.AddSeconds(-1)
        Dim shown = MessageBoxCloser.Run(Sub() Utils.SendErrorEmail(marker, "shipment.xml", "REF-77", "Jo Bloggs", "Timeout expired"))
        Assert.IsNull(shown, "SendErrorEmail showed its failure message")

        Dim message As String = Nothing
        For Each file In IO.Directory.GetFiles(MailFolder(), "*.eml")
            If IO.File.GetLastWriteTimeUtc(file) < started Then Continue For
            Dim text = IO.File.ReadAllText(file)
            If text.Contains(marker) Then message = text
        Next
        Assert.IsNotNull(message, "no message in " & MailFolder() & " holds the alert")
        StringAssert.Contains("Subject: DALRIVIO TMS Alert", message)
        StringAssert.Contains("X-Envelope-To: <servicedesk@support.example>", message)
        StringAssert.Contains("X-Authenticated-User: servicedesk@support.example", message)
        StringAssert.Contains("Customer Reference: REF-77", message)
    End Sub

    ''' <summary>
    ''' A synchronization context for an Async Sub: it runs what the method posts on the thread pool,
    ''' keeps what it throws (which would otherwise end the process) and says when the method has ended.
    ''' </summary>
    Private Class AsyncSubWatcher
        Inherits SynchronizationContext

        Public ReadOnly Done As New ManualResetEventSlim()
        Public Failure As Exception

        Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
            ThreadPool.QueueUserWorkItem(
                Sub()
                    SynchronizationContext.SetSynchronizationContext(Me)
                    Try
                        d(state)
                    Catch ex As Exception
                        Failure = ex
                        Done.Set()
                    End Try
                End Sub)
        End Sub

        Public Overrides Sub OperationCompleted()
            Done.Set()
        End Sub
    End Class

End Class

''' <summary>
''' Runs code that may open a message box (MsgBox) and closes any that opens, so that a test never hangs
''' on one; Run returns the text of the first box, or Nothing when none opened.
''' </summary>
Public Module MessageBoxCloser

    Public Function Run(action As Action) As String
        Dim shown As String = Nothing
        Using timer As New System.Windows.Forms.Timer With {.Interval = 300}
            AddHandler timer.Tick,
                Sub()
                    For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If form.Modal Then
                            If shown Is Nothing Then shown = TextOf(form)
                            form.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            action()
            timer.Stop()
        End Using
        Return shown
    End Function

    ''' <summary>The caption, and the message where mono's message box keeps it (msgbox_text).</summary>
    Private Function TextOf(form As Form) As String
        Dim field = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim message = If(field Is Nothing, Nothing, TryCast(field.GetValue(form), String))
        Return form.Text & If(message Is Nothing, "", ": " & message)
    End Function

End Module
