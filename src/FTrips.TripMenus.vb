Imports System.Net.Mail
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class FTrips
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Trip Assignment"

    Private Sub MnuAssignToNewTrip_Click(sender As Object, e As EventArgs) Handles mnuAssignToNewTrip.Click
        AssignToNewTrip(1)
    End Sub

    Private Sub MnuAssignToThirdPartyTrip_Click(sender As Object, e As EventArgs) Handles mnuAssignToThirdPartyTrip.Click
        AssignToNewTrip(2)
    End Sub

    ''' <summary>
    ''' Adds an own-vehicle (1) or third-party (2) trip with FTripsAdd and puts the selected loads on
    ''' the trip it saved.
    ''' </summary>
    Private Sub AssignToNewTrip(TripType As Integer)

        Dim LoadKeys() As Integer = SelectedLoadKeys()
        If LoadKeys.Length = 0 Then Exit Sub

        Dim NewTrip As New FTripsAdd
        NewTrip.TripType = TripType
        If NewTrip.ShowDialog() = DialogResult.OK Then
            AssignLoadsToTrip(LoadKeys, NewTrip.TripKey)
        End If
        NewTrip.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the selected loads; Paste Load on a trip of the vehicle list puts them on that trip.
    ''' </summary>
    Private Sub MnuAssignToExisting_Click(sender As Object, e As EventArgs) Handles mnuAssignToExisting.Click

        AssignLoads = SelectedLoadKeys()
        MessageBox.Show(AssignLoads.Length & " load/s copied - right-click a trip in the vehicle list and choose Paste Load", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub MnuPasteLoad_Click(sender As Object, e As EventArgs) Handles mnuPasteLoad.Click

        If AssignLoads Is Nothing OrElse AssignLoads.Length = 0 Then
            MessageBox.Show("There are no loads to paste - select loads and choose Assign to Existing Trip first!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The trip node that was right-clicked (tlVehicles_MouseDown); its Tag is the TripKey.
        AssignLoadsToTrip(AssignLoads, CInt(SelectedNodeInfo.Node.Tag))
        AssignLoads = Nothing

    End Sub

    Private Sub AssignLoadsToTrip(LoadKeys() As Integer, TripKey As Integer)

        For Each LoadKey As Integer In LoadKeys
            UpdateLoad("DALRIVIO_Update_Load_AssignTrip", LoadKey, "@TripKey", TripKey)
        Next

        MessageBox.Show(LoadKeys.Length & " load/s assigned to Trip " & TripKey, "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        RefreshLoadList()

    End Sub

    Private Sub MnuRemoveFromTrip_Click(sender As Object, e As EventArgs) Handles MnuRemoveFromTrip.Click

        Dim LoadKeys() As Integer = SelectedLoadKeys()
        For Each LoadKey As Integer In LoadKeys
            UpdateLoad("DALRIVIO_Update_Load_RemoveFromTrip", LoadKey)
        Next

        MessageBox.Show(LoadKeys.Length & " load/s removed from their trip", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        RefreshLoadList()

    End Sub

    Private Sub MnuAssignToUnit_Click(sender As Object, e As EventArgs) Handles MnuAssignToUnit.Click

        Dim LoadKeys() As Integer = SelectedLoadKeys()
        If LoadKeys.Length = 0 Then Exit Sub

        ' Cancel gives an empty text, which changes nothing.
        Dim UnitNo As String = Trim(InputBox("Enter the Unit/Trailer No for the selected load/s", "Assign to Unit", GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, LoadUnitTrailerNo)))
        If UnitNo = "" Then Exit Sub

        For Each LoadKey As Integer In LoadKeys
            UpdateLoad("DALRIVIO_Update_Load_UnitTrailerNo", LoadKey, "@UnitTrailerNo", UnitNo)
        Next
        RefreshLoadList()

    End Sub

    ''' <summary>The LoadKeys of the selected grid rows.</summary>
    Private Function SelectedLoadKeys() As Integer()
        Return GridView1.GetSelectedRows().Where(Function(RowHandle) RowHandle >= 0).Select(Function(RowHandle) CInt(GridView1.GetRowCellValue(RowHandle, "LoadKey"))).ToArray()
    End Function

    ''' <summary>Runs an update procedure of one load: @LoadKey, and one more parameter when given.</summary>
    Private Sub UpdateLoad(Procedure As String, LoadKey As Integer, Optional Name As String = Nothing, Optional Value As Object = Nothing)

        Dim UpdateLoadTable As New DataTable
        UpdateLoadTable.Columns.Add("Name", GetType(System.String))
        UpdateLoadTable.Columns.Add("Value", GetType(System.Object))
        UpdateLoadTable.Rows.Add("@LoadKey", LoadKey)
        If Name IsNot Nothing Then UpdateLoadTable.Rows.Add(Name, Value)

        Dim UpdateLoadSQL As New clsDALRIVIOData
        UpdateLoadSQL.UpdateData(My.Settings.LiveConnectionString, Procedure, UpdateLoadTable)

    End Sub

#End Region

#Region "Haulage Note"

    ''' <summary>
    ''' The haulage note of the focused load (the text that is e-mailed) in a print preview.
    ''' </summary>
    Private Sub MnuPrintHaulageNote_Click(sender As Object, e As EventArgs) Handles mnuPrintHaulageNote.Click

        Dim Shown As DataTable = TryCast(gcLoads.DataSource, DataTable)
        If Shown Is Nothing OrElse GridView1.FocusedRowHandle < 0 Then Exit Sub

        ' A report of the load's row with one detail band holding the note.
        Dim Note As New XtraReport
        Note.DataSource = New DataView(Shown, "LoadKey = " & GridView1.GetFocusedRowCellValue("LoadKey"), "", DataViewRowState.CurrentRows).ToTable()
        Dim Detail As New DetailBand With {.Name = "Detail", .HeightF = 300}
        Detail.Controls.Add(New XRLabel With {.Multiline = True, .Text = HaulageNoteText(), .SizeF = New SizeF(720, 300), .Font = New DevExpress.Drawing.DXFont("Arial", 11)})
        Note.Bands.Add(Detail)

        Dim PrintTool As New ReportPrintTool(Note)
        PrintTool.ShowPreview()

    End Sub

    ''' <summary>
    ''' Saves the focused load's haulage note as a text file in Documents\DALRIVIO TMS\Documents\
    ''' HaulageNotes, e-mails it to the address entered and marks the load's note e-mailed.
    ''' </summary>
    Private Sub MnuEmailHaulageNote_Click(sender As Object, e As EventArgs) Handles MnuEmailHaulageNote.Click

        If GridView1.FocusedRowHandle < 0 Then Exit Sub
        Dim LoadKey As Integer = GridView1.GetFocusedRowCellValue("LoadKey")

        Dim EmailAddress As String = Trim(InputBox("E-mail the Haulage Note for Load " & LoadKey & " to:", "Email Haulage Note"))
        If EmailAddress = "" Then Exit Sub

        Dim NoteFile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Documents\HaulageNotes\HaulageNote_" & LoadKey & ".txt"

        Try
            System.IO.File.WriteAllText(NoteFile, HaulageNoteText())
            SendHaulageNote(EmailAddress, LoadKey, NoteFile)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        UpdateLoad("DALRIVIO_Update_Load_EmailSent", LoadKey)
        MessageBox.Show("Haulage Note for Load " & LoadKey & " e-mailed to " & EmailAddress, "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        RefreshLoadList()

    End Sub

    ''' <summary>The focused load's haulage note: what the carrier needs to collect and deliver it.</summary>
    Private Function HaulageNoteText() As String

        Dim Cell = Function(FieldName As String) Convert.ToString(GridView1.GetFocusedRowCellValue(FieldName))
        Dim Day = Function(FieldName As String) Format(GridView1.GetFocusedRowCellValue(FieldName), "dd/MM/yyyy")

        Return "HAULAGE NOTE" & vbNewLine &
               UCase(My.Settings.MyCompanyName) & vbNewLine & vbNewLine &
               "Load No: " & Cell("LoadKey") & "    Trip No: " & Cell("TripKey") & "    Booking No: " & Cell("BookingKey") & vbNewLine &
               "Carrier: " & Cell("Carrier") & "    Vehicle: " & Cell("Vehicle") & "    Unit/Trailer No: " & Cell("UnitTrailerNo") & vbNewLine &
               "Customer Reference: " & Cell("CustomerReference") & vbNewLine &
               "Collect: " & Cell("CollectName") & ", " & Cell("CollectTown") & ", " & Cell("CollectPostcode") & " on " & Day("CollectDate") & vbNewLine &
               "Deliver: " & Cell("DeliverName") & ", " & Cell("DeliverTown") & ", " & Cell("DeliverPostcode") & " on " & Day("DeliverDate") & vbNewLine &
               "Weight: " & Cell("Weight") & " kg    Deck: " & Cell("Deck") & "    Cube: " & Cell("Cube") & vbNewLine &
               "Rate: " & Cell("ActualRate") & vbNewLine &
               "Instructions: " & Cell("Instructions") & vbNewLine

    End Function

    ''' <summary>
    ''' Sends the note file through the SMTP server as ClsDALRIVIOUtilities.SendErrorEmail sends its
    ''' alerts; replies go to the user.
    ''' </summary>
    Private Sub SendHaulageNote(EmailAddress As String, LoadKey As Integer, NoteFile As String)

        Dim SMTP As New SmtpClient(My.Settings.SmtpHost)
        SMTP.UseDefaultCredentials = False
        SMTP.Credentials = New Net.NetworkCredential("servicedesk@support.example", "SMTP_PASSWORD_PLACEHOLDER")
        SMTP.Port = 587
        SMTP.DeliveryMethod = SmtpDeliveryMethod.Network
        SMTP.TargetName = "STARTTLS/" & My.Settings.SmtpHost
        SMTP.EnableSsl = True
        SMTP.Timeout = 60000

        Using Email As New MailMessage() With {.From = New MailAddress("servicedesk@support.example", My.Settings.MyCompanyName)}
            Email.ReplyToList.Add(My.Settings.MyEmailAddress)
            Email.To.Add(EmailAddress)
            Email.Subject = "Haulage Note - Load " & LoadKey
            Email.Body = "Please find attached the Haulage Note for Load " & LoadKey & "."
            Email.Attachments.Add(New Attachment(NoteFile))
            SMTP.Send(Email)
        End Using

    End Sub

