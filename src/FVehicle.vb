' Backs a modal form for entering or editing one vehicle record. On load it fills the driver and
' vehicle-type lookups from stored procedures. Save validates the entries, then inserts or updates
' through clsDALRIVIOData depending on the public ViewMode, and a failed call keeps the form open.
' The lookup button calls three web services in turn; each strips spaces from the registration,
' converts its JSON reply to XML under the user's Documents folder, and two of them read make,
' model, year, colour and fuel type back into the text boxes. Ticking the virtual checkbox locks
' the physical-vehicle fields behind fixed values so Save can store a description instead of a
' registration.
Imports DevExpress.XtraEditors

Imports System.Xml
Imports System.IO

Imports Newtonsoft.Json

Imports System.Net
Imports System.Text
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Web
Imports <xmlns:jdt="Generated_By_jsonDT" >

Public Class FVehicle
    ''' <summary>
    ''' Chosen by the caller before the form is shown. "Add" makes Save insert and "Edit" makes it
    ''' update. Any other value, including this default, saves nothing yet still closes with OK. The
    ''' status handlers reset it to "View".
    ''' </summary>
    Public ViewMode As String = "View"

    Private Sub FVehicle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both lookups are bound before the form shows. SelectDrivers reports its own errors, but
        ' a database error in SelectVehicleTypes is not caught there and reaches this handler.
        SelectDrivers()
        SelectVehicleTypes()

        ' The picture is kept only when the make reads exactly "MAN", matching case. For any other
        ' make, including an empty one, it is cleared.
        If TxtMake.Text = "MAN" Then

        Else
            PictureEdit1.Image = Nothing
        End If
        txtVehicleReg.DeselectAll()
    End Sub

    Private Sub BtnRetireVehicle_Click(sender As Object, e As EventArgs)
        Dim ParameterTable As New DataTable()
        ParameterTable.Columns.Add("Name", GetType(String))
        ParameterTable.Columns.Add("Value", GetType(Object))
        ' Sends the key from txtID.Text with @IsCurrent False to the status procedure. The message
        ' shows without regard to the returned flag.
        ParameterTable.Rows.Add("@VehicleKey", txtID.Text)
        ParameterTable.Rows.Add("@IsCurrent", False)
        Dim SQLExec As New clsDALRIVIOData
        Dim ReturnFlages As Boolean = SQLExec.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Vehicle_Status", ParameterTable)
        ViewMode = "View"
        MessageBox.Show("Vehicle Deactivated", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BtnReactivateVehicle_Click(sender As Object, e As EventArgs)
        Dim ParameterTable As New DataTable()
        ParameterTable.Columns.Add("Name", GetType(String))
        ParameterTable.Columns.Add("Value", GetType(Object))
        ' Mirrors the retire handler with @IsCurrent True; only the flag and the message differ.
        ParameterTable.Rows.Add("@VehicleKey", txtID.Text)
        ParameterTable.Rows.Add("@IsCurrent", True)
        Dim SQLExec As New clsDALRIVIOData
        Dim ReturnFlages As Boolean = SQLExec.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Vehicle_Status", ParameterTable)
        ViewMode = "View"
        MessageBox.Show("Vehicle ReActivated", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BtnDVLALookup_Click(sender As Object, e As EventArgs) Handles BtnDVLALookup.Click
        ' Order matters here. VESRequest sets TLS 1.2 for the whole process before the two GET
        ' lookups. DVSALookup runs after DVLALookup, so its make overwrites the one DVLALookup
        ' wrote. The return codes are dropped, so the completion message shows even when a lookup
        ' failed.
        VESRequest()
        DVLALookup()
        DVSALookup()
        MessageBox.Show("DVLA Database Lookup Completed")
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim VehicleValue As String = ""
        Dim IsVirtual As String = ""
        Dim VirtualDescription As String = ""
        Dim VehicleRegValue As String = ""
        Dim CommentVal As String = ""

        ' String.IsNullOrEmpty maps both Nothing and an empty memo to "" for the insert branch.
        If String.IsNullOrEmpty(txtNotes.EditValue) Then
            CommentVal = ""
        Else
            CommentVal = txtNotes.EditValue
        End If

        ' A physical vehicle needs a registration and a vehicle type other than "N/A". A virtual
        ' one needs only a description, which then takes the registration's place in @VehicleReg.
        If ceVirtual.Checked = False Then
            If txtVehicleReg.Text = "" Then
                XtraMessageBox.Show("Please enter a Vehicle Registration No!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' "N/A" is the EditValue set when the virtual box is ticked, so a type left over from
            ' that state is rejected here.
            If LookUpVehicleType.Text = "N/A" Then
                XtraMessageBox.Show("Please select a Vehicle Type!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            VehicleValue = txtVehicleReg.EditValue
        Else
            If TxtVirtualDescription.Text = "" Then
                XtraMessageBox.Show("Please enter a Virtual Vehicle Description!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            VehicleValue = TxtVirtualDescription.Text
        End If

        Dim ParameterTable As New DataTable()
        ParameterTable.Columns.Add("Name", GetType(String))
        ParameterTable.Columns.Add("Value", GetType(Object))

        ' Add and Edit build the same parameters, but Edit also sends @VehicleID and @Active,
        ' uppercases the colour, and passes txtNotes.EditValue directly instead of CommentVal.
        If ViewMode = "Add" Then

            ParameterTable.Rows.Add("@VehicleReg", VehicleValue)
            ParameterTable.Rows.Add("@VehicleMake", TxtMake.EditValue)
            ParameterTable.Rows.Add("@VehicleModel", TxtModel.EditValue)
            ParameterTable.Rows.Add("@VehicleColor", TxtColor.EditValue)
            ' Val reads an empty year or MPG as 0, the boxes' default. CInt rounds halves to even:
            ' "12.5" gives 12 and "13.5" gives 14.
            ParameterTable.Rows.Add("@VehicleYear", CInt(Val(TxtYear.EditValue)))
            ParameterTable.Rows.Add("@VehicleMPG", CInt(Val(TxtMPG.EditValue)))
            ' The lookups display and return the description or full name, so the numeric keys are
            ' read from other columns of the selected row.
            ParameterTable.Rows.Add("@VehicleType", LookUpVehicleType.GetColumnValue("VehicleTypeKey"))
            ParameterTable.Rows.Add("@DefaultDriverKey", LookUpDriver.GetColumnValue("UserKey"))
            ParameterTable.Rows.Add("@Comment", CommentVal)
            ParameterTable.Rows.Add("@Virtual", ceVirtual.EditValue)
            Try
                Dim SQLExec As New clsDALRIVIOData
                ' Success is judged only by InsertData not throwing; any exception goes to the
                ' error email below.
                Dim vehicleid As Integer = SQLExec.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_VehicleV2", ParameterTable)

                XtraMessageBox.Show("Vehicle Saved Successfully!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                ' The error is emailed to the configured address instead of being shown. Exit Sub
                ' skips setting DialogResult, so the form stays open for another try.
                Dim SendEmail As New ClsDALRIVIOUtilities
                SendEmail.SendErrorEmail("Error Adding New Vehicle: " & VehicleValue, "N/A", My.Settings.MyEmailAddress, "N/A", ex.Message)
                Exit Sub
            End Try

        ElseIf ViewMode = "Edit" Then

            ' Key of the existing row being updated, read from txtID.
            ParameterTable.Rows.Add("@VehicleID", txtID.EditValue)
            ParameterTable.Rows.Add("@VehicleReg", VehicleValue)
            ParameterTable.Rows.Add("@VehicleMake", TxtMake.EditValue)
            ParameterTable.Rows.Add("@VehicleModel", TxtModel.EditValue)
            ParameterTable.Rows.Add("@VehicleColor", UCase(TxtColor.EditValue))
            ParameterTable.Rows.Add("@VehicleYear", CInt(Val(TxtYear.EditValue)))
            ParameterTable.Rows.Add("@VehicleMPG", CInt(Val(TxtMPG.EditValue)))
            ParameterTable.Rows.Add("@VehicleType", LookUpVehicleType.GetColumnValue("VehicleTypeKey"))
            ParameterTable.Rows.Add("@DefaultDriverKey", LookUpDriver.GetColumnValue("UserKey"))
            ParameterTable.Rows.Add("@Comment", txtNotes.EditValue)
            ParameterTable.Rows.Add("@Virtual", ceVirtual.EditValue)
            ParameterTable.Rows.Add("@Active", CeIsActive.EditValue)
            Try
                Dim SQLExec As New clsDALRIVIOData
                Dim ReturnFlages As Integer = SQLExec.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_VehicleV2", ParameterTable)

                XtraMessageBox.Show("Vehicle Updated Successfully!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                Dim SendEmail As New ClsDALRIVIOUtilities
                SendEmail.SendErrorEmail("Error Updating Vehicle: " & VehicleValue, "N/A", My.Settings.MyEmailAddress, "N/A", ex.Message)
                Exit Sub
            End Try

        Else

        End If

        ' A failed insert or update has left above, keeping the dialog open. This is also reached when
        ' ViewMode is neither "Add" nor "Edit". Setting DialogResult closes the modal form.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Setting DialogResult on a modal form already closes it; Close repeats that and also
        ' covers a form shown without ShowDialog.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the HTTP status as text, or "0" when the request throws. HttpWebRequest raises
    ''' WebException for error codes, so the Else branch sees only other success codes.
    ''' </summary>
    Private Function DVLALookup() As String
        Cursor.Current = Cursors.WaitCursor
        Dim HTTPPostResponce As String = "0"
        Try
            ' Spaces are removed anywhere in the registration, so " AB12 CDE " becomes "AB12CDE".
            ' Letter case is left as typed.
            Dim vehref As String = Replace(Trim(txtVehicleReg.Text), " ", "")
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(My.Settings.MotTestsUrl & "\?registration=" & vehref), HttpWebRequest)

            request.Method = "GET"
            request.ContentType = "application/json+v6"
            request.Headers.Add("x-api-key: YOUR_MOT_HISTORY_API_KEY")
            Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
            ' Assigning the HttpStatusCode enum to a String gives its number, so OK becomes "200".
            HTTPPostResponce = response.StatusCode
            If HTTPPostResponce = "200" Then

                Dim reader As New StreamReader(response.GetResponseStream())
                Dim responseString As String = reader.ReadToEnd()
                ' Json.NET's DeserializeXmlNode needs a single root property. Wrapping the reply
                ' gives one element named root whose children are the reply's fields. Json.NET
                ' accepts the single-quoted name.
                Dim root As String = "{ 'root': " + responseString.ToString + " }"

                Dim doc As XmlDocument = Newtonsoft.Json.JsonConvert.DeserializeXmlNode(root)
                If Not System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Vehicles") Then
                    System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Vehicles")
                End If
                Dim FileSuccess As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Vehicles\Vehicle.xml"
                ' The XML goes to a fixed file and is read back from it, so each run replaces the
                ' previous file.
                doc.Save(FileSuccess)
                response.Close()

                Dim document As XDocument = XDocument.Load(FileSuccess)
                Dim root_node As XElement = document.Root

                ' make, primaryColour and fuelType are read without a null check. A missing one
                ' throws into the Catch, which then returns "200" because the status was already
                ' stored, and fields set before the throw keep their new values.
                TxtMake.Text = root_node.Element("make").Value
                ' Only manufactureYear is treated as optional; when it is absent, the year already
                ' in the box stays.
                If Not root_node.Element("manufactureYear") Is Nothing Then
                    TxtYear.Text = root_node.Element("manufactureYear").Value
                End If
                TxtColor.Text = root_node.Element("primaryColour").Value
                TxtFuelType.Text = root_node.Element("fuelType").Value

                Return HTTPPostResponce
            Else
                Return HTTPPostResponce
            End If
        Catch ex As Exception
            Return HTTPPostResponce
        End Try
    End Function

    ''' <summary>
    ''' Same flow as DVLALookup against the annual tests address with a registrations parameter. It
    ''' overwrites TxtMake and also fills TxtModel.
    ''' </summary>
    Private Function DVSALookup() As String
        Cursor.Current = Cursors.WaitCursor
        Dim HTTPPostResponce As String = "0"
        Try
            Dim vehref As String = Replace(Trim(txtVehicleReg.Text), " ", "")
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(My.Settings.AnnualTestsUrl & "?registrations=" & vehref), HttpWebRequest)

            request.Method = "GET"
            request.ContentType = "application/json+v6"
            request.Headers.Add("x-api-key: YOUR_ANNUAL_TESTS_API_KEY")
            Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
            HTTPPostResponce = response.StatusCode
            If HTTPPostResponce = "200" Then

                Dim reader As New StreamReader(response.GetResponseStream())
                Dim responseString As String = reader.ReadToEnd()
                Dim root As String = "{ 'root': " + responseString.ToString + " }"

                Dim doc As XmlDocument = Newtonsoft.Json.JsonConvert.DeserializeXmlNode(root)
                If Not System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Vehicles") Then
                    System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Vehicles")
                End If
                ' Shares its file name with VESRequest, which runs first, so this reply replaces
                ' that one on disk.
                Dim FileSuccess As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Vehicles\VehicleDVSA.xml"
                doc.Save(FileSuccess)
                response.Close()

                Dim document As XDocument = XDocument.Load(FileSuccess)
                Dim root_node As XElement = document.Root

                TxtMake.Text = root_node.Element("make").Value
                TxtModel.Text = root_node.Element("model").Value

                Return HTTPPostResponce
            Else
                Return HTTPPostResponce
            End If
        Catch ex As Exception
            Return HTTPPostResponce
        End Try
    End Function

    ''' <summary>
    ''' POSTs the registration as JSON and saves the reply as XML. Unlike the two GET lookups, it
    ''' shows exceptions in a message box and fills no form fields.
    ''' </summary>
    Private Sub VESRequest()
        Dim HTTPPostResponce As String = "0"
        Try
            Dim vehref As String = Replace(Trim(txtVehicleReg.Text), " ", "")

            Dim RequestStructure As New Dictionary(Of String, String)
            ' The body serialises to an object with a single registrationNumber property holding
            ' the space-stripped registration.
            RequestStructure.Add("registrationNumber", vehref)

            ' Required for SSL connection
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

            Dim json_request As String = Newtonsoft.Json.JsonConvert.SerializeObject(RequestStructure, Newtonsoft.Json.Formatting.Indented)

            Dim serializedJson = System.Text.Encoding.UTF8.GetBytes(json_request)

            Dim request As WebRequest = WebRequest.Create(My.Settings.VehicleEnquiryUrl)

            ' Must allow re-use of the HTTP header
            request.PreAuthenticate = True

            ' ContentLength must equal the UTF-8 byte count and be set before GetRequestStream;
            ' writing a different number of bytes makes the request fail.
            request.ContentLength = serializedJson.Length
            request.ContentType = "application/json"
            request.Method = "POST"

            ' Add the API key
            request.Headers.Add("x-api-key", "YOUR_VEHICLE_ENQUIRY_API_KEY")

            Dim data As String

            ' message body
            Using requestStream = request.GetRequestStream()

                ' The whole body is written and the stream closed before GetResponse sends the
                ' request and waits for the reply.
                requestStream.Write(serializedJson, 0, serializedJson.Length)
                requestStream.Close()

                ' Check the response
                Using responseStream = request.GetResponse().GetResponseStream()
                    Using reader = New StreamReader(responseStream)
                        data = reader.ReadToEnd()
                    End Using
                End Using
            End Using

            If HTTPPostResponce = "0" Then


                Dim responseString As String = data

                Dim root As String = "{ 'root': " + data + " }"

                Dim doc As XmlDocument = Newtonsoft.Json.JsonConvert.DeserializeXmlNode(root)
                If Not System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Vehicles") Then
                    System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Vehicles")
                End If
                Dim FileSuccess As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Vehicles\VehicleDVSA.xml"
                doc.Save(FileSuccess)
            Else
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SelectDrivers()
        Try
            Dim ParameterTable As New DataTable()
            ParameterTable.Columns.Add("Name", GetType(String))
            ParameterTable.Columns.Add("Value", GetType(Object))
            ' Members of group 4 fill the driver lookup. If no rows come back, the lookup keeps
            ' whatever data source it had.
            ParameterTable.Rows.Add("@GroupKey", 4)

            Dim SQLExec As New clsDALRIVIOData
            Dim AllDriversData As DataTable = SQLExec.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_User_GroupMembers", ParameterTable)

            If AllDriversData.Rows.Count <> 0 Then
                Me.LookUpDriver.Properties.DataSource = AllDriversData
                Me.LookUpDriver.Properties.DisplayMember = "FullName"
                ' Value and display are both FullName, so EditValue holds the name and Save reads
                ' UserKey from the row instead.
                Me.LookUpDriver.Properties.ValueMember = "FullName"
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SelectVehicleTypes()

        Dim SQLExec As New clsDALRIVIOData
        ' Called with no parameters and no Try, so a database error surfaces in FVehicle_Load.
        Dim AllVehicleTypesData As DataTable = SQLExec.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Vehicle_Types", Nothing)

        If AllVehicleTypesData.Rows.Count <> 0 Then
            Me.LookUpVehicleType.Properties.DataSource = AllVehicleTypesData
            Me.LookUpVehicleType.Properties.DisplayMember = "VehicleTypeDescription"
            ' As with drivers, EditValue holds the description, and Save reads VehicleTypeKey from
            ' the selected row.
            Me.LookUpVehicleType.Properties.ValueMember = "VehicleTypeDescription"
        End If
    End Sub

    Private Sub ceVirtual_CheckedChanged(sender As Object, e As EventArgs) Handles ceVirtual.CheckedChanged
        ' Ticking disables every physical field and fills it with fixed values ("N/A", "VIRTUAL",
        ' 0), so Save's type check and numeric conversions see known values. Unticking re-enables
        ' the fields but resets only make and registration, so the other values stay until edited
        ' or looked up.
        If ceVirtual.Checked = True Then
            TxtVirtualDescription.Enabled = True
            Me.TxtVirtualDescription.Text = ""
            TxtVirtualDescription.Select()

            BtnDVLALookup.Enabled = False
            txtVehicleReg.Enabled = False
            TxtMake.Enabled = False
            TxtModel.Enabled = False
            TxtColor.Enabled = False
            TxtYear.Enabled = False
            TxtFuelType.Enabled = False
            TxtMPG.Enabled = False
            LookUpVehicleType.Enabled = False
            LookUpDriver.Enabled = False

            Me.txtVehicleReg.Text = "N/A"
            Me.TxtMake.Text = "VIRTUAL"
            Me.TxtModel.Text = "N/A"
            Me.TxtColor.Text = "N/A"
            ' Year and MPG get 0, so Val in Save yields 0 for a virtual vehicle.
            Me.TxtYear.Text = 0
            Me.TxtFuelType.Text = "N/A"
            Me.TxtMPG.Text = 0
            Me.LookUpVehicleType.EditValue = "N/A"
            Me.LookUpDriver.EditValue = ""
        Else
            TxtVirtualDescription.Enabled = False
            Me.TxtVirtualDescription.Text = "N/A"

            BtnDVLALookup.Enabled = True
            txtVehicleReg.Enabled = True
            TxtMake.Enabled = True
            TxtModel.Enabled = True
            TxtColor.Enabled = True
            TxtYear.Enabled = True
            TxtFuelType.Enabled = True
            TxtMPG.Enabled = True
            LookUpVehicleType.Enabled = True
            LookUpDriver.Enabled = True

            Me.TxtMake.Text = "N/A"
            Me.txtVehicleReg.Text = ""
            Me.txtVehicleReg.Select()
        End If
    End Sub

    Private Sub TxtUploadImage_Click(sender As Object, e As EventArgs) Handles TxtUploadImage.Click
        ' Only shows a notice; no image is loaded or stored.
        MessageBox.Show("The ability to upload image will be in the next update!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
