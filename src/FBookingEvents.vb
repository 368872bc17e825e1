' Lists a booking's events: Load runs SelectEvents, which sends TxtBookingNo's text as @BookingKey
' to the events-list procedure and binds any returned rows to the grid. A query failure is passed
' back through mEventsLoadFailed, and Load closes the form on failure or, after a message, when
' the grid is empty.
Imports DevExpress.XtraEditors
Public Class FBookingEvents
    ''' <summary>
    ''' Set only in the SelectEvents Catch, so Load can close silently after the error box has
    ''' already been shown.
    ''' </summary>
    Private mEventsLoadFailed As Boolean = False

    Private Sub FBookingEvents_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SelectEvents()


        If mEventsLoadFailed Then
            Me.Close()
        ElseIf GridView1.RowCount = 0 Then
            MessageBox.Show("No Events Found For this Booking", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub SelectEvents()



        Try
            Cursor.Current = Cursors.WaitCursor

            Dim dtParams As New DataTable()
            dtParams.Columns.Add("Name", GetType(String))
            dtParams.Columns.Add("Value", GetType(Object))

            dtParams.Rows.Add("@BookingKey", TxtBookingNo.Text)

            Dim objData As New clsDALRIVIOData
            Dim dtEvents As DataTable = Nothing

            dtEvents = objData.SelectData(My.Settings.LiveConnectionString, _
                                    "DALRIVIO_Select_Events_List", _
                                    dtParams)

            ' With no rows nothing is bound here, leaving Load's RowCount check to report that no
            ' events were found.
            If dtEvents.Rows.Count <> 0 Then
                GcEventList.DataSource = dtEvents
            Else

            End If

        Catch ex As Exception
            mEventsLoadFailed = True
            MessageBox.Show("Unable to load events: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try


    End Sub
End Class
