''' <summary>
''' Pairs an integer ID with a Name, which ToString returns for display.
''' </summary>
Public Class ComboFields
    Public ID As Integer
    Public Name As String

    Public Overrides Function ToString() As String
        Return Me.Name.ToString
    End Function

End Class
