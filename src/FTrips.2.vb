Imports System.IO
Imports System.IO.FileInfo
Imports System.Math
Imports DevExpress.XtraPrinting
Imports DevExpress.Dialogs

Partial Public Class FTrips
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Form Properties"

#End Region

#Region "Form Load"

    Private Sub FTrips_Load(sender As Object, e As EventArgs)

        ' Each control gets the skin set on its own because the form, the vehicle tree and the
        ' loads grid keep their own look-and-feel settings.
        LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        tlVehicles.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        gcLoads.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        TopPanel.BackColor = My.Settings.TopPanelColor

        SelectCustomerList()

        'load time periods
        cboPeriod.Items.Add("TODAY (" & Format(Today, "dddd") & ")")
        ' The first item holds the current day name, e.g. "TODAY (Monday)", so its text changes
        ' from day to day. All the other items have fixed text.
        cboPeriod.Items.Add("TODAY & FORWARDS")
        cboPeriod.Items.Add("THIS WEEK")
        cboPeriod.Items.Add("LAST WEEK")
        cboPeriod.Items.Add("NEXT WEEK")
        cboPeriod.Items.Add("THIS MONTH")
        cboPeriod.Items.Add("LAST MONTH")
        cboPeriod.Items.Add("LAST WEEK & THIS WEEK")
        cboPeriod.Items.Add("THIS WEEK & NEXT WEEK")
        cboPeriod.Items.Add("CUSTOM")
        ' This text must match one of the items added above exactly, so the items have to be added
        ' before it is set.
        cboPeriod.Text = "THIS WEEK"
        'populate tlVehicles
        CreateRootNodes(tlVehicles)

        ' The layout file sits under the user's Documents folder, so each Windows user keeps a
        ' separate grid layout.
        Dim sSelectedFileName As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DALRIVIO TMS\Columns\Tripsgridlayout.xml"
        ' When no saved layout exists, the grid keeps the column layout it was designed with.
        If IO.File.Exists(sSelectedFileName) Then
            GridView1.RestoreLayoutFromXml(sSelectedFileName)
        End If
    End Sub
    ''' <summary>
    ''' This runs whenever the selected period changes, so the date range always follows the chosen
    ''' item.
    ''' </summary>
    Private Sub CboPeriod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPeriod.SelectedIndexChanged

        'change the dates associates with the new period selected
        UpdateDateRange()

    End Sub

#End Region

End Class
