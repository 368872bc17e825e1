Imports DevExpress.XtraEditors
''' <summary>
''' User preferences that the other screens read from My.Settings. Screens already open pick up a
''' change the next time they load.
''' </summary>
Public Class FSettings
    Private Sub FSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        TopPanel.BackColor = My.Settings.TopPanelColor

        ShowSettings()
    End Sub

    Private Sub ShowSettings()
        ' The controls start from the stored values; nothing goes back to My.Settings until Save
        ' is clicked.
        CboDefaultBookingViewer.EditValue = My.Settings.DefaultBookingViewer
        CboPrintingOrientation.EditValue = My.Settings.DefaultPrintingOrientation
        TxtTripRangeDays.Text = My.Settings.TripRangeDays

        ' The items run Sunday (1) to Saturday (7), the values of Microsoft.VisualBasic.FirstDayOfWeek.
        CboFirstDayOfWeek.SelectedIndex = My.Settings.FirstDayOfWeek - 1

        PnlTopPanelColor.BackColor = My.Settings.TopPanelColor

        CboSkinName.EditValue = My.Settings.DevExpressSkinName
    End Sub

    Private Sub BtnTopPanelColor_Click(sender As Object, e As EventArgs) Handles BtnTopPanelColor.Click
        ' The dialog opens on the panel's current colour. Cancelling leaves the panel unchanged,
        ' and even a picked colour is stored only by Save.
        ColorDialog1.Color = PnlTopPanelColor.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            PnlTopPanelColor.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' Only the trip range is checked. IsNumeric accepts "2.5", which CInt then stores as 2.
        If Not IsNumeric(TxtTripRangeDays.Text) Then
            XtraMessageBox.Show("Please enter the Trip Range as a number of days!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        My.Settings.DefaultBookingViewer = CboDefaultBookingViewer.EditValue
        My.Settings.DefaultPrintingOrientation = CboPrintingOrientation.EditValue
        My.Settings.TripRangeDays = CInt(TxtTripRangeDays.Text)
        ' An index of -1 means no day is chosen, and the stored day stays as it was. Otherwise
        ' index 1 is stored as 2, which is Monday.
        If CboFirstDayOfWeek.SelectedIndex <> -1 Then
            My.Settings.FirstDayOfWeek = CboFirstDayOfWeek.SelectedIndex + 1
        End If
        My.Settings.TopPanelColor = PnlTopPanelColor.BackColor
        My.Settings.DevExpressSkinName = CboSkinName.EditValue
        ' Without this call the new values last only until the application closes.
        My.Settings.Save()

        ' This form shows the new skin and colour at once because it reapplies them here.
        Me.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        TopPanel.BackColor = My.Settings.TopPanelColor

        XtraMessageBox.Show("Settings Saved!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
