Partial Class FDashboard
    Inherits System.Windows.Forms.Form

End Class
