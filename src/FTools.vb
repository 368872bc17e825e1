' A maintenance form that lists events for a chosen date range, checks postcodes and looks up
' coordinates, distances and travel times, and prints the event grid. On load it fills the
' event-type lookup and the period combo, and the period choice drives the From and To pickers
' that GetEventList sends to the database as a name/value parameter table. The geocode button must
' succeed before the coordinate distance button is enabled, and ResetTextFields disables that
' button again at the start of every postcode lookup. FTP, SFTP and web-service helpers each open
' their own connection per call and share only the readonly connection fields.
Imports System.Text
Imports System.Web 'FOR URL COMMMAND ENCODING
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports Rebex.Net
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
''' <summary>
''' Form class whose event list, postcode tools and print preview all work through the controls on
''' the form rather than through shared fields, apart from the FTP settings below.
''' </summary>
Public Class FTools

    ''' <summary>
    ''' Connection settings read by every FTP helper. Each helper connects, logs in and changes to
    ''' RemoteFTPDirectory on its own, so these values must stay valid for the lifetime of the form.
    ''' </summary>
    ReadOnly FTPServer As String = "203.0.113.10"
    ReadOnly FTPUser As String = "ediuser@ftp.example"
    ReadOnly FTPPassword As String = My.Settings.FtpPassword
    ReadOnly RemoteFTPDirectory As String = "/incoming"
    ''' <summary>
    ''' Download folder under the user's Documents, ending in a backslash so a file name can be
    ''' appended directly.
    ''' </summary>
    ReadOnly LocalFTPDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DALRIVIO\XMLDownloads\"


    ''' <summary>
    ''' The event-type lookup is filled before any list is requested, because GetEventList reads its
    ''' EditValue and selected key.
    ''' </summary>
    Private Sub FTools_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        Me.TopPanel.BackColor = My.Settings.TopPanelColor

        GetEventTypesList()

        cboPeriod.Items.Add("TODAY (" + Format(Today, "dddd") + ")")
        cboPeriod.Items.Add("TODAY & FORWARDS")
        cboPeriod.Items.Add("THIS WEEK")
        cboPeriod.Items.Add("LAST WEEK")
        cboPeriod.Items.Add("NEXT WEEK")
        cboPeriod.Items.Add("THIS MONTH")
        cboPeriod.Items.Add("LAST MONTH")
        cboPeriod.Items.Add("LAST WEEK & THIS WEEK")
        cboPeriod.Items.Add("THIS WEEK & NEXT WEEK")
        cboPeriod.Items.Add("CUSTOM")
        ' UpdateDateRange works from SelectedIndex, not Text, so the pickers get the TODAY range
        ' only if setting Text has selected the first item.
        cboPeriod.Text = "TODAY (" + Format(Today, "dddd") + ")"
        UpdateDateRange()
        ' Same normalisation as at the end of UpdateDateRange: From starts at midnight and To ends
        ' at 23:59:59 of its day, so the whole last day is included.
        DtFromDate.Value = DtFromDate.Value.Date
        DtToDate.Value = DtToDate.Value.Date.AddDays(1).AddSeconds(-1)

    End Sub

    ''' <summary>
    ''' Maps the combo index to a From/To pair and locks the pickers for fixed periods. Weekday with
    ''' Sunday as first day gives 1 to 7, so 1 - Weekday is the day offset back to this week's
    ''' Sunday. For example, on a Wednesday Weekday is 4 and the offset is -3.
    ''' </summary>
    Private Sub UpdateDateRange()
        Dim intDayOfWeek As Integer
        Dim intDaysInMonth As Integer
        Dim intMonth As Integer
        Dim intYear As Integer

        If cboPeriod.SelectedIndex = 0 Then
            DtFromDate.Value = Today
            DtToDate.Value = Today

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        End If


        ' TODAY & FORWARDS: From is today and To is this week's Sunday plus 62 days. On a
        ' Wednesday that is today plus 59 days.
        If cboPeriod.SelectedIndex = 1 Then
            intDayOfWeek = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = Today
            DtToDate.Value = DateAdd(DateInterval.Day, intDayOfWeek + 62, Today)

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        End If

        ' THIS WEEK runs from Sunday (offset) to Saturday (offset + 6).
        If cboPeriod.SelectedIndex = 2 Then
            intDayOfWeek = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, intDayOfWeek, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, intDayOfWeek + 6, Today)

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        End If


        ' LAST WEEK is the Sunday to Saturday seven days earlier, ending the day before this
        ' week's Sunday.
        If cboPeriod.SelectedIndex = 3 Then
            intDayOfWeek = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, intDayOfWeek - 7, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, intDayOfWeek - 1, Today)

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        End If

        ' NEXT WEEK: offset + 7 to offset + 13 gives the following Sunday to Saturday.
        If cboPeriod.SelectedIndex = 4 Then
            intDayOfWeek = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, intDayOfWeek + 7, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, intDayOfWeek + 13, Today)

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        End If

        If cboPeriod.SelectedIndex = 5 Then
            intMonth = Month(Today)
            intDaysInMonth = Date.DaysInMonth(Year(Today), Month(Today))
            ' The dates are built from their parts, so they do not depend on the culture's date format.
            DtFromDate.Value = New Date(Year(Today), intMonth, 1)
            DtToDate.Value = New Date(Year(Today), intMonth, intDaysInMonth)

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        End If

        ' LAST MONTH: in January the month is moved to 13 of the previous year, so intMonth - 1
        ' becomes December of last year rather than month 0.
        If cboPeriod.SelectedIndex = 6 Then
            intMonth = Month(Today)
            intYear = Year(Today)
            If intMonth = 1 Then
                intMonth = 13
                intYear = Year(Today) - 1
            End If
            ' December always has 31 days, so the day count is correct in the January case as
            ' well.
            intDaysInMonth = Date.DaysInMonth(Year(Today), intMonth - 1)

            DtFromDate.Value = New Date(intYear, intMonth - 1, 1)
            DtToDate.Value = New Date(intYear, intMonth - 1, intDaysInMonth)

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        End If

        ' LAST WEEK & THIS WEEK: a 14-day span from the previous Sunday to this Saturday.
        If cboPeriod.SelectedIndex = 7 Then
            intDayOfWeek = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, intDayOfWeek - 7, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, intDayOfWeek + 6, Today)

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        End If

        ' THIS WEEK & NEXT WEEK: from this Sunday through the Saturday 13 days later.
        If cboPeriod.SelectedIndex = 8 Then
            intDayOfWeek = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, intDayOfWeek, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, intDayOfWeek + 13, Today)

            DtFromDate.Enabled = False
            DtToDate.Enabled = False
        End If

        ' CUSTOM starts from this week's range and unlocks both pickers so the user can change
        ' them.
        If cboPeriod.SelectedIndex = 9 Then
            intDayOfWeek = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = DateAdd(DateInterval.Day, intDayOfWeek, Today)
            DtToDate.Value = DateAdd(DateInterval.Day, intDayOfWeek + 6, Today)

            DtFromDate.Enabled = True
            DtToDate.Enabled = True
        End If

        If cboPeriod.SelectedIndex = 10 Then
            intDayOfWeek = 1 - Weekday(Today, FirstDayOfWeek.Sunday)
            DtFromDate.Value = "01/01/2007" 'There were no Events before 2007!!
            DtToDate.Value = DateAdd(DateInterval.Month, 1, Today)

            DtFromDate.Enabled = True
            DtToDate.Enabled = True
        End If
        ' Applied after every branch, so any period yields a range from the start of the From day
        ' to the last second of the To day.
        DtFromDate.Value = DtFromDate.Value.Date
        DtToDate.Value = DtToDate.Value.Date.AddDays(1).AddSeconds(-1)
    End Sub

    Private Sub BtnRefreshList_Click(sender As Object, e As EventArgs) Handles BtnRefreshList.Click
        GetEventList()

    End Sub

    ''' <summary>
    ''' Reads the pickers, adds an event-type filter only when a specific type is chosen, and binds
    ''' the result to the grid with its row count shown.
    ''' </summary>
    Private Sub GetEventList()

        ' The grid is cleared first. If no rows come back it stays empty and the total box shows 0.
        Me.GcEventList.DataSource = Nothing

        Dim dtRange As DateTime = DtFromDate.Value
        Dim ndtRange As DateTime = DtToDate.Value

        ' Parameter rows are Name/Value pairs that clsDALRIVIOData.SelectData passes to the stored
        ' procedure, and the names must match the procedure's parameters.
        Dim DTData As New DataTable
        DTData.Columns.Add("Name", GetType(System.String))
        DTData.Columns.Add("Value", GetType(System.Object))
        DTData.Rows.Add("@FromDate", dtRange)
        DTData.Rows.Add("@ToDate", ndtRange)
        ' EditValue holds the description, because ValueMember is EventDescription, so the
        ' comparison is against "ALL". The numeric key is read separately from the selected row's
        ' EventTypeKey column.
        If Me.LookupEventTypes.EditValue <> "ALL" Then
            DTData.Rows.Add("@EventType", Me.LookupEventTypes.GetColumnValue("EventTypeKey"))
        End If

        Dim MyDALRIVIOData As New clsDALRIVIOData
        Dim DtXMailsDownloaded As DataTable = MyDALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Events_List", DTData)


        ' The integer count is converted to text for the box. Zero rows leave the grid unbound and
        ' show the information box.
        Me.TxtTotalEventsShown.Text = DtXMailsDownloaded.Rows.Count
        If DtXMailsDownloaded.Rows.Count <> 0 Then
            Me.GcEventList.DataSource = DtXMailsDownloaded
        Else
            MessageBox.Show("No Events Found For Your Date Seletion", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub
    ''' <summary>
    ''' Loads event types sorted by the procedure and puts a synthetic ALL row first, with key 0 and
    ''' IsCurrent 1.
    ''' </summary>
    Private Sub GetEventTypesList()
        Dim DTData As New DataTable
        DTData.Columns.Add("Name", GetType(System.String))
        DTData.Columns.Add("Value", GetType(System.Object))
        Dim MyDALRIVIOData As New clsDALRIVIOData
        Dim DTEventtypes As DataTable = MyDALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_EventTypes_List_Sorted", Nothing)
        Dim newrow As DataRow = DTEventtypes.NewRow
        newrow("EventTypeKey") = 0
        newrow("EventDescription") = "ALL"
        newrow("IsCurrent") = 1
        ' InsertAt position 0 keeps ALL at the top of the lookup, ahead of the sorted rows.
        DTEventtypes.Rows.InsertAt(newrow, 0)
        If DTEventtypes.Rows.Count <> 0 Then
            Me.LookupEventTypes.Properties.DataSource = DTEventtypes
            Me.LookupEventTypes.Properties.DisplayMember = "EventDescription"
            ' Display and value members are the same column, so EditValue is the description text
            ' that GetEventList tests.
            Me.LookupEventTypes.Properties.ValueMember = "EventDescription"
        End If
        ' Selecting ALL by default means the first refresh sends no @EventType parameter.
        Me.LookupEventTypes.EditValue = "ALL"

    End Sub

    ''' <summary>
    ''' Validates both postcodes, geocodes each one, and only then enables the coordinate distance
    ''' button.
    ''' </summary>
    Private Sub BtnGeocodeLookup_Click(sender As Object, e As EventArgs) Handles BtnGeocodeLookup.Click
        ResetTextFields()
        Dim rx As New Regex("^(([A-Z][0-9]{1,2})|(([A-Z][A-HJ-Y][0-9]{1,2})|(([A-Z][0-9][A-Z])|([A-Z][A-HJ-Y][0-9]?[A-Z])))) [0-9][A-Z]{2}$")

        'FROM POSTCODE
        If TxtPostcodeFrom.Text = "" Then
            MessageBox.Show("Please enter a Start Point Postcode!")
            TxtPostcodeFrom.Select()
            Exit Sub
        End If
        Dim m As Match = rx.Match(TxtPostcodeFrom.Text)
        If m.Success = False Then
            MessageBox.Show("Incorrect Postcode Format!")
            TxtPostcodeFrom.Select()
            Exit Sub
        End If

        'TO POSTCODE
        If TxtPostcodeTo.Text = "" Then
            MessageBox.Show("Please enter a Destination Postcode!")
            TxtPostcodeTo.Select()
            Exit Sub
        End If
        Dim m2 As Match = rx.Match(TxtPostcodeTo.Text)
        If m2.Success = False Then
            MessageBox.Show("Incorrect Postcode Format!")
            TxtPostcodeTo.Select()
            Exit Sub
        End If

        Dim myLocationsCode As New ClsLocations
        ' Spaces are removed before geocoding. Element 0 of the result is latitude and element 1
        ' is longitude.
        Dim Location As String() = myLocationsCode.GeocodeFromPostcodeLookup(Replace(TxtPostcodeFrom.Text, " ", ""))

        TxtLatitudeFrom.Text = Location(0)  'Latitude
        TxtLongtitudeFrom.Text = Location(1) 'Longitude

        Dim Location2 As String() = myLocationsCode.GeocodeFromPostcodeLookup(Replace(TxtPostcodeTo.Text, " ", ""))
        TxtLatitudeTo.Text = Location2(0)  'Latitude
        TxtLongtitudeTo.Text = Location2(1) 'Longitude

        BtnDistanceLookup.Enabled = True


    End Sub
    Private Sub BtnDistanceLookup_Click(sender As Object, e As EventArgs) Handles BtnDistanceLookup.Click
        ' Builds "latitude,longitude" strings from the boxes filled by the geocode button. This
        ' button is enabled only after that button succeeds.
        Dim FromCoordinates As String = TxtLatitudeFrom.Text + "," + TxtLongtitudeFrom.Text
        Dim ToCoordinates As String = TxtLatitudeTo.Text + "," + TxtLongtitudeTo.Text
        Dim myLocationsCode As New ClsLocations


        Dim Distances As String() = myLocationsCode.DistanceLookup(FromCoordinates, ToCoordinates)
        TxtDistance.Text = Distances(0)
        TxtEstimatedTime.Text = Distances(1)
    End Sub
    ''' <summary>
    ''' Repeats the same checks as the geocode button, then asks for road mileage directly from the
    ''' postcodes, keeping their space. Element 0 of the result is distance and element 1 is time.
    ''' </summary>
    Private Sub BtnDistanceLookupPostcode_Click(sender As Object, e As EventArgs) Handles BtnDistanceLookupPostcode.Click

        'CHECK POSTCODES EXIST AND ARE IN CORRECT FORMAT REQUIRED
        ResetTextFields()
        Dim rx As New Regex("^(([A-Z][0-9]{1,2})|(([A-Z][A-HJ-Y][0-9]{1,2})|(([A-Z][0-9][A-Z])|([A-Z][A-HJ-Y][0-9]?[A-Z])))) [0-9][A-Z]{2}$")

        'FROM POSTCODE
        If TxtPostcodeFrom.Text = "" Then
            MessageBox.Show("Please enter a Start Point Postcode!")
            TxtPostcodeFrom.Select()
            Exit Sub
        End If
        Dim m As Match = rx.Match(TxtPostcodeFrom.Text)
        If m.Success = False Then
            MessageBox.Show("Incorrect Postcode Format!")
            TxtPostcodeFrom.Select()
            Exit Sub
        End If

        'TO POSTCODE
        If TxtPostcodeTo.Text = "" Then
            MessageBox.Show("Please enter a Destination Postcode!")
            TxtPostcodeTo.Select()
            Exit Sub
        End If
        Dim m2 As Match = rx.Match(TxtPostcodeTo.Text)
        If m2.Success = False Then
            MessageBox.Show("Incorrect Postcode Format!")
            TxtPostcodeTo.Select()
            Exit Sub
        End If

        Dim STPostcode As String = TxtPostcodeFrom.Text
        Dim EndPostcode As String = TxtPostcodeTo.Text

        Dim myLocationsCode As New ClsLocations
        Dim Distances As String() = myLocationsCode.RoadMilageBetweenPostcodes(STPostcode, EndPostcode)
        TxtDistance.Text = Distances(0)
        TxtEstimatedTime.Text = Distances(1)


    End Sub

    ''' <summary>
    ''' Clears coordinates and distance and disables the coordinate distance button, so stale
    ''' coordinates cannot be reused. TxtEstimatedTime is not cleared here.
    ''' </summary>
    Private Sub ResetTextFields()
        TxtLatitudeFrom.Text = ""
        TxtLongtitudeFrom.Text = ""
        TxtLatitudeTo.Text = ""
        TxtLongtitudeTo.Text = ""
        TxtDistance.Text = ""
        BtnDistanceLookup.Enabled = False

    End Sub
    ''' <summary>
    ''' Calls the distance service with sample values and prints each segment to the debug output.
    ''' TotalDistance is rounded by CInt and then multiplied by 0.000621371 to convert metres to
    ''' miles, so 1609 metres gives about 0.9998 miles.
    ''' </summary>
    Private Sub PostcodeAnywhereDistanceLookup()


        ' EXAMPLE
        Dim sb As StringBuilder = New System.Text.StringBuilder
        Dim DS As System.Data.DataSet = DistancesAndDirections_Interactive_Distance_v1_00("<POSTCODEANYWHERE_KEY>", "ZZ1 1AA", "ZZ2 2BB", "ZZ3 3CC", "Fastest")
        For Each Row In DS.Tables(0).Rows
            sb.AppendLine(Row("SegmentNumber") & "   " & Row("TotalTime") & "     " & CInt(Row("TotalDistance")) * 0.000621371)
        Next
        Debug.Print("PostcodeAnywhere " & sb.ToString)
    End Sub
    ''' <summary>
    ''' Builds a query URL with each value URL-encoded and lets DataSet.ReadXml fetch and parse the
    ''' response.
    ''' </summary>
    Function DistancesAndDirections_Interactive_Distance_v1_00(ByVal Key As String, ByVal Start As String, ByVal Finish As String, ByVal WayPoints As String, ByVal DistanceType As String) As System.Data.DataSet
        Dim URL As String = "https://services.postcodeanywhere.co.uk/DistancesAndDirections/Interactive/Distance/v1.00/dataset.ws?"
        URL = URL & "&Key=" & (HttpUtility.UrlEncode(Key))
        URL = URL & "&Start=" & (HttpUtility.UrlEncode(Start))
        URL = URL & "&Finish=" & (HttpUtility.UrlEncode(Finish))
        URL = URL & "&WayPoints=" & (HttpUtility.UrlEncode(WayPoints))
        URL = URL & "&DistanceType=" & (HttpUtility.UrlEncode(DistanceType))

        Dim objDataSet As System.Data.DataSet = New System.Data.DataSet
        objDataSet.ReadXml(URL)

        ' An error response is recognised as a single table with four columns whose first column
        ' is named Error. The second field of its first row becomes the exception message, so
        ' callers must handle exceptions rather than check for an empty result.
        If (objDataSet.Tables.Count = 1 AndAlso objDataSet.Tables(0).Columns.Count = 4) AndAlso (objDataSet.Tables(0).Columns(0).ColumnName = "Error") Then
            Throw New System.Exception(objDataSet.Tables(0).Rows(0)(1).ToString)
        End If

        Return objDataSet

    End Function

    ''' <summary>
    ''' The "#0#" format pads the month to two digits, so month 3 becomes "03" and month 11 stays
    ''' "11". This gives year-then-month names that sort in order.
    ''' </summary>
    Private Function GetFolderName(BookingCreatedDate As DateTime) As String
        Dim FolderName As String = BookingCreatedDate.Year.ToString & BookingCreatedDate.Month.ToString("#0#")
        Return FolderName
    End Function

    Private Sub BtnFTP_Click(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Passes the FTP name list through unchanged, which may be Nothing on failure.
    ''' </summary>
    Private Function FTPGetXMLFileList() As String()
        Dim strResponse As String() = GetFTPFileList()
        Return strResponse
    End Function

    ''' <summary>
    ''' Lists file names in the remote directory. Any exception is swallowed and the list is
    ''' returned as it stands, which is Nothing if the failure came before GetNameList.
    ''' </summary>
    Private Function GetFTPFileList() As String()
        Dim sb As New StringBuilder
        Dim list As String() = Nothing
        Try
            Using client = New Rebex.Net.Ftp()
            ' These handlers receive each command and reply on the connection. Both handler bodies
            ' are empty.
            AddHandler client.CommandSent, AddressOf Client_CommandSent
            AddHandler client.ResponseRead, AddressOf Client_ResponseRead
            client.Connect(FTPServer)
            client.Login(FTPUser, FTPPassword)
            client.ChangeDirectory(RemoteFTPDirectory)

            list = client.GetNameList()

            client.Disconnect()
            Return list
            End Using
        Catch ex As Exception
            Return list
        End Try
    End Function
    ''' <summary>
    ''' Opens a new connection for a single file. Binary mode copies the bytes unchanged, so no
    ''' line-ending conversion is applied to the XML.
    ''' </summary>
    Private Sub DownloadFTPXMLFile(ByVal FromFileName As String, ByVal TofileName As String)
        Using client = New Rebex.Net.Ftp()
        client.Connect(FTPServer)
        client.Login(FTPUser, FTPPassword)
        client.ChangeDirectory(RemoteFTPDirectory)
        client.TransferType = FtpTransferType.Binary
        client.GetFile(FromFileName, TofileName)
        client.Disconnect()
        End Using
    End Sub
    ''' <summary>
    ''' Also opens its own connection, so deleting after a download means logging in a second time.
    ''' </summary>
    Private Sub DeleteFTPXMLFile(ByVal FileName As String)
        Using client = New Rebex.Net.Ftp()
        client.Connect(FTPServer)
        client.Login(FTPUser, FTPPassword)
        client.ChangeDirectory(RemoteFTPDirectory)
        client.DeleteFile(FileName)
        client.Disconnect()
        End Using
    End Sub
    ''' <summary>
    ''' Connects over SFTP with a private key file unlocked by the stored passphrase, and lists
    ''' names under the relative path "_edis/incoming". On any error it shows the full exception and
    ''' returns Nothing.
    ''' </summary>
    Private Function GetSFTPFileList() As String()

        Dim FTPServer As String = "203.0.113.20"
        Dim Port As String = "8524"
        Dim UserName As String = "ediuser"
        Dim PassWord As String = My.Settings.SftpKeyPassphrase
        Dim KeyLocation As String = "C:\SFTP\private.ppk"

        Dim list As String() = Nothing
        Try

            Dim key1 As New Rebex.Net.SshPrivateKey(KeyLocation, PassWord)
            Using client = New Rebex.Net.Sftp()
            client.Connect(FTPServer, Port)
            client.Login(UserName, key1)
            list = client.GetNameList("_edis/incoming")

            client.Disconnect()
            Return list
            End Using
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)

            Return list
        End Try
    End Function
    ''' <summary>
    ''' Same connection steps as GetSFTPFileList, but it uses the absolute "/_edis/incoming" path
    ''' and returns full item entries. It returns Nothing after showing the error if anything fails.
    ''' </summary>
    Private Function GetSFTPItemCollection() As Rebex.Net.SftpItemCollection

        Dim FTPServer As String = "203.0.113.20"
        Dim Port As String = "8524"
        Dim UserName As String = "ediuser"
        Dim PassWord As String = My.Settings.SftpKeyPassphrase
        Dim KeyLocation As String = "C:\SFTP\private.ppk"

        Dim fileitems As Rebex.Net.SftpItemCollection = Nothing

        Try

            Dim key1 As New Rebex.Net.SshPrivateKey(KeyLocation, PassWord)
            Using client = New Rebex.Net.Sftp()
            client.Connect(FTPServer, Port)
            client.Login(UserName, key1)

            Dim list As String() = client.GetNameList("/_edis/incoming")

            fileitems = client.GetList("/_edis/incoming")

            Return fileitems
            End Using
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
            Return fileitems
        End Try
    End Function

    Private Sub Client_CommandSent(ByVal sender As Object, ByVal e As FtpCommandSentEventArgs)

    End Sub

    Private Sub Client_ResponseRead(ByVal sender As Object, ByVal e As FtpResponseReadEventArgs)

    End Sub

    ''' <summary>
    ''' Truncates to midnight. When the value is already a whole date, the new value equals the old
    ''' one, so repeating this gives the same result.
    ''' </summary>
    Private Sub DtFromDate_ValueChanged(sender As Object, e As EventArgs) Handles DtFromDate.ValueChanged
        DtFromDate.Value = DtFromDate.Value.Date
    End Sub

    ''' <summary>
    ''' Moves To to 23:59:59 of its day. Applying it again to 23:59:59 returns the same value, so
    ''' re-entry settles after one pass.
    ''' </summary>
    Private Sub DtToDate_ValueChanged(sender As Object, e As EventArgs) Handles DtToDate.ValueChanged
        DtToDate.Value = DtToDate.Value.Date.AddDays(1).AddSeconds(-1)
    End Sub

    ''' <summary>
    ''' Every period change recalculates and may lock or unlock the pickers.
    ''' </summary>
    Private Sub cboPeriod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPeriod.SelectedIndexChanged
        UpdateDateRange()
    End Sub
    Private Sub FillGraph()

    End Sub
    Private Sub CreateChart1()

    End Sub

    ''' <summary>
    ''' Previews the event grid on A4 with margins set here, orientation taken from settings, and
    ''' header and footer handlers attached to this link.
    ''' </summary>
    Private Sub BtnPrintExport_Click(sender As Object, e As EventArgs) Handles BtnPrintExport.Click
        Cursor.Current = Cursors.WaitCursor

        If Not GcEventList.IsPrintingAvailable Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Return
        End If

        ' Opens the Preview window.
        Dim printableComponentLink1 As New PrintableComponentLink(New PrintingSystem())
        printableComponentLink1.Component = GcEventList

        printableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4

        printableComponentLink1.Margins.Top = 70
        printableComponentLink1.Margins.Bottom = 50
        printableComponentLink1.Margins.Left = 40
        printableComponentLink1.Margins.Right = 40

        ' The settings value must be exactly "LANDSCAPE" in upper case. Any other value prints
        ' portrait.
        If (My.Settings.DefaultPrintingOrientation = "LANDSCAPE") Then
            printableComponentLink1.Landscape = True
        Else
            printableComponentLink1.Landscape = False
        End If
        AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea
        AddHandler printableComponentLink1.CreateMarginalFooterArea, AddressOf Link_CreateMarginalFooterArea


        ' Groups are printed in their collapsed state rather than fully expanded.
        GridView1.OptionsPrint.ExpandAllGroups = False
        printableComponentLink1.ShowPreview()
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Draws the company name in upper case at 16-point Arial, centred in the page header.
    ''' PageInfo.None prints only the given text, and AutoWidth sizes the zero-width rectangle to
    ''' fit it.
    ''' </summary>
    Public Sub Link_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim CN As String = UCase(My.Settings.MyCompanyName)
        e.Graph.Font = New System.Drawing.Font("Arial", 16)
        Dim sr As New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pbrick As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.None, CN, Color.Black, sr, BorderSide.None)
        pbrick.LineAlignment = BrickAlignment.Center
        pbrick.Alignment = BrickAlignment.Center
        pbrick.AutoWidth = True
    End Sub

    ''' <summary>
    ''' Footer at 12-point Arial with the print date and time at the near edge and a
    ''' page-number-of-total field at the far edge, both in a rectangle of the same size.
    ''' </summary>
    Public Sub Link_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        e.Graph.Font = New System.Drawing.Font("Arial", 12)
        Dim sr As New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pbrick As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, sr, BorderSide.None)
        pbrick.Alignment = BrickAlignment.Near
        Dim pbrick2 As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, "", Color.Black, sr, BorderSide.None)
        pbrick2.Alignment = BrickAlignment.Far
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

    End Sub

End Class
