''' <summary>
''' Declares a public class with no members, so instances carry only what Object provides.
''' </summary>
Public Class FBookingReports

End Class
