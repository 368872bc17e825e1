''' <summary>
''' Loads the page at the announcements URL setting into the browser control when the form opens,
''' and closes when the button is clicked.
''' </summary>
Public Class FUpdate

    Private Sub FUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetAnnouncements()
    End Sub

    Private Sub GetAnnouncements()
        ' Stops script errors on the loaded page from showing dialogs.
        WBAnnouncements.ScriptErrorsSuppressed = True
        WBAnnouncements.Navigate(My.Settings.AnnouncementsUrl)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

End Class
