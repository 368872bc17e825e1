Partial Public Class FBookingHaulageSimple
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Keys and status start at 1 until the caller sets them.
    ''' </summary>
    Public BookingKey As Integer = 1
    Public CustomerKey As Integer = 1
    Public BookingStatus As Integer = 1

    Private TotalPL As Decimal = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, and components is Nothing when the
        ' designer adds none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
