' The main window (FParent), opened behind the login as FLogin opens it.
Public Class ShellTests

    <Test>
    Public Sub ParentShowsTheDashboardFirst()
        Ui.SignIn()
        Dim parent As New FParent
        Dim seen = Ui.Answering(Sub()
                                    parent.Show()
                                    Ui.Pump()
                                End Sub)
        Assert.IsTrue(parent.PanelControl2.Controls.OfType(Of FDashboard).Any(Function(f) f.Visible), String.Join("; ", seen))
        parent.Dispose()
    End Sub

End Class