#End Region

#Region "Vehicle List Menu"

    ''' <summary>
    ''' Keeps the node under the mouse for the menu's items, and on a right click offers the items
    ''' that fit it: reports on the vehicle and carrier groups and nodes, trip jobs on a trip.
    ''' </summary>
    Private Sub TlVehicles_MouseDown(sender As Object, e As MouseEventArgs) Handles tlVehicles.MouseDown

        SelectedNodeInfo = tlVehicles.CalcHitInfo(e.Location)
        If e.Button <> MouseButtons.Right Then Exit Sub

        Dim Node As TreeListNode = SelectedNodeInfo.Node
        Dim Level As Integer = -1
        Dim Group As String = ""
        If Node IsNot Nothing Then
            tlVehicles.FocusedNode = Node
            Level = Node.Level
            Dim Root As TreeListNode = Node
            While Root.ParentNode IsNot Nothing
                Root = Root.ParentNode
            End While
            Group = Root.GetDisplayText(0)
        End If

        Dim IsCarrier As Boolean = (Group = "SUB CONTRACTORS")
        ' "No Trips Found" has no Tag.
        Dim IsTrip As Boolean = (Level = 2 AndAlso Node.Tag IsNot Nothing)

        mnuVehicleLoadReport.Enabled = Not IsCarrier AndAlso (Level = 1 OrElse (Level = 0 AndAlso Group = "MY VEHICLES"))
        MnuVehicleTripReport.Enabled = Not IsCarrier AndAlso Level = 1
        MnuReAssignTripToAnotherVehicle.Enabled = Not IsCarrier AndAlso IsTrip
        mnuHaulierStatistics.Enabled = IsCarrier AndAlso Level <= 1
        MnuSubContractorCosts.Enabled = IsCarrier AndAlso Level <= 1
        mnuSubContractorTripReport.Enabled = IsCarrier AndAlso Level = 1
        MnuTripManager.Enabled = IsTrip
        mnuTripComplete.Enabled = IsTrip
        mnuPasteLoad.Enabled = IsTrip
        mnuPrint.Enabled = IsTrip
        MnuSendTripToVehicle.Enabled = IsTrip AndAlso Not IsCarrier

    End Sub

    ''' <summary>The registration or carrier of a node: "03  AB12CDE" gives "AB12CDE".</summary>
    Private Function NodeName(Node As TreeListNode) As String
        Dim Text As String = Node.GetDisplayText(0)
        Return Mid(Text, InStr(Text, "  ") + 2)
    End Function

    ''' <summary>The loads of the vehicle, or of every own vehicle on the MY VEHICLES group.</summary>
    Private Sub MnuVehicleLoadReport_Click(sender As Object, e As EventArgs) Handles mnuVehicleLoadReport.Click

        Dim Report As New FVehicleReport
        Report.Mode = 1
        If SelectedNodeInfo.Node.Level = 0 Then
            Report.TxtVehicleReg.Text = "MY VEHICLES"
        Else
            Report.TxtVehicleReg.Text = NodeName(SelectedNodeInfo.Node)
        End If
        Report.ShowDialog()

    End Sub

    ''' <summary>The loads of the carrier, or of every carrier on the SUB CONTRACTORS group.</summary>
    Private Sub MnuHaulierStatistics_Click(sender As Object, e As EventArgs) Handles mnuHaulierStatistics.Click

        Dim Report As New FVehicleReport
        Report.Mode = 2
        If SelectedNodeInfo.Node.Level = 0 Then
            Report.TxtCarrier.Text = "Sub Contractors"
        Else
            Report.TxtCarrier.Text = NodeName(SelectedNodeInfo.Node)
            Report.TxtCarrier.Tag = SelectedNodeInfo.Node.Tag
        End If
        Report.ShowDialog()

    End Sub

    Private Sub MnuVehicleTripReport_Click(sender As Object, e As EventArgs) Handles MnuVehicleTripReport.Click
        ShowTripReport("Vehicle")
    End Sub

    Private Sub MnuSubContractorTripReport_Click(sender As Object, e As EventArgs) Handles mnuSubContractorTripReport.Click
        ShowTripReport("Carrier")
    End Sub

    ''' <summary>The trips of the vehicle or carrier node: its Tag is the vehicle or carrier key.</summary>
    Private Sub ShowTripReport(Kind As String)

        Dim Report As New FVehicleReportTrips
        Report.LblVehicle.Text = Kind
        Report.TxtVehicleReg.Text = NodeName(SelectedNodeInfo.Node)
        Report.TxtVehicleReg.Tag = SelectedNodeInfo.Node.Tag
        Report.ShowDialog()

    End Sub

    ''' <summary>Every haulier's costs of the deliveries in the period chosen above.</summary>
    Private Sub MnuSubContractorCosts_Click(sender As Object, e As EventArgs) Handles MnuSubContractorCosts.Click

        Dim R As New XSubContractorReport
        R.Parameters("FromDate").Value = dtFromDate.Value.Date
        R.Parameters("ToDate").Value = dtToDate.Value.Date
        R.Parameters("CompanyName").Value = UCase(My.Settings.MyCompanyName)
        For Each P In R.Parameters
            P.Visible = False
        Next
        R.RequestParameters = False

        Dim PrintTool As New ReportPrintTool(R)
        PrintTool.ShowPreview()

    End Sub

    Private Sub MnuReAssignTripToAnotherVehicle_Click(sender As Object, e As EventArgs) Handles MnuReAssignTripToAnotherVehicle.Click

        Dim Node As TreeListNode = SelectedNodeInfo.Node
        Dim Assign As New FVehicleAssign
        Assign.TxtTripNo.Text = Node.Tag

        If Assign.ShowDialog() = DialogResult.OK Then
            ' A trip moved to another vehicle leaves this vehicle's list.
            If Assign.LookUpVehicle.GetColumnValue("VehicleKey") <> Node.ParentNode.Tag Then
                Node.ParentNode.Nodes.Remove(Node)
            End If
            MessageBox.Show("Trip " & Assign.TxtTripNo.Text & " assigned to " & Assign.LookUpVehicle.Text, "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Assign.Dispose()

    End Sub

    Private Sub MnuTripManager_Click(sender As Object, e As EventArgs) Handles MnuTripManager.Click

        Dim Manager As New FTripManager
        Manager.TxtTripNumber.Text = SelectedNodeInfo.Node.Tag
        Manager.TxtVehicleReg.Text = NodeName(SelectedNodeInfo.Node.ParentNode)
        Manager.ShowDialog()
        Manager.Dispose()

    End Sub

    ''' <summary>
    ''' Completes the trip (status 3), as FVehicleReportTrips does, only when all its loads are
    ''' delivered.
    ''' </summary>
    Private Sub MnuTripComplete_Click(sender As Object, e As EventArgs) Handles mnuTripComplete.Click

        Dim TripKey As Integer = SelectedNodeInfo.Node.Tag
        Dim Params As DataTable = TripParameters(TripKey)
        Dim dataLayer As New clsDALRIVIOData
        Dim TripLoads As DataTable = dataLayer.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", Params)

        If TripLoads.Select("LoadStatus <> 4").Length <> 0 Then
            MessageBox.Show("You attempted to complete a trip with undelivered loads, you must mark all loads on a trip as delivered to complete the trip!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Params.Rows.Add("@StatusKey", 3)
        dataLayer.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Trip_Status", Params)
        MessageBox.Show("Trip " & TripKey & " Completed", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>The trip manifest: the trip's loads, listed and printed as the grid prints.</summary>
    Private Sub MnuTripList_Click(sender As Object, e As EventArgs) Handles mnuTripList.Click

        Dim TripKey As Integer = SelectedNodeInfo.Node.Tag
        If SelectLoadList("DALRIVIO_Select_Loads", TripParameters(TripKey)) = 0 Then
            MessageBox.Show("No Loads Found for this trip!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        PrintGridview("TRIP MANIFEST - TRIP " & TripKey & "  " & NodeName(SelectedNodeInfo.Node.ParentNode))

    End Sub

    ''' <summary>
    ''' There is no vehicle app or service to send a trip to: the sending is recorded on the trip's
    ''' loads (MobileStatus 1), which the grid's "MS" column shows.
    ''' </summary>
    Private Sub MnuSendTripToVehicle_Click(sender As Object, e As EventArgs) Handles MnuSendTripToVehicle.Click

        Dim TripKey As Integer = SelectedNodeInfo.Node.Tag
        Dim Params As DataTable = TripParameters(TripKey)
        Params.Rows.Add("@MobileStatus", 1)

        Dim dataLayer As New clsDALRIVIOData
        dataLayer.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Trip_MobileStatus", Params)

        MessageBox.Show("Trip " & TripKey & " sent to the vehicle", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        RefreshLoadList()

    End Sub

    ''' <summary>A parameter table holding @TripKey.</summary>
    Private Function TripParameters(TripKey As Integer) As DataTable
        Dim Params As New DataTable
        Params.Columns.Add("Name", GetType(System.String))
        Params.Columns.Add("Value", GetType(System.Object))
        Params.Rows.Add("@TripKey", TripKey)
        Return Params
    End Function

#End Region

End Class
