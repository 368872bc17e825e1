''' <summary>
''' Report design screen. FParent.LoadReportDesignForm embeds it in the main window; nothing calls
''' that method yet, so the screen is an empty page with the standard top panel.
''' </summary>
Public Class FReportDesign
    Private Sub FReportDesign_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SkinName = My.Settings.DevExpressSkinName
        TopPanel.BackColor = My.Settings.TopPanelColor
    End Sub
End Class
