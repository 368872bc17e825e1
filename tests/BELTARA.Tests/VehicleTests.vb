' The Vehicles screen (FVehicles) as FParent's Vehicles button shows it, and the vehicle details
' dialog (FVehicle) it opens; the DVLA/DVSA lookup against the vehicle services' stand-in.
Imports System.Drawing

Public Class VehicleTests

    ''' <summary>A registration no other run has used.</summary>
    Private Shared Function NewReg(prefix As String) As String
        ' The prefix is followed by the first five hex digits of a new GUID, upper-cased, for
        ' example "VA" plus "3F9C2". Tests can therefore share one database without clashing on
        ' registration or description.
        Return prefix & Guid.NewGuid().ToString("N").Substring(0, 5).ToUpper()
    End Function

    ''' <summary>Signs in and shows FParent's Vehicles screen.</summary>
    Private Shared Function OpenVehicles() As FVehicles
        ' Signs in before FParent is created, so the form finds the user's settings already in
        ' place.
        Ui.SignIn()
        Dim parent As New FParent
        ' No answers are given, so any modal form that opens while the main form shows is closed
        ' with Cancel.
        Ui.Answering(Sub()
                         parent.Show()
                         parent.btnVehicles.PerformClick()
                         ' Gives the click time to load the screen into the panel before it is
                         ' looked up.
                         Ui.Pump()
                     End Sub)
        ' Single throws unless exactly one FVehicles sits in the panel, so a failed or repeated
        ' open fails here.
        Return parent.PanelControl2.Controls.OfType(Of FVehicles).Single()
    End Function

    ''' <summary>A procedure's parameter table from name, value pairs.</summary>
    Private Shared Function Params(ParamArray nameValues() As Object) As DataTable
        Dim p As New DataTable
        p.Columns.Add("Name", GetType(String))
        p.Columns.Add("Value", GetType(Object))
        ' Arguments are read in name, value pairs. An odd count makes nameValues(i + 1) run past
        ' the end and throw.
        For i = 0 To nameValues.Length - 1 Step 2
            p.Rows.Add(nameValues(i), nameValues(i + 1))
        Next
        Return p
    End Function

    ''' <summary>Adds a vehicle through DALRIVIO_Insert_VehicleV2, as FVehicle's Save does.</summary>
    Private Shared Function InsertVehicle(reg As String, make As String, Optional isVirtual As Boolean = False) As Integer
        ' Returns whatever InsertData returns. The inactive-vehicle test passes this value as
        ' @VehicleKey.
        Return New clsDALRIVIOData().InsertData(Global.BELTARA.My.Settings.LiveConnectionString, "DALRIVIO_Insert_VehicleV2",
                                                Params("@VehicleReg", reg, "@VehicleMake", make, "@VehicleType", 2, "@Virtual", isVirtual))
    End Function

    ''' <summary>Lists vehicles by the filter as the user does: choose it, then Refresh List.</summary>
    Private Shared Sub Refresh(screen As FVehicles, filter As String)
        ' The screen reads the filter only when Refresh List is clicked, so setting the text alone
        ' changes nothing.
        screen.CmbFilter.Text = filter
        screen.BtnRefreshLists.PerformClick()
    End Sub

    ''' <summary>The row handle of the registration in the list, or -1.</summary>
    Private Shared Function RowOf(screen As FVehicles, reg As String) As Integer
        ' Scans by row handle through the grid's current rows, so a row hidden by the filter or
        ' the data view's RowFilter is not found.
        For h = 0 To screen.GridView1.RowCount - 1
            If CStr(screen.GridView1.GetRowCellValue(h, "VehicleReg")) = reg Then Return h
        Next
        Return -1
    End Function

    ''' <summary>Focuses the first registration's row and selects them all, as Ctrl+clicking them does.</summary>
    Private Shared Sub SelectRows(screen As FVehicles, ParamArray regs() As String)
        ' Every registration must be in the list: RowOf's -1 would make FocusedRowHandle point at
        ' no row and Rows(-1) throw.
        screen.GridView1.FocusedRowHandle = RowOf(screen, regs(0))
        For Each reg In regs
            screen.gcVehicles.Rows(RowOf(screen, reg)).Selected = True
        Next
    End Sub

    ''' <summary>Whether the registration's row is drawn with text of this colour (text edges blend
    ''' with the background, so nearly this colour).</summary>
    Private Shared Function RowDrawnIn(screen As FVehicles, reg As String, colour As Color) As Boolean
        Dim grid = screen.gcVehicles
        ' The second argument asks for the rectangle of the whole row rather than one cell.
        Dim bounds = grid.GetRowDisplayRectangle(RowOf(screen, reg), True)
        Using picture As New Bitmap(grid.Width, grid.Height)
            ' Renders the grid off screen, so this works without the form being in front.
            grid.DrawToBitmap(picture, New Rectangle(0, 0, grid.Width, grid.Height))
            For x = bounds.Left To bounds.Right - 1
                For y = bounds.Top To bounds.Bottom - 1
                    Dim p = picture.GetPixel(x, y)
                    ' Matches when the summed channel differences are under 40. A pixel of (170,
                    ' 210, 85) against (164, 214, 81) differs by 6 + 4 + 4 = 14 and counts.
                    If Math.Abs(CInt(p.R) - colour.R) + Math.Abs(CInt(p.G) - colour.G) + Math.Abs(CInt(p.B) - colour.B) < 40 Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    ''' <summary>Runs the steps on the dialog once the answering timer's tick is over, so that the
    ''' message boxes they open are answered too; a step that throws closes the dialog and fails the
    ''' test (BookingTests.Later).</summary>
    Private Shared Function OnDialog(steps As Action(Of FVehicle)) As Action(Of Form)
        ' Adapts steps written against FVehicle to the Action(Of Form) answer that Ui.Answering
        ' expects.
        Return BookingTests.Later(steps)
    End Function

    <TearDown>
    Public Sub ReportDialogFailure()
        ' Dialog steps here run through BookingTests.Later, so this reuses BookingTests' own
        ' after-test step on a new instance rather than repeating it.
        Call New BookingTests().CloseParent()
    End Sub

    ''' <summary>Fills the details dialog as a user does: a vehicle with this registration, or a virtual
    ''' one with this description.</summary>
    Private Shared Sub Fill(v As FVehicle, reg As String, Optional desc As String = Nothing)
        ' Passing a description switches to the virtual path: only the check box and description
        ' are set, and the real-vehicle fields stay untouched.
        If desc Is Nothing Then
            v.txtVehicleReg.Text = reg
            v.TxtMake.Text = "DAF"
            v.TxtColor.Text = "WHITE"
            v.LookUpVehicleType.Text = "ARTIC"
            v.LookUpDriver.Text = "TEST DRIVER"
        Else
            v.ceVirtual.Checked = True
            v.TxtVirtualDescription.Text = desc
        End If
    End Sub

    <Test>
    Public Sub VehiclesAreListedByActiveFilterWithColoursByState()
        Dim screen = OpenVehicles()
        ' The virtual vehicle's description is inserted as its registration, so RowOf can find all
        ' three by VehicleReg.
        Dim active = NewReg("VA"), inactive = NewReg("VI"), virtualDesc = NewReg("VIRT ")
        InsertVehicle(active, "DAF")
        ' The returned value is used below as the vehicle key to mark this vehicle not current.
        Dim key = InsertVehicle(inactive, "MAN")
        InsertVehicle(virtualDesc, "VIRTUAL", True)
        ' Turns off IsCurrent for the second vehicle only. The first stays active, and the third
        ' stays active too but is virtual.
        Call New clsDALRIVIOData().UpdateData(Global.BELTARA.My.Settings.LiveConnectionString, "DALRIVIO_Update_Vehicle_Status",
                                              Params("@VehicleKey", key, "@IsCurrent", False))

        Refresh(screen, "ACTIVE (YES)")
        Assert.That(RowOf(screen, active), Iz.GreaterThanOrEqualTo(0))
        Assert.AreEqual(-1, RowOf(screen, inactive))
        Refresh(screen, "ACTIVE (NO)")
        Assert.AreEqual(-1, RowOf(screen, active))
        Assert.That(RowOf(screen, inactive), Iz.GreaterThanOrEqualTo(0))
        Refresh(screen, "ALL")
        ' Only this test's rows, as a filter on the grid's Reg No column shows them.
        CType(screen.gcVehicles.DataSource, DataTable).DefaultView.RowFilter = String.Format("VehicleReg IN ('{0}', '{1}', '{2}')", active, inactive, virtualDesc)
        Assert.IsTrue(RowDrawnIn(screen, active, Color.FromArgb(164, 214, 81)), "active: green")
        Assert.IsTrue(RowDrawnIn(screen, inactive, Color.OrangeRed), "inactive: orange-red")
        Assert.IsTrue(RowDrawnIn(screen, virtualDesc, Color.FromArgb(0, 192, 192)), "virtual: teal")
        ' Disposing FParent also disposes the screen hosted in its panel.
        screen.ParentForm.Dispose()
    End Sub

    <Test>
    Public Sub AVehicleIsAddedWithItsDriverAndTypeThenEdited()
        Dim screen = OpenVehicles()
        Dim reg = NewReg("AD")
        ' Answers in order: the details dialog gets the steps; the first OK answers the dialog's
        ' own message; the second OK answers the one the screen shows after the dialog closes.
        Dim seen = Ui.Answering(Sub() screen.BtnAddVehicle.PerformClick(),
                                OnDialog(Sub(v)
                                             Fill(v, reg)
                                             ' Blank year is saved and then listed as 0, checked
                                             ' below.
                                             v.TxtYear.Text = ""
                                             v.btnSave.PerformClick()
                                         End Sub), DialogResult.OK, DialogResult.OK)
        CollectionAssert.AreEqual({"Info: Vehicle Saved Successfully!", "Info: Vehicle added successfully!"}, seen)
        Dim row = RowOf(screen, reg)
        ' The grid is read right after the dialog closes, so adding must refresh the list without
        ' a Refresh List click.
        Assert.AreEqual(0, screen.GridView1.GetRowCellValue(row, "VehicleYear"))
        Assert.AreEqual("TEST DRIVER", screen.GridView1.GetRowCellValue(row, "DriverName"))
        Assert.AreEqual("ARTIC", screen.GridView1.GetRowCellValue(row, "VehicleTypeDescription"))

        ' Edit works on the focused or selected row, which SelectRows sets as a Ctrl+click would.
        SelectRows(screen, reg)
        Dim shown As String = Nothing
        seen = Ui.Answering(Sub() screen.TMSEditVehicle.PerformClick(),
                            OnDialog(Sub(v)
                                         ' Captured before any change, to prove the dialog loads
                                         ' the saved registration, type and driver.
                                         shown = v.txtVehicleReg.Text & "/" & v.LookUpVehicleType.Text & "/" & v.LookUpDriver.Text
                                         v.TxtColor.Text = "BLUE"
                                         v.TxtMPG.Text = ""
                                         v.btnSave.PerformClick()
                                     End Sub), DialogResult.OK)
        ' The driver still shows after the edit, so saving does not drop an assignment the user
        ' did not touch.
        Assert.AreEqual(reg & "/ARTIC/TEST DRIVER", shown)
        CollectionAssert.AreEqual({"Info: Vehicle Updated Successfully!"}, seen)
        row = RowOf(screen, reg)
        Assert.AreEqual("BLUE", screen.GridView1.GetRowCellValue(row, "VehicleColor"))
        ' Blank MPG, like blank year, is stored as 0.
        Assert.AreEqual(0, screen.GridView1.GetRowCellValue(row, "VehicleMPG"))
        Assert.AreEqual("TEST DRIVER", screen.GridView1.GetRowCellValue(row, "DriverName"))
        screen.ParentForm.Dispose()
    End Sub

    <Test>
    Public Sub SelectedVehiclesAreMadeInactiveAndActiveAgain()
        Dim screen = OpenVehicles()
        Dim one = NewReg("IA"), two = NewReg("IB")
        InsertVehicle(one, "DAF")
        InsertVehicle(two, "DAF")
        Refresh(screen, "ACTIVE (YES)")
        SelectRows(screen, one, two)
        ' Both selected rows are changed in one action, hence the count of 2 in the message.
        Dim seen = Ui.Answering(Sub() screen.TsmMakeInActive.PerformClick(), DialogResult.OK)
        CollectionAssert.AreEqual({"Info: 2 Vehicles/s Changed to Inactive"}, seen)
        ' The inactive vehicle drops out of the ACTIVE (YES) list without a manual refresh.
        Assert.AreEqual(-1, RowOf(screen, one))

        Refresh(screen, "ACTIVE (NO)")
        SelectRows(screen, two)
        seen = Ui.Answering(Sub() screen.TsmMakeActive.PerformClick(), DialogResult.OK)
        CollectionAssert.AreEqual({"Info: 1 Vehicles/s Changed to Active"}, seen)
        ' Under ACTIVE (NO), the first vehicle is still inactive and listed, while the second,
        ' made active again, has left the list.
        Assert.That(RowOf(screen, one), Iz.GreaterThanOrEqualTo(0))
        Assert.AreEqual(-1, RowOf(screen, two))
        screen.ParentForm.Dispose()
    End Sub

    ''' <summary>Gives the vehicle services' stand-in this record, types the registration in a new
    ''' vehicle and presses DVLA/DVSA Lookup; returns the messages and the fields shown.</summary>
    Private Shared Function Lookup(typed As String, record As String) As String()
        ' The environment variable overrides the default path; the folder is created in case it
        ' does not exist yet.
        Dim file = If(Environment.GetEnvironmentVariable("BELTARA_VEHICLES"), "/tmp/beltara/vehicles.json")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        ' Writes one record inside a JSON array before the screen opens, so the lookup reads this
        ' record.
        IO.File.WriteAllText(file, "[" & record & "]")
        Dim screen = OpenVehicles()
        Dim fields As String = Nothing
        ' The message boxes raised inside the dialog take the OKs in turn; an OK left over is
        ' simply not used.
        Dim seen = Ui.Answering(Sub() screen.BtnAddVehicle.PerformClick(),
                                OnDialog(Sub(v)
                                             v.txtVehicleReg.Text = typed
                                             v.BtnDVLALookup.PerformClick()
                                             ' Read after the lookup's message boxes are answered,
                                             ' so the fields hold what the lookup wrote.
                                             fields = String.Join("/", v.TxtMake.Text, v.TxtModel.Text, v.TxtColor.Text, v.TxtYear.Text, v.TxtFuelType.Text)
                                             ' Cancel closes the dialog without saving, so no
                                             ' vehicle from a lookup test is left in the database.
                                             v.btnCancel.PerformClick()
                                         End Sub), DialogResult.OK, DialogResult.OK)
        screen.ParentForm.Dispose()
        ' The fields go last, after the messages, in the returned array.
        seen.Add(fields)
        Return seen.ToArray()
    End Function

    <Test>
    Public Sub LookupFillsTheVehicleFromTheVehicleServices()
        ' Typed in lower case with a space, but matched to "LK19DVL". Fields appear as
        ' make/model/colour/year/fuel.
        Dim seen = Lookup("lk19 dvl", "{""registrationNumber"": ""LK19DVL"", ""make"": ""SCANIA"", ""model"": ""R450"", " &
                          """colour"": ""RED"", ""fuelType"": ""DIESEL"", ""yearOfManufacture"": 2019}")
        ' The lookup's message box has an empty caption, hence the leading ": ".
        CollectionAssert.AreEqual({": DVLA Database Lookup Completed", "SCANIA/R450/RED/2019/DIESEL"}, seen)
    End Sub

    <Test>
    Public Sub LookupOfAnUnknownRegistrationFillsNothing()
        Dim seen = Lookup("ZZ99 ZZZ", "{""registrationNumber"": ""LK19DVL"", ""make"": ""SCANIA""}")
        ' A registration not in the file yields a 404 message, then the same completion message.
        ' Text fields show "N/A" and the year 0.
        CollectionAssert.AreEqual({": The remote server returned an error: (404) Not Found.", ": DVLA Database Lookup Completed", "N/A/N/A/N/A/0/N/A"}, seen)
    End Sub

    <Test>
    Public Sub SaveRefusesAVehicleWithoutRegistrationTypeOrVirtualDescription()
        Dim screen = OpenVehicles()
        Dim seen = Ui.Answering(Sub() screen.BtnAddVehicle.PerformClick(),
                                OnDialog(Sub(v)
                                             ' Three saves in a row each stop on the first missing
                                             ' item: registration, then vehicle type, then, once
                                             ' the vehicle is virtual, the description. None of
                                             ' them closes the dialog.
                                             v.btnSave.PerformClick()
                                             v.txtVehicleReg.Text = NewReg("NT")
                                             v.btnSave.PerformClick()
                                             v.ceVirtual.Checked = True
                                             v.btnSave.PerformClick()
                                             v.btnCancel.PerformClick()
                                         End Sub), DialogResult.OK, DialogResult.OK, DialogResult.OK)
        CollectionAssert.AreEqual({"Info: Please enter a Vehicle Registration No!", "Info: Please select a Vehicle Type!",
                                   "Info: Please enter a Virtual Vehicle Description!"}, seen)
        screen.ParentForm.Dispose()
    End Sub

    <Test>
    Public Sub AVirtualVehicleLocksTheRealVehicleFieldsAndIsSavedByItsDescription()
        Dim screen = OpenVehicles()
        Dim desc = NewReg("SPOT HIRE ")
        Dim locked As String = Nothing
        Dim seen = Ui.Answering(Sub() screen.BtnAddVehicle.PerformClick(),
                                OnDialog(Sub(v)
                                             Fill(v, Nothing, desc)
                                             ' Counts how many real-vehicle text boxes stay
                                             ' enabled once the vehicle is virtual; the assertion
                                             ' expects none.
                                             Dim enabled = {v.txtVehicleReg, v.TxtMake, v.TxtModel, v.TxtColor, v.TxtYear, v.TxtMPG}.Count(Function(t) t.Enabled)
                                             ' Make is also filled with "VIRTUAL" by checking the
                                             ' box, as the expected string shows.
                                             locked = enabled & "/" & v.BtnDVLALookup.Enabled & "/" & v.LookUpVehicleType.Enabled & "/" & v.LookUpDriver.Enabled & "/" & v.TxtMake.Text
                                             v.btnSave.PerformClick()
                                         End Sub), DialogResult.OK, DialogResult.OK)
        Assert.AreEqual("0/False/False/False/VIRTUAL", locked)
        CollectionAssert.AreEqual({"Info: Vehicle Saved Successfully!", "Info: Vehicle added successfully!"}, seen)

        ' Opened again for editing, it shows as virtual, its description being its registration.
        SelectRows(screen, desc)
        ' Only the dialog gets an answer; any message box opening here would be closed with
        ' Cancel.
        Ui.Answering(Sub() screen.TMSEditVehicle.PerformClick(),
                     OnDialog(Sub(v)
                                  locked = v.ceVirtual.Checked & "/" & v.TxtVirtualDescription.Text & "/" & v.txtVehicleReg.Enabled
                                  v.btnCancel.PerformClick()
                              End Sub))
        Assert.AreEqual("True/" & desc & "/False", locked)
        ' The list's Virtual column confirms the row was stored as virtual, not only shown that
        ' way.
        Assert.AreEqual(True, screen.GridView1.GetRowCellValue(RowOf(screen, desc), "Virtual"))
        screen.ParentForm.Dispose()
    End Sub

    <Test>
    Public Sub AFailedSaveKeepsTheDialogOpenAndIsNotReportedAsAdded()
        Dim screen = OpenVehicles()
        Dim reg = NewReg("FS")
        Dim stillOpen As Boolean
        Dim seen = Ui.Answering(Sub() screen.BtnAddVehicle.PerformClick(),
                                OnDialog(Sub(v)
                                             Fill(v, reg)
                                             ' The database goes away while the dialog is open.
                                             Global.BELTARA.My.Settings.LiveConnectionString = "Data Source=127.0.0.1,1;Connect Timeout=2"
                                             v.btnSave.PerformClick()
                                             ' A failed save must leave the dialog visible with no
                                             ' DialogResult, so the user can retry.
                                             stillOpen = v.Visible AndAlso v.DialogResult = DialogResult.None
                                             v.btnCancel.PerformClick()
                                         End Sub))
        ' Signs in again to restore the connection string and other settings changed above, before
        ' later tests or teardown use them.
        Ui.SignIn()
        Assert.IsTrue(stillOpen, "the dialog closed after the failed save")
        ' A failed save shows neither the saved nor the added message.
        CollectionAssert.IsEmpty(seen)
        ' The failure is reported by an e-mail written as an .eml file, found by the registration
        ' in its text.
        Dim mails = IO.Directory.GetFiles(StandIns.MailFolder(), "*.eml").Where(Function(m) IO.File.ReadAllText(m).Contains("Error Adding New Vehicle: " & reg))
        Assert.AreEqual(1, mails.Count(), "the alert e-mail")
        screen.ParentForm.Dispose()
    End Sub

End Class
