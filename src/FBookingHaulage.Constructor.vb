Partial Public Class FBookingHaulage
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Public BookingKey As Integer = 1
    Public CustomerKey As Integer = 1
    Public BookingStatus As Integer = 1

    ''' <summary>
    ''' The running profit and loss starts at zero for each new form.
    ''' </summary>
    Private TotalPL As Decimal = 0.0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer adds no components, so it is checked before
        ' disposing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
