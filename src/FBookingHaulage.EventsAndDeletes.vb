' Handles the haulage booking form's buttons and grid menu items that reopen a booking, show its
' event history, delete a load or booking item, and confirm finance completion. Each database
' action builds a two-column Name/Value DataTable of stored procedure parameters and passes it
' with the live connection string to a new clsDALRIVIOData instance. An event row is then written
' through DALRIVIO_Insert_EventV2 with the user's email and the booking key, so the action appears
' in the booking's event history. After a delete, the affected grid is refreshed by SelectLoads or
' SelectBookingItems.
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FBookingHaulage
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BtnOpenBooking_Click(sender As Object, e As EventArgs) Handles BtnOpenBooking.Click
        ' The stored status and the form's BookingStatus field are both set to 3 before
        ' LockBooking(False) runs.
        Call UpdateBookingStatus(BookingKey, 3)
        BookingStatus = 3

        Call LockBooking(False)

        ' This event of type 4 is written without checking whether the status update succeeded.
        ' EventReference and BookingKey both carry the booking key, and the returned EventID is
        ' not used further here.
        Dim EventParamaters As New DataTable
        EventParamaters.Columns.Add("Name", GetType(System.String))
        EventParamaters.Columns.Add("Value", GetType(System.Object))

        EventParamaters.Rows.Add("@EventType", 4)
        EventParamaters.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
        EventParamaters.Rows.Add("@EventReference", BookingKey)
        EventParamaters.Rows.Add("@EventDescription", "Booking Opened")
        EventParamaters.Rows.Add("@BookingKey", BookingKey)

        Dim clsDALRIVIOData As New clsDALRIVIOData
        Dim EventID As Integer = clsDALRIVIOData.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", EventParamaters)

    End Sub

    Private Sub BtnViewBookingEvents_Click(sender As Object, e As EventArgs) Handles BtnViewBookingEvents.Click
        ' The events form opens modally with the booking number filled in. It is disposed
        ' explicitly because ShowDialog does not dispose the form when it closes.
        Dim Form As New FBookingEvents
        Form.TxtBookingNo.Text = BookingKey
        Form.ShowDialog()
        Form.Dispose()
    End Sub

    Private Sub MnuDeleteLoad_Click(sender As Object, e As EventArgs) Handles MnuDeleteLoad.Click
        ' Button2 is the default, so pressing Enter answers No and a delete needs an explicit Yes.
        If MessageBox.Show("You are about to delete a load on this Booking, are you sure you wish to continue?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

            ' The load to delete is taken from the focused row of GridView2. Its LoadKey cell
            ' value is converted to Integer on assignment.
            Dim LoadKey As Integer = GridView2.GetFocusedRowCellValue("LoadKey")

            Dim SQLParamaters As New DataTable
            SQLParamaters.Columns.Add("Name", GetType(System.String))
            SQLParamaters.Columns.Add("Value", GetType(System.Object))

            SQLParamaters.Rows.Add("@LoadKey", LoadKey)

            Dim clsDALRIVIOData As New clsDALRIVIOData
            Dim Result As Boolean = clsDALRIVIOData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_Load_Delete", SQLParamaters)

            ' The event of type 5 is written only when the update call reports success.
            If Result = True Then
                Dim EventParamaters As New DataTable
                EventParamaters.Columns.Add("Name", GetType(System.String))
                EventParamaters.Columns.Add("Value", GetType(System.Object))

                EventParamaters.Rows.Add("@EventType", 5)
                EventParamaters.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
                EventParamaters.Rows.Add("@EventReference", BookingKey)
                EventParamaters.Rows.Add("@EventDescription", "Load Deleted")
                EventParamaters.Rows.Add("@BookingKey", BookingKey)

                Dim clsDALRIVIOEvent As New clsDALRIVIOData
                Dim EventID As Integer = clsDALRIVIOEvent.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", EventParamaters)

            End If

            MessageBox.Show("Load Deleted!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloading the loads removes the deleted load from the grid.
            SelectLoads()
        End If

    End Sub

    Private Sub MnuDeleteItem_Click(sender As Object, e As EventArgs) Handles MnuDeleteItem.Click
        ' The item is taken from the focused row of GridView1, and no confirmation is asked before
        ' this delete.
        Dim BookingItemKey As Integer = GridView1.GetFocusedRowCellValue("BookingItemKey")

        'check if the booking item has been attached to a load.
        Dim SQLParamaters As New DataTable
        SQLParamaters.Columns.Add("Name", GetType(System.String))
        SQLParamaters.Columns.Add("Value", GetType(System.Object))

        SQLParamaters.Rows.Add("@BookingKey", BookingKey)

        Dim clsDALRIVIOData As New clsDALRIVIOData
        ' The booking's loads are read, and only a load made from this item blocks deleting it.
        Dim dt As DataTable = clsDALRIVIOData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Loads", SQLParamaters)

        ' DataTable.Select filters the loaded rows in memory with an expression such as
        ' "BookingItemKey = 42" for item 42. Any matching row means the item is used by a load, so
        ' nothing is deleted.
        If dt.Select("BookingItemKey = " & BookingItemKey).Length > 0 Then
            MessageBox.Show("This Item is assigned to a Load, you must delete the load before deleting this Item!", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' A fresh parameter table replaces the lookup table, so @BookingKey is not passed to
            ' the delete procedure.
            SQLParamaters = New DataTable
            SQLParamaters.Columns.Add("Name", GetType(System.String))
            SQLParamaters.Columns.Add("Value", GetType(System.Object))

            SQLParamaters.Rows.Add("@BookingItemKey", BookingItemKey)

            clsDALRIVIOData = New clsDALRIVIOData
            Dim Result As Boolean = clsDALRIVIOData.UpdateData(My.Settings.LiveConnectionString, "DALRIVIO_Update_BookingItem_Delete", SQLParamaters)

            If Result = True Then
                Dim EventParamaters As New DataTable
                EventParamaters.Columns.Add("Name", GetType(System.String))
                EventParamaters.Columns.Add("Value", GetType(System.Object))

                ' The description includes the item key, for example "Item 42 Deleted". This is
                ' needed because the reference field holds only the booking key.
                EventParamaters.Rows.Add("@EventType", 11)
                EventParamaters.Rows.Add("@EventBy", My.Settings.MyEmailAddress)
                EventParamaters.Rows.Add("@EventReference", BookingKey)
                EventParamaters.Rows.Add("@EventDescription", "Item " & BookingItemKey & " Deleted")
                EventParamaters.Rows.Add("@BookingKey", BookingKey)

                Dim clsDALRIVIOEvent As New clsDALRIVIOData
                Dim EventID As Integer = clsDALRIVIOEvent.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_EventV2", EventParamaters)

            End If
            ' The items grid is reloaded only on the delete path, not when the item is blocked.
            SelectBookingItems()
        End If
    End Sub

    Private Sub CeFinanceComplete_Click(sender As Object, e As EventArgs) Handles CeFinanceComplete.Click
        ' The prompt appears only when GridView3 has no rows. When it has rows, this handler
        ' changes nothing.
        If GridView3.RowCount = 0 Then
            Dim Answer As DialogResult = MessageBox.Show("There isn't any revenue on this booking are you sure you wish to mark finance as complete?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            ' Answering No forces the box unchecked and Yes forces it checked, so the final state
            ' follows the answer.
            If Answer = System.Windows.Forms.DialogResult.No Then
                CeFinanceComplete.Checked = False
            Else
                CeFinanceComplete.Checked = True
            End If
        End If
    End Sub

End Class
