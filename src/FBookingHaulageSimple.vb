' Declares the DevExpress controls of a haulage booking form, along with a public booking-type
' value. The controls are three group boxes named for item, load and instructions, plus text and
' memo edits for quantity, charge, deck, cube, weight, rate, carrier, trip number, driver,
' vehicle, descriptions, keys and load status. It also has a package-description lookup, a status
' picture, and buttons for non-stackable, view load and mark delivered.
Imports Rebex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FBookingHaulageSimple
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly. WithEvents lets
    ''' handlers declared with a Handles clause attach to them, and assigning a different control to
    ''' one of these fields moves those handlers onto the new control.
    ''' </summary>
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GbItem As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtQty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpPackageDescription As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtCharge As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeck As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCube As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWeight As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GbLoad As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnNonStackable As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtHaulierInstructions As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCarrier As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTripNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDriver As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVehicle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnViewLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TxtItemKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtLoadKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GbInstructions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PeLoadStatus As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLoadStatus As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnMarkDelivered As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' BookingType is a plain public Integer field rather than a property, so any caller can read
    ''' or overwrite it with no check on the value. It holds 0 until something assigns it.
    ''' </summary>
    Public BookingType As Integer


End Class
